' Event handlers for a detail grid on a batch-processing form. Deleting rows always asks for
' confirmation first, then GridHelper.CollectAndDeleteSelectedRows removes them and gathers their
' _keyFieldName values into _deletedKeys. Editing one cell fetches four related values from the
' database into the same row, through SqlClient or OleDb depending on DataAccess.IsDirty.
' ValidatingEditor and ValidateRow then lock those fetched cells and reject incomplete,
' inconsistent or duplicate rows. The remaining handlers set the shared _hasChanges flag, call
' UpdateSelectedKey after focus changes or deletions, and open related owned forms or previews.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class BatchProcessForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Column name passed with _deletedKeys to GridHelper.CollectAndDeleteSelectedRows in both
    ''' delete paths, naming which value of each removed row is collected.
    ''' </summary>
    Private _keyFieldName As String
    ''' <summary>
    ''' Repository item handed to FormLauncher.OpenLookUpPopup when the look-up dialog is opened.
    ''' </summary>
    Private _searchLookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

#Region "Method Calculte"

    ''' <summary>
    ''' The Delete key goes through HandleSaveClick, so it gets the same confirmation prompt and the
    ''' same UpdateSelectedKey refresh as the button; the Nothing arguments are never read there.
    ''' </summary>
    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs) Handles DetailGridView.KeyDown
        Try
            If (e.KeyCode = Keys.Delete) Then HandleSaveClick(Nothing, Nothing)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

    ''' <summary>
    ''' The default button is the second one (No), so pressing Enter on the prompt deletes nothing,
    ''' and only Yes removes the selected rows. Unlike HandleSaveClick, any error is swallowed
    ''' without a message and UpdateSelectedKey is not called afterwards.
    ''' </summary>
    Private Sub ConfirmAndSave(sender As Object, e As EventArgs)
        Try

            If (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then

                GridHelper.CollectAndDeleteSelectedRows(Me.DetailGridView, _deletedKeys, _keyFieldName)

            End If

        Catch

        End Try
    End Sub

    Private Sub SelectAllRows(sender As Object, e As EventArgs)
        DetailGridView.SelectAll()
    End Sub

    Private Sub ClearRowSelection(sender As Object, e As EventArgs)
        DetailGridView.ClearSelection()
    End Sub

    ''' <summary>
    ''' Dispatches on the column's Name, not its FieldName, so each case string must match the grid
    ''' column's Name property.
    ''' </summary>
    Private Sub HandleCellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles DetailGridView.CellValueChanged
        Try

            Select Case e.Column.Name

                Case CallerVerifier.GetString2(-1144848205)
                    ' Editing this column only refreshes the selected key through FinishEditing.
                    FinishEditing()

                Case CallerVerifier.GetString2(-1144848243)

                    ' The row's key value is spliced into the query text with each single quote
                    ' doubled, so a value such as O'Neil becomes O''Neil and stays inside one
                    ' quoted literal.
                    Dim vx As String = CallerVerifier.GetString2(-1144848225) & CStr(Me.DetailGridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) & "").Replace("'", "''") & CallerVerifier.GetString2(-1144100262)

                    ' DataAccess.IsDirty picks the provider: True runs the query through SqlClient
                    ' with DataAccess, False through OleDb with DataAccess2; both branches fill
                    ' the same four cells.
                    If (DataAccess.IsDirty) Then

                        Dim dr As SqlDataReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, vx, True)

                        ' Finally closes the reader even when SetRowCellValue throws; the
                        ' exception then reaches the outer Catch and is shown as an alert.
                        Try
                        If dr.HasRows Then
                            dr.Read()
                            ' Only the first returned row is used. One cell is filled from a
                            ' reader column of the same name and two from differently named reader
                            ' columns. Each SetRowCellValue raises CellValueChanged again, and the
                            ' Select Case acts on it only if that column's Name matches a case.
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144010669), dr(CallerVerifier.GetString2(-1144010669)))
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453), dr(CallerVerifier.GetString2(-1144223382)))
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835394), dr(CallerVerifier.GetString2(-1144102876)))
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144223682), dr(CallerVerifier.GetString2(-1144223682)))
                        End If

                        Finally
                        dr.Close()
                        End Try
                        dr = Nothing

                    Else

                        ' OleDb mirror of the SqlClient branch, using the same query text and the
                        ' same column mapping.
                        Dim odr As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, vx, True)

                        Try
                        If odr.HasRows Then
                            odr.Read()
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144010669), odr(CallerVerifier.GetString2(-1144010669)))
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453), odr(CallerVerifier.GetString2(-1144223382)))
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835394), odr(CallerVerifier.GetString2(-1144102876)))
                            Me.DetailGridView.SetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144223682), odr(CallerVerifier.GetString2(-1144223682)))
                        End If

                        Finally
                        odr.Close()
                        End Try
                        odr = Nothing

                    End If

                Case CallerVerifier.GetString2(-1144848322)

                    ' Only a warning: if the row's date cell is later than DateSelector's date, a
                    ' message is shown but the edited value is kept. A DBNull cell is skipped
                    ' before the late-bound comparison.
                    If (Me.DetailGridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453)) Is System.DBNull.Value = False) AndAlso (Me.DetailGridView.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144835453)) > Me.DateSelector.DateTime) Then
                        XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144848378)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If

            End Select

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString(), 10000)
        End Try
    End Sub

#End Region

#Region "Other Method"

    ''' <summary>
    ''' The Try block is empty, so this method only guarantees that UpdateSelectedKey runs.
    ''' </summary>
    Private Sub FinishEditing()
        Try

        Catch
        Finally
            UpdateSelectedKey()
        End Try
    End Sub

    Private Sub HandleInvalidRowException(sender As Object, e As DevExpress.XtraGrid.Views.Base.InvalidRowExceptionEventArgs) Handles DetailGridView.InvalidRowException
        Try
            ' NoAction stops the grid from showing its own message box when ValidateRow rejects a
            ' row, so the column errors set there are the only feedback the user sees.
            DirectCast(e, DevExpress.XtraEditors.Controls.ExceptionEventArgs).ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Scans every data row for the largest non-empty value in the sequence column and returns one
    ''' more. Values 3, empty, 7 give 8, an empty grid gives 1, and any failure, such as a
    ''' non-numeric cell in the late-bound comparison, returns 0.
    ''' </summary>
    Private Function GetNextSequenceNumber() As Integer
        Try

            Dim vx As Integer = 0
            For i As Integer = 0 To (DetailGridView.DataRowCount - 1)
                If (AppHelper.IsNullOrEmptyValue(DetailGridView.GetRowCellValue(i, DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)))) = False) Then
                    If (DetailGridView.GetRowCellValue(i, DetailGridView.Columns(CallerVerifier.GetString2(-1144101327))) > vx) Then vx = DetailGridView.GetRowCellValue(i, DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)))
                End If
            Next

            Return vx + 1

        Catch
            Return 0
        End Try
    End Function

    Private Sub HandleInitNewRow(sender As Object, e As DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs) Handles DetailGridView.InitNewRow
        Try

            ' New rows are numbered only when _autoNumberNewRows is True, while the second column
            ' is always reset to 0.0; both values go to the focused row, which is the new row
            ' while InitNewRow runs.
            If (_autoNumberNewRows = True) Then DetailGridView.SetRowCellValue(DetailGridView.FocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144101327)), GetNextSequenceNumber())

            DetailGridView.SetRowCellValue(DetailGridView.FocusedRowHandle, DetailGridView.Columns(CallerVerifier.GetString2(-1144123361)), 0.0)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Marks the form as changed, then checks that the chosen date lies between two bounds read
    ''' through DataAccess2.ExecuteScalarObject. A date outside that range only shows a warning, and
    ''' an unset date (Date.MinValue) skips the check. Query or comparison errors are silently
    ''' ignored.
    ''' </summary>
    Private Sub ValidateDateRange(sender As Object, e As EventArgs)
        _hasChanges = True

        Try
            If (DateSelector.DateTime <> Date.MinValue) Then
                If Not ((DateSelector.DateTime) >= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153147)) And (DateSelector.EditValue) <= DataAccess2.ExecuteScalarObject(CallerVerifier.GetString2(-1144153203))) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144848049)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' OnDateChanged, OnTextChanged, OnValueChanged and OnGridModified all just set _hasChanges, so
    ''' any attached control marks the form as modified.
    ''' </summary>
    Private Sub OnDateChanged(sender As Object, e As EventArgs)
        _hasChanges = True
    End Sub

    Private Sub OnTextChanged(sender As Object, e As EventArgs)
        _hasChanges = True
    End Sub

    Private Sub OnValueChanged(sender As Object, e As EventArgs)
        _hasChanges = True
    End Sub

    ''' <summary>
    ''' Keeps the selected key in step with the focused row.
    ''' </summary>
    Private Sub HandleFocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles DetailGridView.FocusedRowChanged
        UpdateSelectedKey()
    End Sub

    Private Sub EnsureDefaultText(sender As Object, e As EventArgs) Handles ValueTextBox.Leave
        ' Leaving the box empty or all whitespace puts back a fixed default text rather than
        ' leaving it blank.
        If (ValueTextBox.Text.Trim.Length = 0) Then ValueTextBox.Text = CallerVerifier.GetString2(-1144099316)
    End Sub

    Private Sub OpenSelectedItem(sender As Object, e As EventArgs)
        ' The preview opens only when ItemSearchLookUp passes GridHelper validation; its EditValue
        ' is concatenated into the query text as is.
        If (GridHelper.ValidateSearchLookUpEdit(ItemSearchLookUp, String.Empty, False, False)) Then FormLauncher.ShowReportPreview2(Me, CallerVerifier.GetString2(-1144847867) & ItemSearchLookUp.EditValue.ToString & CallerVerifier.GetString2(-1144100262), CallerVerifier.GetString2(-1144847381), String.Empty)
    End Sub

    Private Sub PrintRecord2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Runs only for a saved record (_recordId above 0); otherwise the click does nothing.
        If (_recordId > 0) Then
            FormLauncher.ShowEditDialog(Me, 7, _recordId, String.Empty, 0)
        End If
    End Sub

    ''' <summary>
    ''' Confirmed deletion of the selected rows. Errors are shown with a prefix, and Finally
    ''' refreshes the selected key whatever the answer was and even if the deletion failed.
    ''' </summary>
    Private Sub HandleSaveClick(sender As Object, e As EventArgs)
        Try

            If (XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144197535)), TranslationModule.Translate(CallerVerifier.GetString2(-1144075163)), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then

                GridHelper.CollectAndDeleteSelectedRows(Me.DetailGridView, _deletedKeys, _keyFieldName)

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144847412) & ex.Message.ToString(), 10000)
        Finally
            UpdateSelectedKey()
        End Try
    End Sub

    Private Sub OpenLookUpDialog(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        FormLauncher.OpenLookUpPopup(Me, _searchLookUpRepository, Nothing)
    End Sub

    Private Sub HandleOpenLookUpClick(sender As Object, e As EventArgs)
        ' Button entry point that reuses the bar-item handler, which ignores its arguments.
        OpenLookUpDialog(Nothing, Nothing)
    End Sub

    Private Sub OpenRecordDialog(sender As Object, e As EventArgs)
        Try
            ' Opens the popup only when the focused row has a key value; a value that CInt cannot
            ' convert is swallowed by the empty Catch.
            If (Me.DetailGridView.GetRowCellValue(Me.DetailGridView.FocusedRowHandle, Me.DetailGridView.Columns(CallerVerifier.GetString2(-1144454629))) Is System.DBNull.Value = False) Then
                FormLauncher.OpenGridPopup(Me, CInt(Me.DetailGridView.GetRowCellValue(Me.DetailGridView.FocusedRowHandle, Me.DetailGridView.Columns(CallerVerifier.GetString2(-1144454629)))), Nothing, String.Empty, Nothing, False, Nothing, Nothing, Nothing, Nothing)
            End If
        Catch
        End Try
    End Sub

#End Region

#Region " 20220831Method Focus Material combo to delete "

    Private Sub ConfigureLookUpEditor(sender As Object, e As EventArgs) Handles DetailGridView.ShownEditor
        Try

            Dim ax As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            ' When the key column opens a SearchLookUpEdit, its view columns are generated, the
            ' first one is hidden, and the popup is widened to fit the best-fit columns.
            If (ax.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144454629)) AndAlso (TypeOf (ax.ActiveEditor) Is DevExpress.XtraEditors.SearchLookUpEdit) Then
                Dim sl As DevExpress.XtraEditors.SearchLookUpEdit = CType(ax.ActiveEditor, DevExpress.XtraEditors.SearchLookUpEdit)
                sl.Properties.PopulateViewColumns()
                CType(sl.Properties.View, DevExpress.XtraGrid.Views.Base.ColumnView).Columns(0).Visible = False
                sl.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
                sl.Properties.View.BestFitColumns()
            End If

            Try
                ' A column whose Tag holds an Integer limits the length of its text editor: a Tag
                ' of 20 lets at most 20 characters be typed. Errors here are reported, while
                ' errors in the look-up setup above are swallowed by the outer Catch.
                If (TypeOf (Me.DetailGridView.FocusedColumn.Tag) Is Integer) Then
                    If (TypeOf (Me.DetailGridView.ActiveEditor) Is DevExpress.XtraEditors.TextEdit) Then
                        Dim rp As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit = CType(Me.DetailGridView.ActiveEditor, DevExpress.XtraEditors.TextEdit).Properties
                        rp.MaxLength = Math.Round(Me.DetailGridView.FocusedColumn.Tag)
                    End If
                End If
            Catch ex As Exception
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1144208062) & ex.Message.ToString(), 10000)
            End Try

        Catch
        End Try
    End Sub

    Private Sub HandleNoOp(sender As Object, e As EventArgs)
        Try

        Catch
        End Try
    End Sub

#End Region

#Region " Open Form "

    Private Sub OpenSearchForm(sender As Object, e As EventArgs)
        Try
            ' The wait form is closed in Finally, so it disappears even if the form cannot be
            ' created.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' A new InvoiceEditForm is created and owned only when ActivateOwnedForm returns False
            ' for the given name.
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144859187)) = False) Then
                Dim invoiceFrm As New InvoiceEditForm(CallerVerifier.GetString2(-1144340747), CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, True)
                AddOwnedForm(invoiceFrm)
                invoiceFrm.Show()
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#End Region

#Region "20220914 Search Lot exist "

    ''' <summary>
    ''' Counts the other rows whose key cell equals value, skipping the row at skipRowHandle and
    ''' rows whose key is DBNull. With keys 5, 5, 9, checking value 5 with skipRowHandle 0 returns
    ''' 1. Any error returns 0, which callers treat as no duplicate.
    ''' </summary>
    Private Function CountDuplicateValues(value As Integer, skipRowHandle As Integer) As Integer
        Try

            Dim count As Integer = 0

            For i As Integer = 0 To (Me.DetailGridView.DataRowCount - 1)

                If (i = skipRowHandle) Then Continue For

                If (Me.DetailGridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144454629)) Is System.DBNull.Value = False) Then
                    If (Me.DetailGridView.GetRowCellValue(i, CallerVerifier.GetString2(-1144454629)) = value) Then count += 1
                End If

            Next

            Return count

        Catch
            Return 0
        End Try
    End Function

#End Region

#Region "20220916BEF201 New Input Validating "

    Private Sub ValidateEditorValue(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles DetailGridView.ValidatingEditor
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            ' Once the row has a key value, edits to the four cells that HandleCellValueChanged
            ' fills from the database are refused, each with its own translated message. Rows
            ' without a key can still edit them.
            If (Not gv.GetRowCellValue(gv.FocusedRowHandle, CallerVerifier.GetString2(-1144454629)) Is System.DBNull.Value) Then

                If (gv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144010669)) Then
                    e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1144847400))
                    e.Valid = False

                ElseIf (gv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144835394)) Then
                    e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1144847593))
                    e.Valid = False

                ElseIf (gv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144835453)) Then
                    e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1144847312))
                    e.Valid = False

                ElseIf (gv.FocusedColumn.FieldName = CallerVerifier.GetString2(-1144223682)) Then
                    e.ErrorText = TranslationModule.Translate(CallerVerifier.GetString2(-1144847013))
                    e.Valid = False
                End If

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Row-level checks. Each failed check sets e.Valid to False and attaches a column error, and
    ''' the checks keep running so that several errors can be marked at once.
    ''' </summary>
    Private Sub ValidateRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles DetailGridView.ValidateRow
        Try
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)

            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144824569), e, True)
            GridHelper.ValidateColumnNotEmpty(gv, CallerVerifier.GetString2(-1144010669), e, True)

            Dim dw As DevExpress.XtraGrid.Columns.GridColumn = gv.Columns(CallerVerifier.GetString2(-1144010669))

            ' If the amount column is missing from the view, the remaining checks are skipped and
            ' the row is accepted.
            If (dw Is Nothing) Then Exit Sub

            ' A DBNull amount cannot be converted to Decimal; the resulting exception is handled
            ' by the Catch below, which also rejects the row.
            Dim mcus As Decimal = CType(gv.GetRowCellValue(e.RowHandle, dw), Decimal)

            If (mcus = 0) Then
                e.Valid = False
                gv.SetColumnError(dw, TranslationModule.Translate(CallerVerifier.GetString2(-1144224798)))
            End If

            ' mcus_items stays 0 when the first required column is DBNull; otherwise it holds the
            ' integer returned for that value. DataAccess.ControlTypeName is used here, and in
            ' ShowReport, to hold the query text.
            Dim mcus_items As Integer
            If (Not gv.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144824569)) Is System.DBNull.Value) Then
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144846700) & CStr(gv.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144824569)) & "").Replace("'", "''") & CallerVerifier.GetString2(-1144100262)
                mcus_items = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
            End If

            ' The key must be present exactly when the queried count is non-zero: a missing key
            ' with a non-zero count and a present key with a zero count each get their own error
            ' on the first required column.
            If (gv.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) Is System.DBNull.Value = True) And (mcus_items <> 0) Then
                e.Valid = False
                gv.SetColumnError(gv.Columns(CallerVerifier.GetString2(-1144824569)), TranslationModule.Translate(CallerVerifier.GetString2(-1144846809)))

            ElseIf (gv.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) Is System.DBNull.Value = False) And (mcus_items = 0) Then
                e.Valid = False
                gv.SetColumnError(gv.Columns(CallerVerifier.GetString2(-1144824569)), TranslationModule.Translate(CallerVerifier.GetString2(-1144846442)))

            End If

            If (Not gv.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629)) Is System.DBNull.Value) Then
                ' Rejects a key that already appears on another row, using CountDuplicateValues
                ' with the current row excluded.
                If (CountDuplicateValues(CInt(gv.GetRowCellValue(e.RowHandle, CallerVerifier.GetString2(-1144454629))), e.RowHandle) > 0) Then
                    e.Valid = False
                    gv.SetColumnError(gv.Columns(CallerVerifier.GetString2(-1144454629)), TranslationModule.Translate(CallerVerifier.GetString2(-1144846174)))
                End If
            End If

        Catch ex As Exception
            ' Any unexpected failure, including the Decimal conversion above, rejects the row and
            ' shows the exception text.
            e.Valid = False
            e.ErrorText = ex.Message
        Finally
        End Try
    End Sub

#End Region

#Region " แสดงประวัติการ Update Status "

    Private Sub OpenDetailForm(sender As Object, e As EventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' Requires a valid CategoryLookUp selection, whose value is passed to the new
            ' RecordEditForm as an integer.
            If (GridHelper.ValidateLookUpEdit(CategoryLookUp, String.Empty, False, False) = True) Then
                If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144845877)) = False) Then
                    Dim recordFrm As New RecordEditForm(False, 0, CallerVerifier.GetString2(-1144101327), CInt(CategoryLookUp.EditValue), Nothing, Nothing, String.Empty)
                    AddOwnedForm(recordFrm)
                    recordFrm.Show()
                End If
            End If
        Catch
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#End Region

#Region " Print Report "

    Private Sub ShowReport(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If (_recordId > 0) Then
                ' _recordId is inserted five times into the query text held in
                ' DataAccess.ControlTypeName, and that text is then handed to the chart preview.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144845912) & _recordId & CallerVerifier.GetString2(-1144833970) & _recordId & CallerVerifier.GetString2(-1144834002) & _recordId & CallerVerifier.GetString2(-1144834033) & _recordId & CallerVerifier.GetString2(-1144833556) & _recordId & CallerVerifier.GetString2(-1144051193)
                FormLauncher.OpenChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144845957), DataAccess.ControlTypeName)
            End If
        Catch

        End Try
    End Sub

#End Region

#Region " Material Factory "

    Private Sub OnGridModified(sender As Object, e As EventArgs)
        _hasChanges = True
    End Sub

#End Region

#Region " Open Form "

    Private Sub OpenEditForm(sender As Object, e As EventArgs)
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If (FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144213632)) = False) Then
                ' Same open-or-activate pattern as OpenSearchForm, but the CategoryLookUp control
                ' itself is passed to the new form.
                Dim gridFrm As New RecordGridForm17(CallerVerifier.GetString2(-1144101327), String.Empty, CallerVerifier.GetString2(-1144004860), True, True, True, CategoryLookUp, Nothing)
                AddOwnedForm(gridFrm)
                gridFrm.Show()
            End If
        Catch

        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

#End Region

#Region " Barcode Serch / Focus "

    Private Sub OpenInfoForm(sender As Object, e As EventArgs)
        Try
            ' Opens a modeless, owned text form showing the text returned by GetNotesMemo under a
            ' translated title; errors are ignored.
            Dim entryFrm As New TextEntryForm(TranslationModule.Translate(CallerVerifier.GetString2(-1144293231)), GetNotesMemo(), 1, String.Empty, Nothing, Nothing)
            Me.AddOwnedForm(entryFrm)
            entryFrm.Show()
        Catch
        End Try
    End Sub

#End Region


End Class
