' Handles the editor form's validation, record numbering, tax-number checks and the opening of
' related owned forms. The main grid's rows and the number editor Text4Edit are checked, with
' errors shown through the grid or ValidationProvider. GenerateNextNumber builds the next code
' either from the editor's mask or from values read from the database, and ApplyNextNumber and the
' F9 handler write it back. The form-level fields _isDirty, _currentId and _isNewRecord are shared
' with the rest of the form. LogoPicture.ToolTip links two methods: UpdateStatusIcon clears it for
' a valid tax number, and CheckExistingNumber runs its duplicate query only while it is empty.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class EntryEditorForm2
    Inherits XtraForm

    ''' <summary>
    ''' Lookup repository handed to OpenLookUpChildForm by OpenLookupDialog.
    ''' </summary>
    Private LookUpRepository As RepositoryItemLookUpEdit

    ''' <summary>
    ''' Rejects a main grid row when either of two required columns is empty, or when a third column
    ''' holds more than 10 characters. If that third column is not in the view, the length check is
    ''' skipped.
    ''' </summary>
    Private Sub ValidateGridRow2(ByVal sender As Object, ByVal e As ValidateRowEventArgs) Handles MainGridView.ValidateRow
        Try
            Dim view As GridView = sender
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144123753), e, True)
            GridHelper.ValidateColumnNotEmpty(view, CallerVerifier.GetString2(-1144117404), e, True)

            Dim myColumn As GridColumn = view.Columns(CallerVerifier.GetString2(-1144117398))
            If myColumn Is Nothing Then Exit Sub
            ' A DBNull cell counts as short, so the error is cleared. For example, an 11-character
            ' value sets e.Valid to False and attaches the translated message to the column.
            If view.GetRowCellValue(e.RowHandle, myColumn) Is DBNull.Value = False And view.GetRowCellValue(e.RowHandle, myColumn).ToString.Length > 10 Then
                e.Valid = False
                view.SetColumnError(myColumn, TranslationModule.Translate(CallerVerifier.GetString2(-1142116879)))
            Else
                ' Clearing the error is needed here, or a message from an earlier failed attempt
                ' would stay after the value is shortened.
                view.SetColumnError(myColumn, String.Empty)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the detail fields after flagging unsaved changes, so the form shows data for the new
    ''' selection.
    ''' </summary>
    Private Sub MarkDirtyAndRefresh(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
        LoadDetailFields()
    End Sub

    Private Sub SelectDefaultTab(ByVal sender As Object, ByVal e As EventArgs)
        GetTabControl39().SelectedTabPage = TabPage4
    End Sub

    Private Sub MarkDirtyOnShown(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Runs after any earlier validation of Text4Edit. It turns a cancelled validation into a
    ''' visible error instead of blocking focus.
    ''' </summary>
    Private Sub SetErrorOnValidating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Text4Edit.Validating
        Try
            If e.Cancel = True Then
                ValidationProvider.SetError(Text4Edit, TranslationModule.Translate(CallerVerifier.GetString2(-1142116998)))
                ' Resetting Cancel lets the user leave the editor. Only the error icon remains, so
                ' the form is not locked on a bad value.
                e.Cancel = False
            Else
                ValidationProvider.SetError(Text4Edit, String.Empty)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks a value against an edit mask one position at a time. An empty mask accepts anything.
    ''' </summary>
    Private Function IsValidPattern(ByVal value As String, ByVal editMask As String) As Boolean
        Dim isValid As Boolean
        Try
            If editMask.Length = 0 Then
                isValid = True
                Return isValid
            End If
            Dim inputStr As String = value
            ' One marker string is stripped from the value before comparing, so positions line up
            ' with a mask that has no such marker.
            inputStr = inputStr.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            ' With every L and 0 turned into an underscore, a value equal to the mask is an
            ' unfilled template. It is accepted, and as a side effect the editor is emptied.
            Dim sampleString As String = inputStr.Replace("L"c, "_"c).Replace("0"c, "_"c)
            If sampleString = editMask Then
                Text4Edit.EditValue = String.Empty
                isValid = True
                Return isValid
            End If
            Dim i As Integer
            Dim maskChar As Char
            Dim inputLetter As Char
            ' Character i of the value decides the rule for character i of the mask: one marker
            ' requires a numeric mask character, another requires a letter, and any other
            ' character must match exactly. If the mask is shorter than the value, Substring
            ' throws, and isValid stays False.
            For i = 0 To inputStr.Length - 1
                maskChar = inputStr.Substring(i, 1)
                inputLetter = editMask.Substring(i, 1)
                If maskChar = CallerVerifier.GetString2(-1144099316) Then
                    If IsNumeric(inputLetter) = False Then
                        isValid = False
                        Return isValid
                    End If
                ElseIf maskChar = CallerVerifier.GetString2(-1144251095) Then
                    If Char.IsLetter(inputLetter) = False Then
                        isValid = False
                        Return isValid
                    End If
                Else
                    If maskChar <> inputLetter Then
                        isValid = False
                        Return isValid
                    End If
                End If
            Next
            isValid = True
        Catch ex As Exception
        End Try
        Return isValid
    End Function

    ''' <summary>
    ''' F9 in the number editor is a shortcut for filling in the next number.
    ''' </summary>
    Private Sub HandleF9Key(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.F9 Then ApplyNextNumber(Nothing, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Counts how many characters in the string equal any of three single-character markers.
    ''' GenerateNextNumber compares this count with the number of underscores in the current value.
    ''' </summary>
    Private Function CountPlaceholders(ByVal str As String) As Integer
        Dim res As Integer = 0
        For i As Integer = 0 To str.Length - 1
            If str.Substring(i, 1) = CallerVerifier.GetString2(-1144076964) Or str.Substring(i, 1) = CallerVerifier.GetString2(-1144251095) Or str.Substring(i, 1) = CallerVerifier.GetString2(-1144099316) Then
                res += 1
            End If
        Next
        Return res
    End Function

    ''' <summary>
    ''' Returns the next record number. Without a mask it uses a text prefix or a database maximum,
    ''' and with a mask it increments the last placeholder run of a stored code. Errors are shown as
    ''' a timed alert, and the method then returns an empty string.
    ''' </summary>
    Private Function GenerateNextNumber() As String
        Dim Res As String
        Dim newnumber As Long
        Dim originalNumber As String
        Dim Length, combinationLength As Integer
        Try
            Dim customerNoMasked As String = Text4Edit.Properties.Mask.EditMask.ToString.Replace(CallerVerifier.GetString2(-1144032423), String.Empty)
            If customerNoMasked.Length = 0 Then
                ' Without an edit mask the next number is derived from the stored codes.
                If Text4Edit.Text.Length > 0 Then
                    newnumber = 0
                    Try
                        ' DataAccess.IsDirty picks the query path: DataAccess's own connection
                        ' when set, otherwise DataAccess2. Both paths compute the same result.
                        If DataAccess.IsDirty Then
                            ' Single quotes are doubled so the typed text stays one SQL string
                            ' literal.
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142996085) & Text4Edit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144195852)
                            originalNumber = DataAccess.QueryStringOnConnection(DataAccess.ControlTypeName, DataAccess.Connection)
                            ' No stored code for this prefix leaves the editor text unchanged,
                            ' after an alert naming the prefix.
                            If originalNumber = String.Empty Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142996151)), Text4Edit.Text), 10000)
                                Return Text4Edit.Text
                            End If
                            Dim newCode As String = originalNumber.Substring(Text4Edit.Text.Length, originalNumber.Length - Text4Edit.Text.Length)
                            ' A non-numeric tail, such as AB12X for prefix AB, cannot be
                            ' incremented, so the typed text is returned as it is.
                            If Long.TryParse(newCode, newnumber) = False Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142995718)), newCode), 10000)
                                Return Text4Edit.Text
                            End If
                            ' The tail length is kept, so leading zeros survive the increment.
                            combinationLength = originalNumber.Length - Text4Edit.Text.Length
                            newnumber = Convert.ToInt32(originalNumber.Substring(Text4Edit.Text.Length, originalNumber.Length - Text4Edit.Text.Length))

                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142996085) & Text4Edit.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144195852)
                            originalNumber = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
                            If originalNumber = String.Empty Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142996151)), Text4Edit.Text), 10000)
                                Return Text4Edit.Text
                            End If
                            Dim newCode As String = originalNumber.Substring(Text4Edit.Text.Length, originalNumber.Length - Text4Edit.Text.Length)
                            If Long.TryParse(newCode, newnumber) = False Then
                                GridHelper.ShowTimedAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142995718)), newCode), 10000)
                                Return Text4Edit.Text
                            End If
                            combinationLength = originalNumber.Length - Text4Edit.Text.Length
                            newnumber = Convert.ToInt32(originalNumber.Substring(Text4Edit.Text.Length, originalNumber.Length - Text4Edit.Text.Length))
                        End If
                        GenerateNextNumber = Text4Edit.Text & (newnumber + 1).ToString.PadLeft(combinationLength, "0"c)

                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        GenerateNextNumber = String.Empty
                    Finally
                    End Try
                Else
                    ' With no prefix, the number is one more than the scalar the query returns: 57
                    ' gives "58". That value is not padded.
                    Dim MaxAccountID As Long = 0
                    Try
                        If DataAccess.IsDirty Then
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142117069)
                            MaxAccountID = DataAccess.QueryLongOnConnection(DataAccess.ControlTypeName, DataAccess.Connection, 30)
                        Else
                            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142116704)
                            MaxAccountID = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                        End If
                        GenerateNextNumber = (MaxAccountID + 1).ToString
                    Catch ex As Exception
                        GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
                        GenerateNextNumber = String.Empty
                    Finally
                    End Try

                End If
                Exit Function
            End If
            ' From here on a mask is present. The current value becomes part of the lookup query,
            ' and the mask length is passed with it.
            Dim value As String = Text4Edit.EditValue.ToString
            If value.Length > 0 Then
                ' A non-empty value without the marker character gets a warning, and the current
                ' value is returned unchanged.
                If value.IndexOf(CallerVerifier.GetString2(-1144076964)) = -1 Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144195816)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    GenerateNextNumber = Text4Edit.EditValue
                    Exit Function
                Else
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995538) & value.ToString.Replace("'", "''") & CallerVerifier.GetString2(-1144195459) & CStr(customerNoMasked.Length) & CallerVerifier.GetString2(-1142995587)
                End If
            Else
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142995627) & CStr(customerNoMasked.Length) & CallerVerifier.GetString2(-1142995587)
            End If
            Dim cNoDelimiterCount As Integer = CountPlaceholders(customerNoMasked)
            Dim ValueDelimiterCount As Integer = value.Split("_"c).Length - 1
            ' Res holds the stored code matched by the query. An empty result together with equal
            ' placeholder and underscore counts returns the value untouched.
            Res = DataAccess2.ExecuteScalarString(DataAccess.ControlTypeName)
            If Res.Length = 0 And cNoDelimiterCount = ValueDelimiterCount Then
                GenerateNextNumber = Text4Edit.EditValue.ToString
                Exit Function
            End If
            If Res.Length = 0 Then
                For i As Integer = 0 To value.Length - 1
                    If customerNoMasked.Substring(i, 1) = CallerVerifier.GetString2(-1144099316) And value.Substring(i, 1) = CallerVerifier.GetString2(-1144076964) Then
                        Res = Res & CallerVerifier.GetString2(-1144099316)
                    Else
                        Res = Res & value.Substring(i, 1)
                    End If
                Next
                ' When nothing is stored, the result is the mask up to its last placeholder
                ' character, followed by a fixed suffix string.
                Length = customerNoMasked.LastIndexOf(CallerVerifier.GetString2(-1144099316))
                Res = customerNoMasked.Substring(0, Length) & CallerVerifier.GetString2(-1144101506)
                GenerateNextNumber = Res
                Exit Function
            End If
            ' Length is the index of the last placeholder character. The loop walks left to the
            ' start of the run of identical placeholders that ends there.
            Length = customerNoMasked.LastIndexOf(CallerVerifier.GetString2(-1144099316))
            Dim currentIndex As Integer = Length - 1
            While currentIndex >= 0 AndAlso customerNoMasked.Substring(currentIndex, 1) = CallerVerifier.GetString2(-1144099316)
                currentIndex = currentIndex - 1
            End While
            ' The digits under that run are taken from Res. For example, with the run at indices 3
            ' to 6, Length is 6 and currentIndex stops at 2, so Substring(3, 4) of ABC0041D gives
            ' 0041.
            Dim availableCode As String = Res.Substring(currentIndex + 1, Length - currentIndex)
            ' A run of all nines cannot grow without adding a digit. The user is told the width,
            ' and the value is kept.
            If availableCode = New String("9"c, availableCode.Length) Then
                XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1144195134)), availableCode.Length), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                GenerateNextNumber = Text4Edit.EditValue
                Exit Function
            End If
            Dim increasedCodeNo As Integer = AppHelper.ToInt32Safe(availableCode)
            increasedCodeNo = increasedCodeNo + 1
            ' The incremented run is padded back to its width and spliced between the unchanged
            ' head and tail. Continuing the example, ABC0041D becomes ABC0042D.
            Res = Res.Substring(0, currentIndex + 1) & _
                    increasedCodeNo.ToString.PadLeft(availableCode.Length, "0"c) & _
                    Res.Substring(Length + 1, Res.Length - Length - 1)
            GenerateNextNumber = Res
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            GenerateNextNumber = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Any earlier validation error is cleared, because it described the value that has just been
    ''' replaced.
    ''' </summary>
    Private Sub ApplyNextNumber(ByVal sender As Object, ByVal e As EventArgs)
        Text4Edit.EditValue = GenerateNextNumber()
        ValidationProvider.SetError(Text4Edit, String.Empty)
    End Sub

    ''' <summary>
    ''' Warns when the tax number is already used by other records, and offers a report listing
    ''' them.
    ''' </summary>
    Private Sub CheckExistingNumber()
        Try
            ' The check runs only for a non-empty number that UpdateStatusIcon accepted, which is
            ' signalled by its empty tooltip.
            If LogoPicture.ToolTip = String.Empty And TaxNumberText.Text.Length > 0 Then
                Dim recordcount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142995288) & TaxNumberText.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144101247))
                ' For a saved record, a second count adds the current id to the query. A result of
                ' 1 ends the check silently.
                If _isNewRecord = False Then
                    Dim FocusedCusRecordCount As Integer = DataAccess2.ExecuteScalarInt(CallerVerifier.GetString2(-1142995288) & TaxNumberText.Text.Replace("'", "''") & CallerVerifier.GetString2(-1142995298) & _currentId.ToString() & "")
                    If FocusedCusRecordCount = 1 Then
                        Exit Sub
                    End If
                End If
                If recordcount > 0 Then
                    ' The default button is the second one (No), so pressing Enter does not open
                    ' the report. Only Yes concatenates the matching records' column and passes
                    ' that list to the report viewer.
                    If XtraMessageBox.Show(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142995358)), recordcount, TaxNumberText.Text), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                        Dim NewCustomerNumber As String = DataAccess2.ConcatenateColumn(CallerVerifier.GetString2(-1142995007) & TaxNumberText.Text.Replace("'", "''") & CallerVerifier.GetString2(-1144101247), CallerVerifier.GetString2(-1144066343), False)
                        FormLauncher.OpenReportViewer(Me, String.Empty, CallerVerifier.GetString2(-1142995010), CallerVerifier.GetString2(-1142995053) & NewCustomerNumber & CallerVerifier.GetString2(-1144051193))
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Trimming comes first, so the icon and the duplicate query see the same text.
    ''' UpdateStatusIcon must run before CheckExistingNumber because the latter reads the tooltip it
    ''' sets.
    ''' </summary>
    Private Sub TrimAndCheckNumber(ByVal sender As Object, ByVal e As EventArgs)
        TaxNumberText.Text = TaxNumberText.Text.Trim
        UpdateStatusIcon()
        CheckExistingNumber()
    End Sub

    ''' <summary>
    ''' Shows one image for a valid tax number and another with a translated tooltip otherwise. The
    ''' tooltip doubles as the validity flag.
    ''' </summary>
    Private Sub UpdateStatusIcon()
        Try
            If AppHelper.IsValidTaxNumber(TaxNumberText.Text) Then
                LogoPicture.Image = ImageResources.GetBitmap1113()
                LogoPicture.ToolTip = String.Empty
            Else
                LogoPicture.Image = ImageResources.GetBitmap0142()
                LogoPicture.ToolTip = TranslationModule.Translate(CallerVerifier.GetString2(-1144334037))
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs a saved record (_currentId above 0). An owned form found by name is brought forward
    ''' instead of opening a second copy.
    ''' </summary>
    Private Sub OpenSelectedItem(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If _currentId > 0 Then
            Try
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142116826)) Then
                    Dim AddProjectForm As New RecordEditorForm24(_currentId, String.Empty)
                    AddOwnedForm(AddProjectForm)
                    AddProjectForm.Show()
                End If
            Catch
            Finally
                ' The wait form is closed in Finally, so it also disappears when opening the
                ' editor throws.
                SplashScreenManager.CloseForm(False)
            End Try
        Else
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144194930)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub MarkDirtyOnEdit(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub RefreshMainGrid(ByVal sender As Object, ByVal e As EventArgs)
        AddNewMainRow(Nothing, Nothing)
    End Sub

    Private Sub RunFindAction(ByVal sender As Object, ByVal e As EventArgs)
        SaveMainGridRow(Nothing, Nothing)
    End Sub

    Private Sub RunRefreshAction(ByVal sender As Object, ByVal e As EventArgs)
        DeleteMainGridRows(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the editor for the focused address row, reusing an already-open owned form. The id
    ''' column value is converted with -1 passed as the default.
    ''' </summary>
    Private Sub OpenRecordEditor(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144905934)) Then
                Dim lngCodeId As Integer = DataAccess2.ToIntOrDefault(AddressGridView.GetRowCellValue(AddressGridView.FocusedRowHandle, AddressGridView.Columns(CallerVerifier.GetString2(-1144181384))), -1)
                Dim editorForm As New GridEditorForm19(CallerVerifier.GetString2(-1142980635), CallerVerifier.GetString2(-1144101327), TranslationModule.Translate(CallerVerifier.GetString2(-1144905980)), CStr(lngCodeId), True, True, True, Nothing, CategoryLookUp)
                AddOwnedForm(editorForm)
                editorForm.Show()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only clicks on a row or cell with a column open the editor. Headers, group rows without a
    ''' column, and empty space are ignored.
    ''' </summary>
    Private Sub HandleGridClick(ByVal view As GridView, ByVal pt As System.Drawing.Point)
        Try
            Dim info As GridHitInfo = view.CalcHitInfo(pt)
            If (info.InRow OrElse
                info.InRowCell) Then
                If info.Column Is Nothing Then Exit Sub
                OpenRecordEditor(Nothing, Nothing)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub HandleGridMouseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddressGridView.MouseUp

        Dim view As GridView
        view = sender
        ' MousePosition is in screen coordinates. CalcHitInfo needs coordinates relative to the
        ' grid control, so the point is converted first.
        Dim pt As System.Drawing.Point = view.GridControl.PointToClient(Control.MousePosition)
        HandleGridClick(view, pt)
    End Sub

    Private Sub OpenRecordEditorFromMenu(ByVal sender As Object, ByVal e As System.EventArgs)
        OpenRecordEditor(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Pre-fills a new address row. The first row in an empty grid gets a translated default in one
    ''' column.
    ''' </summary>
    Private Sub InitializeNewRow(ByVal sender As Object, ByVal e As InitNewRowEventArgs) Handles AddressGridView.InitNewRow
        Try
            If AddressGridView.DataRowCount = 0 Then
                Dim column As GridColumn = AddressGridView.Columns(CallerVerifier.GetString2(-1144123753))
                AddressGridView.SetRowCellValue(e.RowHandle, column, TranslationModule.Translate(CallerVerifier.GetString2(-1142981220)))
            End If
            ' Every new row gets fixed values in two columns, plus the values of ComboBox6 and
            ' DeliveryLookUp when those lookups hold a valid selection.
            AddressGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144098548), CallerVerifier.GetString2(-1144099316))
            AddressGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144118496), CallerVerifier.GetString2(-1144101506))
            If GridHelper.ValidateLookUpEdit(ComboBox6, String.Empty, False, False) Then
                AddressGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144390225), ComboBox6.EditValue)
            End If
            If GridHelper.ValidateLookUpEdit(DeliveryLookUp, String.Empty, False, False) Then
                AddressGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144390300), DeliveryLookUp.EditValue)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Opens a lookup child form for the focused detail row's id, with -1 passed as the conversion
    ''' default. It hands over LookUpRepository, presumably so the lookup can be updated from the
    ''' child form.
    ''' </summary>
    Private Sub OpenLookupDialog(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim lngCodeId As Integer = DataAccess2.ToIntOrDefault(DetailGridView.GetRowCellValue(DetailGridView.FocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144484059))), -1)
            DataAccess2.OpenLookUpChildForm(Me, CallerVerifier.GetString2(-1143647656), CallerVerifier.GetString2(-1143647695), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144228702), Nothing, 350, 600, CStr(lngCodeId), LookUpRepository, 34)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MarkDirtyOnChange(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    Private Sub MarkDirtyOnLeave2(ByVal sender As Object, ByVal e As EventArgs)
        _isDirty = True
    End Sub

    ''' <summary>
    ''' Opens the related record grid only for a saved record, and activates an existing owned
    ''' instance when one is found by name.
    ''' </summary>
    Private Sub OpenNewRecordForm(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Try
            If _currentId > 0 Then
                SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144906805)) Then
                    Dim recordForm As New RecordGridForm13(_currentId, CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing)
                    AddOwnedForm(recordForm)
                    recordForm.Show()
                End If
            End If
        Catch ex As Exception
        Finally
            ' Closing the wait form runs in Finally, so it also runs when _currentId is not above
            ' 0 and no wait form was shown.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

End Class
