' Event handlers for the DataEntryForm5 data entry screen. They open related child forms, run
' database commands for the current record, pass that record to sync and publish helpers, and
' recalculate derived amounts. Many actions depend on the shared _currentId field and refuse to
' run, with a message or silently, when it is not positive. Every handler that constructs a child
' form first asks FormLauncher.ActivateOwnedForm, and a True answer ends the handler before a
' second copy is built. New child forms are added as owned forms before Show, and many small
' handlers only set the shared _isDirty flag.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen
Imports System.Globalization
Imports System.IO
Imports System.Reflection

Partial Public Class DataEntryForm5
    Inherits XtraForm

    ''' <summary>
    ''' Opens the list form for the value picked in ParentLookup. A lookup value that ToIntOrDefault
    ''' cannot convert becomes -1 and is passed as the text "-1". ParentLookup itself is also handed
    ''' to the new form.
    ''' </summary>
    Private Sub OpenDetailFromEditor(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208019)) = True Then Exit Sub
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(ParentLookup.EditValue, -1)
            Dim F As New PageListForm(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(selectedId), True, True, True, ParentLookup, Nothing)
            ' AddOwnedForm ties the new window to this form, so Windows Forms keeps it above this
            ' form and minimizes and closes it together with this form.
            Me.AddOwnedForm(F)
            F.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the shared _isDirty flag and does nothing else. Every MarkDirtyHandler method in this
    ''' file has the same body, so any of them can be attached to an editor's change event to record
    ''' that a value changed.
    ''' </summary>
    Private Sub MarkDirtyHandler012(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler022(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler032(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler042(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler052(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler062(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler072(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler082(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler092(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler102(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler112(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler122(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler132(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler142(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler152(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler162(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler172(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler182(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler192(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler202(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler212(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler222(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Limits how much text can be typed into the grid's active cell editor. It acts only when the
    ''' focused column's Tag holds an Integer and the active editor is a TextEdit; any other column
    ''' keeps its editor unchanged.
    ''' </summary>
    Private Sub ApplyMaxLengthToFocusedColumn(sender As Object, e As EventArgs)
        Try
            If TypeOf ItemsView.FocusedColumn.Tag Is Integer AndAlso TypeOf ItemsView.ActiveEditor Is TextEdit Then
                ' A public static System.Math method, whose name comes from GetString2, is called
                ' by reflection with the column Tag as its only argument. Its result, converted
                ' with CInt, becomes MaxLength. A name that does not resolve, or an argument the
                ' method rejects, throws and ends in the alert below.
                CType(ItemsView.ActiveEditor, TextEdit).Properties.MaxLength = CInt(GetType(Math).InvokeMember(CallerVerifier.GetString2(-1144208015), BindingFlags.InvokeMethod Or BindingFlags.Public Or BindingFlags.Static, Nothing, Nothing, New Object() {ItemsView.FocusedColumn.Tag}))
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Two guards run before the sync call: PublishCheck must be ticked, and
    ''' DatabaseHelper.ServerMode must not be 1. Either failure shows an error box and stops.
    ''' UpdateVisibilityAsync then gets _currentId, ReferenceBox.Text and two True flags; _currentId
    ''' itself is not checked here.
    ''' </summary>
    Private Sub SaveCurrentRecord2(sender As Object, e As ItemClickEventArgs)
        Try
            If Not PublishCheck.Checked Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144252708), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If DatabaseHelper.ServerMode = 1 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144208040), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            WooCommerceSync.UpdateVisibilityAsync(_currentId, ReferenceBox.Text, True, True)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Opens RecordGridForm53 for the current record, with TitleBox.Text as the second argument and
    ''' _currentId as the last. When the id is not positive, the click does nothing and shows
    ''' nothing.
    ''' </summary>
    Private Sub OpenRelatedListForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208788)) = True Then Exit Sub
                Dim F As New RecordGridForm53(CallerVerifier.GetString2(-1144101327), TitleBox.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                Me.AddOwnedForm(F)
                F.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208817) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as OpenRelatedListForm but builds ProductImageForm, with its own
    ''' form key, its own first text argument and its own error prefix.
    ''' </summary>
    Private Sub OpenSecondaryListForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208407)) = True Then Exit Sub
                Dim F As New ProductImageForm(CallerVerifier.GetString2(-1144208395), TitleBox.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                Me.AddOwnedForm(F)
                F.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208418) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub MarkDirtyHandler232(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Because this handles FilePathBox.EditValueChanged, a path typed by hand or set by
    ''' BrowseForFile both marks the form dirty and refreshes PreviewPicture from the new path.
    ''' </summary>
    Private Sub LoadPreviewImage(sender As Object, e As EventArgs) Handles FilePathBox.EditValueChanged
        _isDirty = True
        GridHelper.ShowPreviewImage(PreviewPicture, FilePathBox.Text)
    End Sub

    ''' <summary>
    ''' Lets the user pick a file and writes its full path into FilePathBox.
    ''' </summary>
    Private Sub BrowseForFile(sender As Object, e As EventArgs)
        Try
            FileDialog.Title = TranslationModule.Translate(CallerVerifier.GetString2(-1144208993))
            ' The start folder is read from DataAccess.SettingsKey, with a second value supplied
            ' to GetValue as its default.
            Dim folder As String = CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144209072), CallerVerifier.GetString2(-1144055172)))

            ' An existing path takes priority over the stored folder, so the dialog opens where
            ' the current file lives. For example, a box ending in \pics\a.png starts the dialog
            ' in that pics folder.
            If FilePathBox.Text.Length > 0 Then
                folder = Path.GetDirectoryName(FilePathBox.Text)
            End If

            FileDialog.InitialDirectory = folder
            FileDialog.Filter = CallerVerifier.GetString2(-1144055222)

            ' FilterIndex counts from 1, so 2 preselects the second entry of the filter string.
            FileDialog.FilterIndex = 2
            ' Only an OK result changes FilePathBox; cancelling keeps the old path. Any exception,
            ' such as one from Path.GetDirectoryName on a malformed path, is swallowed by the
            ' empty Catch, and the dialog may then not appear.
            If FileDialog.ShowDialog() = DialogResult.OK Then
                FilePathBox.Text = FileDialog.FileName
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sends a notice for the current record, runs a command for it, then reloads a total. The wait
    ''' form is closed in Finally, so it disappears whether these steps succeed or throw.
    ''' </summary>
    Private Sub RunBatchAndRefresh(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ExportHelper.SendNotice(_currentId)
            ' The command text is built from fragments. IIf picks one of two middle fragments
            ' based on DataAccess.IsDirty, and _currentId is inserted before the closing fragment.
            ' IIf evaluates both GetString2 calls, but only the chosen text is used.
            DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144208099) & _currentId.ToString & CallerVerifier.GetString2(-1144100262), 30, False, True, True)
            ' The scalar query for the same id runs only after the command above has finished, and
            ' its decimal result goes into TotalBox.
            TotalBox.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens RecordGridForm42 for the current record, passing LabelBox.Text and _currentId. It uses
    ''' the same positive-id guard and the same ActivateOwnedForm check as the other list openers.
    ''' </summary>
    Private Sub OpenLinkedRecordForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144208847)) = True Then Exit Sub
                Dim F As New RecordGridForm42(CallerVerifier.GetString2(-1144101327), LabelBox.Text, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, _currentId)
                Me.AddOwnedForm(F)
                F.Show()
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208867) & ex.Message.ToString(), 10000)
        End Try
    End Sub

    Private Sub MarkDirtyHandler242(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Opens GridEditorForm8 for the value chosen in ChoiceEdit2, falling back to -1 when the value
    ''' does not convert, and passes the editor along. Failures are dropped by the empty Catch, so
    ''' the user sees nothing.
    ''' </summary>
    Private Sub OpenLookupEditForm(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207682)) = True Then Exit Sub
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(ChoiceEdit2.EditValue, -1)
            Dim F As New GridEditorForm8(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, ChoiceEdit2, Nothing)
            Me.AddOwnedForm(F)
            F.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as OpenLookupEditForm, using ChoiceEdit1 and RecordEditorForm3.
    ''' </summary>
    Private Sub OpenNoteForm(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207715)) = True Then Exit Sub
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(ChoiceEdit1.EditValue, -1)
            Dim F As New RecordEditorForm3(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, ChoiceEdit1, Nothing)
            Me.AddOwnedForm(F)
            F.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarkDirtyHandler252(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler262(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Follows the same flow as OpenLookupEditForm, using ChoiceEdit3 and RecordsForm11.
    ''' </summary>
    Private Sub OpenDocumentForm(sender As Object, e As EventArgs)
        Try
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207758)) = True Then Exit Sub
            Dim selectedId As Integer = DataAccess2.ToIntOrDefault(ChoiceEdit3.EditValue, -1)
            Dim F As New RecordsForm11(CallerVerifier.GetString2(-1144101327), String.Empty, String.Empty, CStr(selectedId), True, True, True, ChoiceEdit3, Nothing)
            Me.AddOwnedForm(F)
            F.Show()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarkDirtyHandler272(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Hands the current record to UpdateStatusAsync together with ReferenceBox.Text and 0. A
    ''' non-positive id shows a translated error. ServerMode 1 shows the same error box as
    ''' SaveCurrentRecord2 and stops.
    ''' </summary>
    Private Sub SubmitCurrentRecord(sender As Object, e As EventArgs)
        Try
            If _currentId > 0 Then
                If DatabaseHelper.ServerMode = 1 Then
                    XtraMessageBox.Show(CallerVerifier.GetString2(-1144208040), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                WooCommerceSync.UpdateStatusAsync(_currentId, ReferenceBox.Text, 0)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    Private Sub MarkDirtyHandler282(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler292(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Both values pass through ToSqlDecimalLiteral. A value that is not a number throws there, the
    ''' Catch shows the error, and no command is sent.
    ''' </summary>
    Private Sub RunFilteredQuery(sender As Object, e As EventArgs)
        ' The finished command is stored in the shared DataAccess.ControlTypeName and then passed
        ' from there to ExecuteWithStatus, so that field holds the last command built here.
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName =
                    CallerVerifier.GetString2(-1144207782) & ToSqlDecimalLiteral(SixthTextEdit.EditValue) _
                    & CallerVerifier.GetString2(-1144207869) & ToSqlDecimalLiteral(NameBox.EditValue) _
                    & CallerVerifier.GetString2(-1144207392) & CStr(_currentId) & CallerVerifier.GetString2(-1144100262)

                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same flow as RunFilteredQuery, with DateBox and AmountBox as the two numbers and
    ''' different joining fragments. Both values must parse as decimals, or the Catch shows the
    ''' error and no command runs.
    ''' </summary>
    Private Sub RunAlternateFilteredQuery(sender As Object, e As EventArgs)
        Try
            If _currentId > 0 Then
                DataAccess.ControlTypeName =
                    CallerVerifier.GetString2(-1144207415) & ToSqlDecimalLiteral(DateBox.EditValue) _
                    & CallerVerifier.GetString2(-1144207437) & ToSqlDecimalLiteral(AmountBox.EditValue) _
                    & CallerVerifier.GetString2(-1144207392) & CStr(_currentId) & CallerVerifier.GetString2(-1144100262)

                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, True, True)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Turns an editor value into an invariant-culture decimal string. The text first passes
    ''' through AppHelper.NormalizeDecimalPoint and is then parsed with NumberStyles.Float, which
    ''' accepts a sign, a decimal point and an exponent but no thousands separators. Decimal keeps
    ''' trailing zeros, so normalized text "12.50" returns "12.50", and "1e3" returns "1000". Text
    ''' that will not parse throws to the caller.
    ''' </summary>
    Private Shared Function ToSqlDecimalLiteral(value As Object) As String
        Dim number As Decimal = Decimal.Parse(AppHelper.NormalizeDecimalPoint(CStr(value)), NumberStyles.Float, CultureInfo.InvariantCulture)
        Return number.ToString(CultureInfo.InvariantCulture)
    End Function

    Private Sub MarkDirtyHandler302(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler312(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler322(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler332(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler342(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyHandler352(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Sets _textEdit7 to CodeBox plus the percentage in TextInput3. For example, CodeBox 200 and
    ''' TextInput3 15 give 200 + 200 × 0.15 = 230, formatted with a format string ending in four
    ''' zeros. Nothing happens while RemoteSync.IsDisabled is True or when CodeBox is not above
    ''' zero.
    ''' </summary>
    Private Sub ApplyRateToAmount(sender As Object, e As EventArgs)
        Try
            If RemoteSync.IsDisabled = True Then Exit Sub
            If Convert.ToDecimal(CodeBox.Text) > 0 Then
                ' The arithmetic is done in Double and converted to Decimal only for formatting.
                ' Text that does not convert, including an empty rate box, throws in CDbl and is
                ' silently swallowed, leaving _textEdit7 unchanged.
                _textEdit7.Text = Convert.ToDecimal(CDbl(CodeBox.Text) + CDbl(CodeBox.Text) * (CDbl(TextInput3.Text) / 100)).ToString(CallerVerifier.GetString2(-1144199916) & String.Empty.PadLeft(4, "0"c))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same calculation with TextInput4 as the rate and writes AlternateAmountBox. For
    ''' example, CodeBox 80 and a rate of 25 give 100.
    ''' </summary>
    Private Sub ApplyAlternateRateToAmount(sender As Object, e As EventArgs)
        Try
            If RemoteSync.IsDisabled = True Then Exit Sub
            If Convert.ToDecimal(CodeBox.Text) > 0 Then
                AlternateAmountBox.Text = Convert.ToDecimal(CDbl(CodeBox.Text) + CDbl(CodeBox.Text) * (CDbl(TextInput4.Text) / 100)).ToString(CallerVerifier.GetString2(-1144199916) & String.Empty.PadLeft(4, "0"c))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarkDirtyHandler362(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub NoOpHandler(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens ItemDetailsForm for the current record. Only an id of exactly 0 is refused, with a
    ''' translated warning, before the ActivateOwnedForm check.
    ''' </summary>
    Private Sub OpenCreateForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144207471)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207582)) = True Then Exit Sub
            Dim F As New ItemDetailsForm(_currentId)
            Me.AddOwnedForm(F)
            F.Show()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the wait form before checking for an open window. An Exit Sub inside Try still runs
    ''' Finally, so the wait form closes both when ActivateOwnedForm returns True and after
    ''' GridEditForm3 is shown.
    ''' </summary>
    Private Sub OpenReportForm(sender As Object, e As EventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207561)) = True Then Exit Sub
                ' The third argument joins a translated label, a separator fragment and
                ' SecondTextEdit.Text; _currentId is passed as text.
                Dim F As New GridEditForm3(CallerVerifier.GetString2(-1144208950), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144231530)) & CallerVerifier.GetString2(-1144118488) & SecondTextEdit.Text, CStr(_currentId), True, True, True, Nothing)
                Me.AddOwnedForm(F)
                F.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Opens BulkActionForm with a text that places _currentId between two fragments, plus
    ''' SecondTextEdit.Text.
    ''' </summary>
    Private Sub OpenHistoryForm2(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207593)) = True Then Exit Sub
                Dim F As New BulkActionForm(CallerVerifier.GetString2(-1144074022) & CStr(_currentId) & CallerVerifier.GetString2(-1144100262), SecondTextEdit.Text)
                Me.AddOwnedForm(F)
                F.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' ProcessButton stays disabled while SaveWithTransaction runs. Finally re-enables it after
    ''' success, after an error, and when _currentId is not positive and nothing ran.
    ''' </summary>
    Private Sub ProcessItemAndReload(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                ProcessButton.Enabled = False
                Dim newId As Integer = ExportHelper.SaveWithTransaction(_currentId)
                ' A positive return value is opened in the repository lookup grid; zero or a
                ' negative value opens nothing.
                If newId > 0 Then
                    FormLauncher.OpenRepositoryLookUpGrid(Me, newId, Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        Finally
            ProcessButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Requires _checkEdit1 to be ticked. Unlike SaveCurrentRecord2 and SubmitCurrentRecord, it
    ''' requires ServerMode 1, and any other mode shows an error and stops. PublishPackage gets
    ''' _currentId and FolderBox.Text.
    ''' </summary>
    Private Sub ExecuteSelectedAction(sender As Object, e As ItemClickEventArgs)
        Try
            If Not _checkEdit1.Checked Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144252708), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If DatabaseHelper.ServerMode = 1 Then
                RemoteSync.PublishPackage(_currentId, FolderBox.Text)
            Else
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207111), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same sequence as RunBatchAndRefresh with a different middle command fragment, and
    ''' writes the reloaded value to _textEdit8 instead of TotalBox.
    ''' </summary>
    Private Sub RefreshAfterExport(sender As Object, e As EventArgs)
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ExportHelper.SendNotice(_currentId)
            DataAccess2.ExecuteWithStatus(CallerVerifier.GetString2(-1144012516) & IIf(DataAccess.IsDirty, CallerVerifier.GetString2(-1144012088), CallerVerifier.GetString2(-1144012072)) & CallerVerifier.GetString2(-1144207184) & _currentId.ToString & CallerVerifier.GetString2(-1144100262), 30, False, True, True)
            _textEdit8.EditValue = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144207669) & _currentId.ToString & CallerVerifier.GetString2(-1144100262))
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same two guards as ExecuteSelectedAction but calls UploadFolder with the same
    ''' arguments.
    ''' </summary>
    Private Sub ExecuteAlternateAction(sender As Object, e As ItemClickEventArgs)
        Try
            If Not _checkEdit1.Checked Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144252708), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If DatabaseHelper.ServerMode = 1 Then
                RemoteSync.UploadFolder(_currentId, FolderBox.Text)
            Else
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207111), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Calls UploadByType with a positive _currentId and 0 as the second argument. No ServerMode
    ''' check is made here.
    ''' </summary>
    Private Sub ExecuteDefaultAction(sender As Object, e As EventArgs)
        Try
            If _currentId > 0 Then
                RemoteSync.UploadByType(_currentId, 0)
            Else
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Disables PrintButton and shows the wait form before opening DocumentEditorForm with
    ''' RecordKey and _currentId. Finally re-enables the button and closes the wait form on every
    ''' exit, including the early return for a zero id and the return when ActivateOwnedForm reports
    ''' True.
    ''' </summary>
    Private Sub OpenPrintPreview(sender As Object, e As EventArgs) Handles PrintButton.ItemClick
        Try
            If _currentId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            PrintButton.Enabled = False
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = True Then Exit Sub
            Dim F As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, RecordKey, CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144101327), _currentId, String.Empty)
            Me.AddOwnedForm(F)
            F.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        Finally
            PrintButton.Enabled = True
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
