' Event handlers for a data-entry form that track unsaved changes, derive two amounts from three
' edits, copy text between edits, and open related child forms. Most handlers only set _isDirty;
' OnEditMarkDirtyAndRecalculate also runs RecalculateTotals, which writes _minimumAmount and
' _maximumAmount and shows the maximum in CaptionLabel12. The copy handlers act only while
' _autoFillEnabled is True. The opener handlers first ask FormLauncher.ActivateOwnedForm to bring
' forward an existing form under a given key, and otherwise build a new child form seeded either
' from a lookup edit's value or from _currentId, then register it with AddOwnedForm before showing
' it. Some openers report exceptions in a ten-second timed alert, while the rest swallow them.
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSplashScreen
Imports DevExpress.Utils

Partial Public NotInheritable Class DataEntryForm5
    Inherits XtraForm

    ''' <summary>
    ''' Gate for CopyTextWhenLoaded, CopyDefaultTextWhenEmpty and CopyTextWhenEmpty: while False,
    ''' those three handlers leave every edit untouched.
    ''' </summary>
    Dim _autoFillEnabled As Boolean
    ''' <summary>
    ''' While True, RecalculateTotals exits before computing anything, so edits still set _isDirty
    ''' but the amounts keep their old values; the Finally block still rewrites the caption from the
    ''' unchanged _maximumAmount.
    ''' </summary>
    Dim _recalculationSuspended As Boolean
    ''' <summary>
    ''' Re-entrancy flag for RecalculateTotals, set while the two amounts are being computed and
    ''' cleared in its Finally block.
    ''' </summary>
    Dim _isRecalculating As Boolean

    ''' <summary>
    ''' Lets the user pick a file for _textEdit9; the chosen path then flows through _textEdit9's
    ''' EditValueChanged handler into the image preview.
    ''' </summary>
    Private Sub OnBrowseFileClick(ByVal sender As Object, ByVal e As EventArgs)

        Try
            FileDialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144208993))

            ' Starting folder comes from a stored setting, with the second argument as the
            ' fallback when the setting is absent.
            Dim initialFolder As String = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144209072), CallerVerifier.GetString2(-1144055172))
            ' A path already in _textEdit9 overrides the stored folder, so the dialog reopens
            ' where the last file was picked; a bare file name yields an empty directory string
            ' here.
            If _textEdit9.Text.Length > 0 Then initialFolder = Path.GetDirectoryName(_textEdit9.Text)
            FileDialog.InitialDirectory = initialFolder
            FileDialog.Filter = CallerVerifier.GetString2(-1144055222)
            ' FilterIndex is 1-based, so 2 preselects the second description/pattern pair of the
            ' filter string.
            FileDialog.FilterIndex = 2

            ' Cancelling leaves _textEdit9 unchanged; if anything above throws, the empty Catch
            ' means no dialog appears at all.
            If FileDialog.ShowDialog = DialogResult.OK Then _textEdit9.Text = FileDialog.FileName
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Wired with Handles, so it runs for every change to _textEdit9, including those made by
    ''' OnBrowseFileClick and CopyTextWhenEmpty as well as typing.
    ''' </summary>
    Private Sub OnFilePathChangedShowImage(ByVal sender As Object, ByVal e As EventArgs) Handles _textEdit9.EditValueChanged

        _isDirty = True

        ' A file that exists but cannot be decoded is reported by ShowPreviewImage, and the
        ' previous image stays.
        GridHelper.ShowPreviewImage(PictureEdit1, _textEdit9.Text)

    End Sub

    ''' <summary>
    ''' Each MarkDirtyHandler only records that the form has unsaved changes; none of them
    ''' recalculates, so fields whose edits must refresh the amounts are routed to
    ''' OnEditMarkDirtyAndRecalculate instead.
    ''' </summary>
    Private Sub MarkDirtyHandler01(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler02(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler03(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler04(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler05(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler06(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler07(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler08(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler09(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler10(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler11(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler12(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler13(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Used by the edits that feed RecalculateTotals: DateBox, AmountBox and TextInput6.
    ''' </summary>
    Private Sub OnEditMarkDirtyAndRecalculate(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        RecalculateTotals()
    End Sub

    ''' <summary>
    ''' Derives _minimumAmount from DateBox and _maximumAmount from AmountBox, dividing each by
    ''' TextInput6 per thousand when TextInput6 is positive and taking them unchanged otherwise,
    ''' then shows the maximum in CaptionLabel12.
    ''' </summary>
    Private Sub RecalculateTotals()

        Try
            ' Exit Sub inside Try still runs the Finally block, so even a skipped call clears
            ' _isRecalculating and rewrites the caption.
            If _recalculationSuspended Or _isRecalculating Then Exit Sub
            _isRecalculating = True

            ' Late-bound comparison on EditValue; a null or non-numeric value throws and ends in
            ' the timed alert below.
            If TextInput6.EditValue > 0 Then
                ' Worked example: DateBox 12.5 and TextInput6 400 give 12.5 * 1000 / 400 = 31.25.
                _minimumAmount = Math.Round((Convert.ToDecimal(DateBox.Text) * 1000) / Convert.ToDecimal(TextInput6.Text), 2, MidpointRounding.AwayFromZero)
                ' Worked example: AmountBox 10 and TextInput6 3 give 10000 / 3 = 3333.333...,
                ' rounded to 3333.33; a midpoint such as 0.125 rounds away from zero to 0.13.
                _maximumAmount = Math.Round((Convert.ToDecimal(AmountBox.Text) * 1000) / Convert.ToDecimal(TextInput6.Text), 2, MidpointRounding.AwayFromZero)
            Else
                ' With TextInput6 zero or negative no division happens, so a zero divisor never
                ' reaches the formula.
                _minimumAmount = Convert.ToDecimal(DateBox.Text)
                _maximumAmount = Convert.ToDecimal(AmountBox.Text)
            End If

            _isRecalculating = False

        Catch ex As Exception
            ' Text that Convert.ToDecimal cannot parse lands here and is shown for 10000 ms; if
            ' only the second conversion fails, _minimumAmount is already updated while
            ' _maximumAmount keeps its previous value.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144209104) & ex.Message.ToString, 10000)
        Finally
            ' Clearing the flag here, and not only at the end of Try, keeps a failed calculation
            ' from blocking every later recalculation.
            _isRecalculating = False
            ' PadLeft(2, "0"c) on an empty string yields "00", so the format string is the decoded
            ' prefix followed by two zero placeholders, forcing two decimals such as 3333.30.
            CaptionLabel12.Text = _maximumAmount.ToString(CallerVerifier.GetString2(-1144199916) & String.Empty.PadLeft(2, "0"c)) & CallerVerifier.GetString2(-1144209140)
        End Try

    End Sub

    Private Sub MarkDirtyHandler14(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler15(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler16(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler17(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler18(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler19(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler20(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler21(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler22(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler23(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler24(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler25(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Unlike CopyDefaultTextWhenEmpty, this overwrites both copies whenever auto-fill is on,
    ''' regardless of what they already hold.
    ''' </summary>
    Private Sub CopyTextWhenLoaded(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If _autoFillEnabled = True Then
                MainCopyEdit1.Text = MainTextEdit.Text
                MainCopyEdit2.Text = MainTextEdit.Text
            End If
        Catch
        End Try

    End Sub

    Private Sub CopyDefaultTextWhenEmpty(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' And evaluates both operands, and only an empty TitleTextEdit triggers the copy;
            ' TitleCopyEdit is then overwritten even if it already held text.
            If (_autoFillEnabled And TitleTextEdit.Text = String.Empty) Then
                TitleTextEdit.Text = SecondTextEdit.Text
                TitleCopyEdit.Text = SecondTextEdit.Text
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Lookup-opener pattern, shared by the Open...Form handlers that read a lookup edit: reuse the
    ''' form registered under the key if ActivateOwnedForm finds it, otherwise build one seeded with
    ''' the lookup's current value.
    ''' </summary>
    Private Sub OpenYnForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144209128)) = False Then
                ' An empty or non-convertible EditValue becomes -1 rather than throwing.
                Dim id As Integer = DataAccess2.ToIntOrDefault(TaxClassLookUp.EditValue, -1)
                Dim taxClassForm As New TaxClassForm(CallerVerifier.GetString2(-1144250294), String.Empty, id, True, True, True, TaxClassLookUp)
                ' As an owned form, the child stays in front of this form and is minimized and
                ' closed together with it.
                Me.AddOwnedForm(taxClassForm)
                taxClassForm.Show()

            End If

        Catch

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as OpenYnForm, seeded from LengthClassLookUp, with one extra trailing
    ''' constructor argument passed as Nothing.
    ''' </summary>
    Private Sub OpenAhmForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208664)) = False Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(LengthClassLookUp.EditValue, -1)
                Dim lengthClassForm As New LengthClassForm(CallerVerifier.GetString2(-1144234065), String.Empty, id, True, True, True, LengthClassLookUp, Nothing)
                Me.AddOwnedForm(lengthClassForm)
                lengthClassForm.Show()
            End If

        Catch

        Finally

        End Try

    End Sub

    Private Sub OpenAjyForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208643)) = False Then
                ' Same pattern, seeded from EntryLookUp.
                Dim id As Integer = DataAccess2.ToIntOrDefault(EntryLookUp.EditValue, -1)
                Dim entryForm As New EntryGridForm(CallerVerifier.GetString2(-1144101327), String.Empty, id, True, True, True, EntryLookUp, Nothing)
                Me.AddOwnedForm(entryForm)
                entryForm.Show()
            End If

        Catch

        Finally

        End Try

    End Sub

    Private Sub OpenAjzForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208700)) = False Then
                ' Same pattern, seeded from WeightClassLookUp.
                Dim id As Integer = DataAccess2.ToIntOrDefault(WeightClassLookUp.EditValue, -1)
                Dim weightClassForm As New WeightClassForm(CallerVerifier.GetString2(-1144234482), String.Empty, id, True, True, True, WeightClassLookUp, Nothing)
                Me.AddOwnedForm(weightClassForm)
                weightClassForm.Show()

            End If

        Catch

        Finally

        End Try

    End Sub

    Private Sub OpenAnuForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208727)) = False Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(LookUpEdit1.EditValue, -1)
                ' The id goes to this constructor as a string, so the -1 fallback arrives as "-1".
                Dim manufacturerForm As New ManufacturerGridForm(CallerVerifier.GetString2(-1144234385), String.Empty, CStr(id), True, True, True, LookUpEdit1, Nothing)
                Me.AddOwnedForm(manufacturerForm)
                manufacturerForm.Show()

            End If

        Catch
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Record-bound opener pattern, shared by the item-click openers that follow: act only for a
    ''' saved record, pass TitleTextEdit.Text and _currentId to the child, and report failures in a
    ''' 10000 ms alert.
    ''' </summary>
    Private Sub OpenVuForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            ' With _currentId zero or negative the click does nothing and shows no message.
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208720)) = False Then
                    Dim childForm As New RecordEditForm11(CallerVerifier.GetString2(-1144101327), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208752) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub CopyTextWhenEmpty(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' Filling _textEdit9 here raises its EditValueChanged handler, which marks the form
            ' dirty and refreshes the image preview.
            If (_autoFillEnabled And _textEdit9.Text = String.Empty) Then _textEdit9.Text = TotalBox.Text
        Catch
        End Try

    End Sub

    Private Sub OpenNsForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208788)) = False Then
                    Dim childForm As New RecordGridForm53(CallerVerifier.GetString2(-1144101327), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208817) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenAntForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208805)) = False Then
                    Dim childForm As New RecordGridForm27(CallerVerifier.GetString2(-1144101327), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208859) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenBvForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208847)) = False Then
                    Dim childForm As New RecordGridForm42(CallerVerifier.GetString2(-1144101327), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208867) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenYmForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208407)) = False Then
                    ' Same record-bound pattern with ProductImageForm; ProductSpecialForm,
                    ' ProductDiscountForm and RewardGridForm below differ only in their keys and
                    ' first argument.
                    Dim childForm As New ProductImageForm(CallerVerifier.GetString2(-1144208395), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208418) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenBawForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208470)) = False Then
                    Dim childForm As New ProductSpecialForm(CallerVerifier.GetString2(-1144208458), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208483) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenAbnForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208535)) = False Then
                    Dim childForm As New ProductDiscountForm(CallerVerifier.GetString2(-1144208524), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208558) & ex.Message.ToString, 10000)
        End Try

    End Sub

    Private Sub OpenAhkForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208594)) = False Then
                    Dim childForm As New RewardGridForm(CallerVerifier.GetString2(-1144208630), TitleTextEdit.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                    Me.AddOwnedForm(childForm)
                    childForm.Show()

                End If

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208622) & ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub MarkDirtyHandler26(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler27(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub ShowLookupDialog2(ByVal sender As Object, ByVal e As EventArgs)

        ' A DBNull EditValue is passed on as 0, so the dialog always receives a value; IIf
        ' evaluates both branches, which is harmless here because reading EditValue has no side
        ' effects.
        DataAccess2.OpenLookUpChildForm(Me, TranslationModule.Translate(CallerVerifier.GetString2(-1144208146)), CallerVerifier.GetString2(-1144256192), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144208175)), LookupDialogEdit, 350, 600, IIf(IsDBNull(LookupDialogEdit.EditValue), 0, LookupDialogEdit.EditValue), Nothing, 85)

    End Sub

    Private Sub MarkDirtyHandler28(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler29(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler30(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenTzForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208202)) = False Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(RecordEditorLookUp.EditValue, -1)
                ' Same lookup pattern with a translated caption argument; the id falls back to -1
                ' as in the other lookup openers.
                Dim editorForm As New RecordEditorForm22(CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144208237)), String.Empty, id, True, True, True, RecordEditorLookUp, Nothing, Nothing)
                Me.AddOwnedForm(editorForm)
                editorForm.Show()
            End If

        Catch
        End Try
    End Sub

    Private Sub MarkDirtyHandler31(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler32(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenWgForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            ' The test is <> 0, not > 0, so negative ids also open the form.
            If _currentId <> 0 Then
                ' No ActivateOwnedForm check here, so each click creates another ItemAddForm.
                Dim itemForm = New ItemAddForm(False, CallerVerifier.GetString2(-1144101327), _currentId, Nothing, Nothing, String.Empty)
                Me.AddOwnedForm(itemForm)
                itemForm.Show()
            Else
                ' Shown when the record has no id yet; any exception from either branch is
                ' swallowed.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        End Try
    End Sub

    Private Sub MarkDirtyHandler33(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler34(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler35(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenAqvFormWithSplash(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then
                ' The wait form appears only after the id check passes, and covers both the lookup
                ' of an existing form and the construction of a new one.
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207887)) = False Then
                    Dim gridForm As New DataGridForm19(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, _currentId, 0, String.Empty)
                    Me.AddOwnedForm(gridForm)
                    gridForm.Show()
                End If

            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        Finally
            ' Runs on every path, including the no-id branch and swallowed exceptions, so the wait
            ' form cannot stay open after this handler returns.
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub OnOpenAqvRequested(ByVal sender As Object, ByVal e As EventArgs)
        ' Passing Nothing for both arguments works because OpenAqvFormWithSplash never reads
        ' sender or e.
        OpenAqvFormWithSplash(Nothing, Nothing)
    End Sub

    Private Sub MarkDirtyHandler36(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub SetTextFromPreviewTransform(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' Any failure in the conversion is swallowed and SpelledTextEdit keeps its previous
            ' text.
            SpelledTextEdit.Text = NumberToWords.SpellOutDigits(SecondTextEdit.Text)

        Catch
        End Try

    End Sub

    Private Sub MarkDirtyHandler37(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub ShowHelp(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        ' Acts on the whole form with an empty second argument; no record id is involved.
        ReportHelper.ShowControlPreview(Me, String.Empty)

    End Sub

    Private Sub MarkDirtyHandler38(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenAzzForm(ByVal sender As Object, ByVal e As EventArgs)

        Try

            ' Same lookup pattern with RecordGridForm38, seeded from RecordGridLookUp.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207912)) = False Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(RecordGridLookUp.EditValue, -1)
                Dim gridForm As New RecordGridForm38(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, id, True, True, True, RecordGridLookUp, Nothing)
                Me.AddOwnedForm(gridForm)
                gridForm.Show()

            End If

        Catch
        End Try

    End Sub

    Private Sub OpenAlfFormWithSplash(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If _currentId > 0 Then

                ' 0 is passed to the editor when RecordEditorLookUp holds no valid selection.
                Dim recordId As Integer = 0
                If GridHelper.ValidateLookUpEdit(RecordEditorLookUp, String.Empty, False, False) Then
                    ' Implicit conversion of EditValue to Integer; this runs only after
                    ' ValidateLookUpEdit returns True.
                    recordId = RecordEditorLookUp.EditValue
                End If

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' Uses the same key as OpenAlfFormFromItem, so both entry points share a single
                ' RecordEditorForm9 instance.
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207942)) = False Then
                    Dim editorForm As New RecordEditorForm9(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, recordId, 0, String.Empty)
                    Me.AddOwnedForm(editorForm)
                    editorForm.Show()

                End If

            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub HideFirstGridColumn(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' Index 0 is the view's first column; if it cannot be read, the exception is swallowed
            ' and nothing is hidden.
            Dim column As Columns.GridColumn = SearchLookUp.Properties.View.Columns.Item(0)
            column.Visible = False
        Catch
        End Try

    End Sub

    Private Sub MarkDirtyHandler39(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler40(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub RunLookupSearch(ByVal sender As Object, ByVal e As EventArgs)

        ' Opens the repository grid only when ValidateSearchLookUpEdit returns True; otherwise the
        ' event is ignored.
        If GridHelper.ValidateSearchLookUpEdit(SearchLookUp, String.Empty, False, False) Then FormLauncher.OpenRepositoryLookUpGrid(Me, SearchLookUp.EditValue, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)

    End Sub

    Private Sub ShowInfoMessage(ByVal sender As Object, ByVal e As EventArgs)

        ' The record id is appended to the decoded prefix, so for _currentId 42 the last argument
        ' ends in "42"; with no saved record nothing opens.
        If _currentId > 0 Then FormLauncher.OpenReportTemplateAlt(Me, String.Empty, CallerVerifier.GetString2(-1144199564), CallerVerifier.GetString2(-1144207969) & _currentId.ToString)

    End Sub

    ''' <summary>
    ''' Same flow as OpenAlfFormWithSplash, but with the ItemClickEventArgs signature so it can be
    ''' attached to bar items.
    ''' </summary>
    Private Sub OpenAlfFormFromItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Try
            If _currentId > 0 Then

                Dim recordId As Integer = 0
                If GridHelper.ValidateLookUpEdit(RecordEditorLookUp, String.Empty, False, False) Then
                    recordId = RecordEditorLookUp.EditValue
                End If

                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207942)) = False Then
                    Dim editorForm As New RecordEditorForm9(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Nothing, recordId, 0, String.Empty)
                    Me.AddOwnedForm(editorForm)
                    editorForm.Show()

                End If

            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144208292)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch
        Finally
            SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    Private Sub MarkDirtyHandler41(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler42(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenAsiForm(ByVal sender As Object, ByVal e As EventArgs)

        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208019)) = False Then
                Dim id As Integer = DataAccess2.ToIntOrDefault(PageLookUp.EditValue, -1)
                ' As in OpenAnuForm, the id is passed as text, so an empty PageLookUp sends "-1".
                Dim pageForm As New PageListForm(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(id), True, True, True, PageLookUp, Nothing)
                Me.AddOwnedForm(pageForm)
                pageForm.Show()

            End If

        Catch
        End Try

    End Sub
End Class
