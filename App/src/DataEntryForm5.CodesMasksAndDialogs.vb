' Handles the form's code field, its reset command and the toolbar actions that open related
' windows. BuildNextCode produces the code value, run through GenerateNextCode (also bound to F9
' in HandleKeyDown): it reads the last stored code for a typed prefix, takes a stored maximum plus
' one, or increments the final counter run of the edit mask. MatchesMask and ValidateCodeEdit
' check or flag the typed value against that same mask. DataAccess.IsDirty routes each query,
' whose text goes into DataAccess.ControlTypeName first, to DataAccess or DataAccess2. Dialog
' handlers key off _currentId and reuse an open owned form before creating one.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class DataEntryForm5
    Inherits XtraForm

    ''' <summary>
    ''' Set to True by ConfirmAndResetFields just before the spin edits are normalised and the
    ''' record is saved; nothing in this file sets it back.
    ''' </summary>
    Private _resetPending As Boolean

#Region "Item format Button"

    ''' <summary>
    ''' Resets the eight spin edits only after a feature check and an explicit Yes. The confirmation
    ''' box defaults to its second button, so pressing Enter or choosing No or Cancel leaves every
    ''' field untouched.
    ''' </summary>
    Private Sub ConfirmAndResetFields(sender As Object, e As ItemClickEventArgs)
        Try
            ' Feature 3 gates the whole command; when it is refused, the message names that number
            ' and the application info, and nothing is changed.
            If Not MainMenuHelper.IsFeatureAllowed(3, CallerVerifier.GetString2(-1144247524)) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 3 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197058)) & System.Environment.NewLine &
                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144196811)) & System.Environment.NewLine &
                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144196496)),
                                   TranslationModule.Translate(CallerVerifier.GetString2(-1144196177)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Exit Sub
            ' _dataLoaded is raised for the duration of the normalise-and-save sequence, and the
            ' Finally block lowers it again even when the save throws.
            _dataLoaded = True
            _resetPending = True
            ' Each spin edit is checked on its own, so only the ones whose text is not numeric are
            ' forced to 0 before the save.
            ResetIfNotNumeric(spinEdit1)

            ResetIfNotNumeric(spinEdit2)

            ResetIfNotNumeric(spinEdit3)

            ResetIfNotNumeric(spinEdit4)

            ResetIfNotNumeric(spinEdit5)

            ResetIfNotNumeric(spinEdit6)

            ResetIfNotNumeric(spinEdit7)

            ResetIfNotNumeric(spinEdit8)
            ' Saving runs after all eight fields hold numbers, so the stored record never receives
            ' a blank or non-numeric value from them.
            SaveCurrentRecord(Nothing, Nothing)
        Catch ex As Exception
            ' A failure anywhere in the sequence is shown as a ten-second timed alert carrying the
            ' exception message rather than a modal box.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144196254) & ex.Message.ToString, 10000)
        Finally
            _dataLoaded = False
        End Try
    End Sub

    ''' <summary>
    ''' IsNumeric on an empty string is False, so a cleared field such as "" becomes 0, while "12.5"
    ''' is left as typed. Any error while reading or writing the editor is swallowed, leaving that
    ''' field as it was.
    ''' </summary>
    Private Sub ResetIfNotNumeric(cedit As TextEdit)
        Try

            If Not IsNumeric(cedit.Text) Then cedit.EditValue = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The history dialog opens only for a saved record, meaning a positive _currentId; a new
    ''' record does nothing.
    ''' </summary>
    Private Sub ShowRecordHistory(sender As Object, e As ItemClickEventArgs)
        If _currentId > 0 Then FormLauncher.ShowEditDialog(Me, 4, _currentId, String.Empty, 0)
    End Sub

    ''' <summary>
    ''' Forwards to OpenFocusedRowRecord, so both event sources open the record in the same way.
    ''' </summary>
    Private Sub OpenFocusedRow(sender As Object, e As EventArgs)
        OpenFocusedRowRecord(Nothing, Nothing)
    End Sub

    Private Sub OpenFocusedRowRecord(sender As Object, e As EventArgs)
        ' The focused row's id cell is read twice, once to skip DBNull and once converted with
        ' CInt, so rows without an id are ignored instead of failing the conversion.
        If Not SummaryView.GetRowCellValue(SummaryView.FocusedRowHandle, SummaryView.Columns.Item(CallerVerifier.GetString2(-1144246930))) Is DBNull.Value Then
            FormLauncher.OpenRepositoryLookUpGrid(Me, CInt(SummaryView.GetRowCellValue(SummaryView.FocusedRowHandle, SummaryView.Columns.Item(CallerVerifier.GetString2(-1144246930)))), Nothing, String.Empty, Nothing, False, Nothing, SummaryView, Nothing, Nothing)
        End If

    End Sub

#End Region

#Region "Feeding"
    ''' <summary>
    ''' Only F9 reacts; it fills the code field with the next generated code, and any error from
    ''' that path is swallowed here.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.F9 Then
                GenerateNextCode(Nothing, Nothing)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks value position by position against mask. An empty value is accepted at once. One mask
    ''' character requires a numeric character, another requires a letter, and every other mask
    ''' character must appear literally. A value shorter than the mask makes Substring throw, and
    ''' the catch then leaves the function's default False.
    ''' </summary>
    Private Function MatchesMask(mask As String, value As String) As Boolean
        Try
            If value.Length = 0 Then Return True
            ' The same character is stripped from the mask in BuildNextCode, so both functions
            ' measure the mask at the same length.
            mask = mask.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            Dim position As Integer
            Dim maskChar As Char
            Dim valueChar As Char
            ' Renders the mask as the editor shows it with nothing entered; a mask such as LL00
            ' becomes ____. A value equal to that rendering means nothing was typed, so the editor
            ' is cleared and the value accepted.
            Dim autoMask As String = mask.Replace("L"c, "_"c).Replace("0"c, "_"c)
            If autoMask = value Then
                MainTextEdit.EditValue = String.Empty
                Return True
            End If
            For position = 0 To mask.Length - 1
                maskChar = CChar(mask.Substring(position, 1))
                valueChar = CChar(value.Substring(position, 1))

                Select Case CStr(maskChar)
                    Case CallerVerifier.GetString2(-1144099316)
                        If Not IsNumeric(valueChar) Then
                            Return False
                        End If

                    Case CallerVerifier.GetString2(-1144251095)
                        If Not Char.IsLetter(valueChar) Then
                            Return False
                        End If

                    Case Else
                        If maskChar <> valueChar Then
                            Return False
                        End If
                End Select
            Next
            Return True

        Catch ex As Exception
        End Try
    End Function

#End Region

#Region "NOTRAN"

    ''' <summary>
    ''' Turns a cancelled validation into a visible error without trapping focus: if Cancel arrives
    ''' already True, the error text is set and Cancel is reset to False so the user can leave the
    ''' field; otherwise any earlier error is cleared.
    ''' </summary>
    Private Sub ValidateCodeEdit(sender As Object, e As CancelEventArgs) Handles MainTextEdit.Validating
        Try
            If e.Cancel = True Then
                GetValidationProvider1.SetError(MainTextEdit, TranslationModule.Translate(CallerVerifier.GetString2(-1144196232)))
                e.Cancel = False
            Else
                GetValidationProvider1.SetError(MainTextEdit, String.Empty)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counts the mask positions that hold any of three characters: the one BuildNextCode treats as
    ''' a counter, the one MatchesMask treats as a letter, and the separator BuildNextCode looks for
    ''' in the current value. The count is later compared with the number of underscores still
    ''' showing in the editor.
    ''' </summary>
    Private Function CountMaskSeparators(mask As String) As Integer
        Dim count As Integer = 0
        Dim position As Integer
        For position = 0 To mask.Length - 1
            If mask.Substring(position, 1) = CallerVerifier.GetString2(-1144076964) Or mask.Substring(position, 1) = CallerVerifier.GetString2(-1144251095) Or mask.Substring(position, 1) = CallerVerifier.GetString2(-1144099316) Then
                count += 1
            End If
        Next
        Return count
    End Function

    ''' <summary>
    ''' Works out the next code. With no edit mask it builds on a typed prefix or on a stored
    ''' maximum; with a mask it either derives a code from the current value or increments the final
    ''' counter run of a stored code. Every unexpected error returns an empty string.
    ''' </summary>
    Private Function BuildNextCode() As String
        Try
            Dim nextCode As String
            Dim position As Integer
            Dim lastCode As String
            Dim mask As String = MainTextEdit.Properties.Mask.EditMask.ToString.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            Dim currentValue As String
            Dim digitStart As Integer
            Dim counterText As String, suffixText As String
            Dim lastNumber As Long, maxNumber As Long
            Dim nextNumber As Integer, padLength As Integer, separatorCount As Integer, placeholderCount As Integer
            ' With no mask, a typed prefix asks for the last stored code starting from it; with
            ' nothing typed, the stored maximum plus one is used.
            If mask.Length = 0 Then
                If MainTextEdit.Text.Length > 0 Then
                    lastNumber = 0
                    Try
                        If DataAccess.IsDirty Then
                            ' Quotes in the typed prefix are doubled before being placed inside
                            ' the query text, so an apostrophe cannot end the string literal
                            ' early.
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144196297) & MainTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144195852)
                            lastCode = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                            If lastCode = String.Empty Then
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144195901)) & CallerVerifier.GetString2(-1144066716) & MainTextEdit.Text & CallerVerifier.GetString2(-1144100262), 10000)
                                Return MainTextEdit.Text
                            End If
                            ' The part after the typed prefix is treated as the counter. For
                            ' example, prefix "INV" and stored "INV0041" give suffix "0041", which
                            ' parses as 41 with padLength 4.
                            suffixText = lastCode.Substring(MainTextEdit.Text.Length, lastCode.Length - MainTextEdit.Text.Length)
                            If Not Long.TryParse(suffixText, lastNumber) Then
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144196000)) & suffixText, 10000)
                                Return MainTextEdit.Text
                            End If
                            ' The padding width comes from the stored code, so leading zeros
                            ' survive: the example above yields "INV" & "0042".
                            padLength = lastCode.Length - MainTextEdit.Text.Length
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144196297) & MainTextEdit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144195852)
                            lastCode = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                            If lastCode = String.Empty Then
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144195901)) & CallerVerifier.GetString2(-1144066716) & MainTextEdit.Text & CallerVerifier.GetString2(-1144100262), 10000)
                                Return MainTextEdit.Text
                            End If
                            suffixText = lastCode.Substring(MainTextEdit.Text.Length, lastCode.Length - MainTextEdit.Text.Length)
                            If Not Long.TryParse(suffixText, lastNumber) Then
                                GridHelper.ShowTimedAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144196000)) & suffixText, 10000)
                                Return MainTextEdit.Text
                            End If
                            padLength = lastCode.Length - MainTextEdit.Text.Length
                        End If
                        ' Both data-access branches meet here. If lastCode is shorter than the
                        ' prefix, Substring throws and the inner catch shows the message and
                        ' returns an empty string.
                        Return MainTextEdit.Text & (lastNumber + 1L).ToString.PadLeft(padLength, "0"c)
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        Return String.Empty
                    End Try
                End If
                ' No mask and nothing typed: a stored maximum of 57 returns "58"; a zero result
                ' gives "1".
                maxNumber = 0
                Try
                    If DataAccess.IsDirty Then
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144196073)
                        maxNumber = DataAccess.QueryLongOnConnection(DataAccess.ControlTypeName, DataAccess.Connection, 30)
                    Else
                        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144195685)
                        maxNumber = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                    End If
                    Return (maxNumber + 1L).ToString
                Catch ex As Exception
                    GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                    Return String.Empty
                End Try
            End If
            ' EditValue is read with ToString, so a Nothing value raises an error and the outer
            ' catch returns an empty string.
            currentValue = MainTextEdit.EditValue.ToString
            If currentValue.Length > 0 Then
                ' A non-empty value lacking the separator character is rejected with a message and
                ' returned unchanged.
                If currentValue.IndexOf(CallerVerifier.GetString2(-1144076964)) = -1 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144195816)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return CStr(MainTextEdit.EditValue)
                End If
                ' The query text carries the quote-escaped current value and the mask length, so
                ' the lookup depends on both.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144195415) & currentValue.ToString.Replace("'", "''") & CallerVerifier.GetString2(-1144195459) & CStr(mask.Length) & CallerVerifier.GetString2(-1144195491)
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144195532) & CStr(mask.Length) & CallerVerifier.GetString2(-1144195491)
            End If
            separatorCount = CountMaskSeparators(mask)
            ' Split on "_" yields one more piece than there are underscores, hence the minus one;
            ' "AB__" gives 3 pieces, meaning 2 placeholders.
            placeholderCount = currentValue.Split("_"c).Length - 1
            nextCode = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            ' No stored match while every counted mask position is still an underscore means
            ' nothing usable was typed, so the editor value is returned as is.
            If nextCode.Length = 0 And separatorCount = placeholderCount Then
                Return MainTextEdit.EditValue.ToString
            End If
            If nextCode.Length = 0 Then
                ' With no stored match, the code is rebuilt from the current value: where the mask
                ' holds the counter character and the value holds the separator, the counter
                ' character is written; otherwise the typed character is kept.
                For position = 0 To currentValue.Length - 1
                    If mask.Substring(position, 1) = CallerVerifier.GetString2(-1144099316) And currentValue.Substring(position, 1) = CallerVerifier.GetString2(-1144076964) Then
                        nextCode &= CallerVerifier.GetString2(-1144099316)
                    Else
                        nextCode &= currentValue.Substring(position, 1)
                    End If
                Next
                position = mask.LastIndexOf(CallerVerifier.GetString2(-1144099316))
                ' The result is the built code up to the mask's last counter character followed by
                ' a fixed ending. With nothing typed, the mask text stands in for it.
                If currentValue.Length = 0 Then nextCode = mask
                nextCode = nextCode.Substring(0, position) & CallerVerifier.GetString2(-1144101506)
                Return nextCode
            End If
            ' A mask without any counter character leaves position at -1, so the Substring below
            ' throws and the outer catch returns an empty string.
            position = mask.LastIndexOf(CallerVerifier.GetString2(-1144099316))
            digitStart = position - 1
            ' Walks left from the last counter character while the mask still holds that
            ' character, which gives the final counter run. The walk also tests index 0.
            While digitStart >= 0 AndAlso mask.Substring(digitStart, 1) = CallerVerifier.GetString2(-1144099316)
                digitStart -= 1
            End While
            ' The counter run spans digitStart + 1 to position inclusive. For a run at indices 3
            ' to 6, digitStart ends at 2 and the length is 6 - 2 = 4, so "AB-0041" yields "0041".
            counterText = nextCode.Substring(digitStart + 1, position - digitStart)
            ' A run of all nines cannot grow without widening the code, so the user is told the
            ' run length and the value stays unchanged; "9999" reports 4.
            If counterText = New String("9"c, counterText.Length) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144195134)), counterText.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return CStr(MainTextEdit.EditValue)
            End If
            nextNumber = AppHelper.ToInt32Safe(counterText)
            nextNumber += 1
            ' Prefix, incremented counter and the remaining tail are rejoined with the original
            ' width kept: "0041" becomes "0042", so "AB-0041" becomes "AB-0042".
            nextCode = nextCode.Substring(0, digitStart + 1) & nextNumber.ToString.PadLeft(counterText.Length, "0"c) & nextCode.Substring(position + 1, nextCode.Length - position - 1)
            Return nextCode
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Writes the built code into the editor, then clears any error left by ValidateCodeEdit, since
    ''' the value has just been replaced, before CopyTextWhenLoaded runs.
    ''' </summary>
    Private Sub GenerateNextCode(sender As Object, e As EventArgs)
        Try
            MainTextEdit.EditValue = BuildNextCode()
            GetValidationProvider1.SetError(MainTextEdit, String.Empty)
            CopyTextWhenLoaded(Nothing, Nothing)
        Catch
        End Try
    End Sub
#End Region

#Region "Remark"
    Private Sub ShowRecordNote(sender As Object, e As ItemClickEventArgs)
        ' Only a saved record, with a positive _currentId, opens the report; the id is placed
        ' between two fixed text pieces to form its first argument.
        If _currentId > 0 Then FormLauncher.ShowLicensedReport(Me, CallerVerifier.GetString2(-1144195243) & _currentId.ToString & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144195291), String.Empty)
    End Sub

    ''' <summary>
    ''' Opens the detail window for the current record, reusing an owned form found by name before
    ''' building a new one. Because it is added as an owned form, it stays with this form. The wait
    ''' form is closed in Finally, so it never stays up after an error.
    ''' </summary>
    Private Sub OpenDetailForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId = 0 Then Exit Sub
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144195302)) Then

                Dim f As New DateRangeReportForm4(CStr(_currentId), Nothing, Nothing)
                AddOwnedForm(f) : f.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same reuse-or-create pattern as OpenDetailForm, passing the current id as text
    ''' and False as the last argument.
    ''' </summary>
    Private Sub OpenSummaryForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId = 0 Then Exit Sub
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144194846)) Then

                Dim f As New ReportFilterForm21(CStr(_currentId), Nothing, Nothing, False)
                AddOwnedForm(f) : f.Show()
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#End Region

#Region "Pelanggan"
    ''' <summary>
    ''' Any change to this editor marks the record as edited through _isDirty.
    ''' </summary>
    Private Sub MarkEditedOnChange(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenLookupDialog(sender As Object, e As EventArgs)
        ' A DBNull selection is passed on as "0", so the lookup form always receives text for the
        ' current value.
        DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1144194871), CallerVerifier.GetString2(-1144243001), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144226783), GetLookUpField1, 350, 600, CStr(IIf(IsDBNull(GetLookUpField1.EditValue), 0, GetLookUpField1.EditValue)), Nothing, 55)
    End Sub
#End Region

#Region "Marketing"
    ''' <summary>
    ''' A record that has not been saved, with _currentId not positive, gets an error message
    ''' instead of the form. Otherwise the wait form surrounds the reuse-or-create step and is
    ''' closed in Finally.
    ''' </summary>
    Private Sub OpenRecordForm(sender As Object, e As ItemClickEventArgs)
        If _currentId > 0 Then
            Try
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144194886)) Then
                    Dim f As New DataEditForm2(_currentId)
                    AddOwnedForm(f) : f.Show()
                End If
            Catch ex As Exception
            Finally
                SplashScreenManager.CloseForm(False)
            End Try
        Else
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

#End Region

#Region "Approval"

    ''' <summary>
    ''' Selecting a value marks the record as edited, in the same way as MarkEditedOnChange.
    ''' </summary>
    Private Sub MarkEditedOnSelect(sender As Object, e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub OpenSelectionDialog(sender As Object, e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144195037)) Then
                ' -1 is the fallback passed when the current lookup value cannot be read as an
                ' integer, and it goes on to the grid form as text.
                Dim selectedId As Integer = DataAccess2.ToIntOrDefault(GetLookUpField2.EditValue, -1)
                Dim f As New DataGridForm8(CallerVerifier.GetString2(-1144101327), String.Empty, CStr(selectedId), True, True, True, GetLookUpField2)
                AddOwnedForm(f) : f.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Detail"

    ''' <summary>
    ''' Opens the grid form for the current record only when _currentId is positive. The Finally
    ''' block calls CloseForm even when the id check skipped showing the wait form.
    ''' </summary>
    Private Sub OpenEditForm(sender As Object, e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144195017)) Then
                    Dim f As New DataGridForm22(_currentId, CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    AddOwnedForm(f) : f.Show()
                End If
            End If
        Catch ex As Exception
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the category menu in two passes, and their order matters. The first query adds one
    ''' named submenu per non-blank value; the second adds buttons and finds each parent among those
    ''' submenus by name. Running the button query first would send every button to the root menu.
    ''' </summary>
    Private Sub BuildCategoryMenu()
        Dim sqlReader As SqlDataReader = Nothing
        Dim oleReader As OleDbDataReader = Nothing
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim subItem As BarSubItem
            Dim buttonItem As BarButtonItem
            Dim oleSubItem As BarSubItem
            Dim oleButtonItem As BarButtonItem
            ' IsDirty chooses the SqlClient path through DataAccess or the OleDb path through
            ' DataAccess2; both branches build identical menus from identical query text.
            If DataAccess.IsDirty Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144195047) & CStr(_currentId) & CallerVerifier.GetString2(-1144194610)
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If sqlReader.HasRows Then
                    While sqlReader.Read()
                        If sqlReader(0).ToString.Trim.Length > 0 Then
                            subItem = New BarSubItem(BarManager1, sqlReader(0).ToString.ToUpper)
                            ' The name combines a fixed prefix with the upper-cased value so the
                            ' second pass can find this submenu by name; the Tag keeps the same
                            ' upper-cased value.
                            subItem.Name = CallerVerifier.GetString2(-1144194661) & sqlReader(0).ToString.ToUpper
                            BarManager1.Items.Add(subItem)
                            GetBarSubMenu4.ItemLinks.Add(subItem)
                            subItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                            subItem.Glyph = ImageResources.BitmapResource079
                            subItem.Tag = sqlReader(0).ToString.ToUpper
                        End If
                    End While
                End If
                ' The first reader is closed before the variable is reused for the second query;
                ' otherwise it would stay open, since the Finally block only sees the latest
                ' reader.
                sqlReader.Close()
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144194666) & CStr(_currentId) & CallerVerifier.GetString2(-1144100262)
                sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)
                If sqlReader.HasRows Then
                    While sqlReader.Read()
                        ' Each button's caption is a fixed prefix followed by column 0, and its
                        ' Tag holds column 1, which ProcessItemAndReload receives through the
                        ' clicked item.
                        buttonItem = New BarButtonItem(BarManager1, CStr(CallerVerifier.GetString2(-1144194814) & sqlReader(0)))
                        BarManager1.Items.Add(buttonItem)
                        Dim parentItem As BarSubItem
                        ' Column 2 names the parent group. It is upper-cased as in the first pass,
                        ' so matching ignores case. A blank value, or one with no submenu of that
                        ' name, places the button directly under GetBarSubMenu4.
                        If sqlReader(2).ToString.Length = 0 Then
                            parentItem = GetBarSubMenu4
                        Else
                            parentItem = CType(BarManager1.Items(CallerVerifier.GetString2(-1144194661) & sqlReader(2).ToString.ToUpper), BarSubItem)
                        End If
                        If parentItem Is Nothing Then parentItem = GetBarSubMenu4
                        parentItem.ItemLinks.Add(buttonItem)
                        buttonItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                        buttonItem.Glyph = ImageResources.GetBitmap1214
                        buttonItem.Tag = sqlReader(1)
                        ' Each button gets its own handler subscription; all buttons share
                        ' ProcessItemAndReload and are told apart by their Tag.
                        AddHandler buttonItem.ItemClick, AddressOf ProcessItemAndReload
                    End While
                End If
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144195047) & CStr(_currentId) & CallerVerifier.GetString2(-1144194610)
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    While oleReader.Read()
                        If oleReader(0).ToString.Trim.Length > 0 Then
                            oleSubItem = New BarSubItem(BarManager1, oleReader(0).ToString.ToUpper)
                            oleSubItem.Name = CallerVerifier.GetString2(-1144194661) & oleReader(0).ToString.ToUpper
                            BarManager1.Items.Add(oleSubItem)
                            GetBarSubMenu4.ItemLinks.Add(oleSubItem)
                            oleSubItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                            oleSubItem.Glyph = ImageResources.BitmapResource079
                            oleSubItem.Tag = oleReader(0).ToString.ToUpper
                        End If
                    End While
                End If
                oleReader.Close()
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144194666) & CStr(_currentId) & CallerVerifier.GetString2(-1144100262)
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)
                If oleReader.HasRows Then
                    While oleReader.Read()
                        oleButtonItem = New BarButtonItem(BarManager1, CStr(CallerVerifier.GetString2(-1144194814) & oleReader(0)))
                        BarManager1.Items.Add(oleButtonItem)
                        Dim oleParentItem As BarSubItem
                        If oleReader(2).ToString.Length = 0 Then
                            oleParentItem = GetBarSubMenu4
                        Else
                            ' Same parent lookup as the SqlClient branch: the name is built from
                            ' column 2, and GetBarSubMenu4 is the fallback.
                            oleParentItem = CType(BarManager1.Items(CallerVerifier.GetString2(-1144194661) & oleReader(2).ToString.ToUpper), BarSubItem)
                        End If
                        If oleParentItem Is Nothing Then oleParentItem = GetBarSubMenu4
                        oleParentItem.ItemLinks.Add(oleButtonItem)
                        oleButtonItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
                        oleButtonItem.Glyph = ImageResources.GetBitmap1214
                        oleButtonItem.Tag = oleReader(1)
                        AddHandler oleButtonItem.ItemClick, AddressOf ProcessItemAndReload
                    End While
                End If
            End If
        Catch ex As Exception
        Finally
            ' Both readers are closed here whatever path was taken; closing a reader that is
            ' already closed has no effect, so the earlier Close calls do not conflict with these.
            If sqlReader IsNot Nothing Then sqlReader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
            ' The wait form opened at the start is closed even when a query or a menu step throws.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#End Region

End Class
