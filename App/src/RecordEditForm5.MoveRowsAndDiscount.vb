' Event handlers for the record edit form that act on the rows of MainGridView. They rewrite cell
' values so the grid recomputes them, select rows whose stored JSON settings lack a value, and
' move rows by exchanging key values between neighbouring rows. They also split and discount
' across rows with and without a link value, and open owned child forms for the selected record.
' Most child-form openers first call FormLauncher.ActivateOwnedForm so an already-open form is
' reused; otherwise they create the form, register it with AddOwnedForm, then show it. Shared form
' state includes _selectedId, which gates the record-specific openers, _query, which holds the
' latest query text, and DataAccess.ControlTypeName, which is reused as a slot for built query
' text.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Newtonsoft.Json.JsonConvert

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Functions"
    ''' <summary>
    ''' Writes each qualifying row's cell back to itself through SetRowCellValue, so whatever
    ''' value-changed handling the view has runs again for that row. A row qualifies when the
    ''' checked column is not empty and the row is not a group row. For example, a row holding 5
    ''' gets 5 written back; the value is unchanged but the change is signalled.
    ''' </summary>
    Private Sub RefreshRowValues()
        'Tìm lại tự động
        Try
            For rowIndex = 0 To MainGridView.DataRowCount - 1
                ' The plain And evaluates both operands, so IsGroupRow is called even when the
                ' value check already failed.
                If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144315611)))) And (Not MainGridView.IsGroupRow(rowIndex)) Then
                    MainGridView.SetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144212035)), MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144212035))))
                End If
            Next
            ' The confirmation appears only if the loop finishes. Any exception is reported in a
            ' timed alert.
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144010461)), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' PopulateViewColumns must run before Columns(0) is indexed, and captions are translated
    ''' before best-fitting so widths suit the translated text. The fixed width of 40 is set last so
    ''' BestFitColumns does not overwrite it.
    ''' </summary>
    Private Sub ConfigureLookupColumns(sender As Object, e As System.ComponentModel.CancelEventArgs)

        Try
            ProductSearchLookUp.Properties.PopulateViewColumns()
            ' If the view has no columns this throws, and the Catch below reports it with a
            ' prefixed alert.
            ProductSearchLookUp.Properties.View.Columns(0).Visible = False
            TranslationModule.TranslateGridColumns(ProductSearchLookUp.Properties.View)
            ProductSearchLookUp.Properties.BestFitMode = BestFitMode.BestFitResizePopup
            ProductSearchLookUp.Properties.View.BestFitColumns()
            ProductSearchLookUp.Properties.View.Columns(CallerVerifier.GetString2(-1142724502)).Width = 40
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143841505) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Now is read twice, so the date and time editors can differ by the instant between the two
    ''' reads.
    ''' </summary>
    Private Sub UpdateClock(sender As Object, e As EventArgs)

        StartDateEdit.DateTime = Now
        StartTimeEdit.Time = Now
    End Sub
    ''' <summary>
    ''' Builds a code list, runs a query for it into a DataTable, then selects every grid row with a
    ''' positive value whose matching JSON settings are absent or have an empty CPV. It reports how
    ''' many rows were selected.
    ''' </summary>
    Private Sub SelectMatchingRows(sender As Object, e As EventArgs)
        'Chọn tự động
        Try
            Dim codeList As String = BuildSelectedCodeList()
            ' An empty code list means there is nothing to query, so the user is told and no query
            ' runs.
            If codeList.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142725900)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The query text is kept in DataAccess.ControlTypeName and passed straight to
            ' FillDataTable on the next line.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142724533) + codeList + CallerVerifier.GetString2(-1144100262)
            Dim table As DataTable = DataAccess2.FillDataTable(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144355573))
            ' A Nothing table ends the handler with a message, before any grid selection changes.
            If table Is Nothing Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142724606), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' Setting a primary key on the table gives it a key for lookups, which FindRowValue
            ' can rely on for the per-row searches below.
            table.PrimaryKey = New DataColumn() {table.Columns(CallerVerifier.GetString2(-1144101327))}
            Dim s As String
            Dim TuDong As Integer = 0
            ' Clearing first means only the rows chosen by this pass end up selected.
            MainGridView.ClearSelection()
            Dim hasValue As Boolean
            For rowIndex = 0 To MainGridView.DataRowCount - 1
                If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144315611))) And (Not MainGridView.IsGroupRow(rowIndex)) Then
                    ' Rows whose value is zero or negative are skipped and never selected.
                    If MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144315611))) > 0 Then
                        ' Resetting per row stops one row's result from carrying over to the next.
                        hasValue = False
                        s = SqlClauseBuilder.FindRowValue(table, CallerVerifier.GetString2(-1144106641), CInt(MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144315611))))
                        ' An empty string means no stored settings were found, so hasValue stays
                        ' False and the row will be selected.
                        If s.Length > 0 Then
                            Dim defaults As InvoiceModels.InvoiceDefaults = DeserializeObject(Of InvoiceModels.InvoiceDefaults)(s)
                            ' A JSON text of null deserializes to Nothing; replacing it with a new
                            ' instance lets the CPV check run without a separate null test.
                            If defaults Is Nothing Then defaults = New InvoiceModels.InvoiceDefaults
                            If Not AppHelper.IsNullOrEmptyValue(defaults.CPV) Then hasValue = True
                        End If
                        ' Example: three rows, one with CPV set, one with no stored JSON and one
                        ' whose JSON has an empty CPV. The last two are selected and TuDong ends
                        ' at 2.
                        If hasValue = False Then
                            MainGridView.SelectRow(rowIndex)
                            TuDong += 1
                        End If
                    End If
                End If
            Next
            ' The count is formatted into the alert; when no row was selected, a different alert
            ' with a shorter timeout is shown instead.
            If TuDong > 0 Then
                GridHelper.ShowTimedAlert(String.Format(CallerVerifier.GetString2(-1142724159), TuDong), 10000)
            Else
                GridHelper.ShowErrorAlert(CallerVerifier.GetString2(-1142724228), 5000)
            End If

        Catch ex As Exception
            XtraMessageBox.Show(CallerVerifier.GetString2(-1143904218) + ex.Message.ToString, CallerVerifier.GetString2(-1144101147))
        End Try
    End Sub
    Private Sub OpenChildForm(sender As Object, e As EventArgs)
        'Lịch sử vật tư
        Try
            ' Reuses an open owned form when ActivateOwnedForm finds one, so a second copy is not
            ' created.
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144853006)) = True Then Exit Sub
            ' A missing or non-numeric EditValue becomes -1, which reaches the child form as the
            ' string "-1".
            Dim selectedValue As Integer = DataAccess2.ToIntOrDefault(LookupEditor01.EditValue, -1)

            ' The lookup editor itself is handed to the child form along with the key value.
            Dim frm As New RecordGridForm37(CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1142724303), CStr(selectedValue), CallerVerifier.GetString2(-1144004860), True, True, True, LookupEditor01, Nothing)
            ' As an owned form, it minimizes and closes together with this form.
            AddOwnedForm(frm)
            frm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub RefreshAll(sender As Object, e As EventArgs)
        Try
            ' Any exception from ApplyGridFilter is shown with a prefixed timed alert instead of
            ' propagating.
            ApplyGridFilter()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142723864) + ex.Message.ToString, 10000)
        End Try
    End Sub

#End Region

#Region "OStock_ProGate"

    Private Sub OpenDetailForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' A _selectedId of 0 means no record is selected, so a warning is shown and no form opens.
        If _selectedId = 0 Then
            XtraMessageBox.Show(CallerVerifier.GetString2(-1142723842), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144054776)) = True Then Exit Sub
        Dim dm As New RecordForm2(_selectedId)
        AddOwnedForm(dm)
        dm.Show()
    End Sub

    ''' <summary>
    ''' Uses the same guard and reuse pattern as OpenDetailForm, but with translated texts and a
    ''' SigningForm for the selected record.
    ''' </summary>
    Private Sub OpenSummaryForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)

        If _selectedId = 0 Then
            XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142626759)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144054665)) = True Then Exit Sub
        Dim dm As New SigningForm(_selectedId)
        AddOwnedForm(dm)
        dm.Show()
    End Sub
    ''' <summary>
    ''' Bar-item wrappers like this pass Nothing for sender and e, so the target handlers must not
    ''' depend on either argument.
    ''' </summary>
    Private Sub RunFirstAction(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OnShowReportClick(Nothing, Nothing)
    End Sub
    Private Sub RunSecondAction(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OnShowSummaryClick2(Nothing, Nothing)
    End Sub
    Private Sub RunThirdAction(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OnShowSummaryClick(Nothing, Nothing)
    End Sub
    Private Sub RunFourthAction(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The cast gives Nothing the static type EventArgs, which fixes which signature the call
        ' binds to.
        OnOpenRecordClick(Nothing, DirectCast(Nothing, EventArgs))
    End Sub
#End Region

#Region "OStock_PXNC"
    Private Sub RunLegacyAction(sender As Object, e As EventArgs)
        SubmitSelectedRows()
    End Sub
    ''' <summary>
    ''' Reapplies the default sort, then exchanges the values of one column between the focused row
    ''' and the row above it. The DataRows themselves are not moved; focus follows to the upper
    ''' handle.
    ''' </summary>
    Private Sub MoveRowUp(sender As Object, e As EventArgs)
        'Di chuyen len
        Try
            ApplyDefaultSort(Nothing, Nothing)
            Dim view As GridView = MainGridView
            view.GridControl.Focus()
            Dim rowHandle As Integer = view.FocusedRowHandle
            ' Handle 0 is already the top row, and negative handles do not denote a data row, so
            ' either case does nothing.
            If rowHandle <= 0 Then Exit Sub
            Dim drCurr As DataRow = view.GetDataRow(rowHandle)
            Dim drPrev As DataRow = view.GetDataRow(rowHandle - 1)
            ' The plain And evaluates CodeChars(0) even for a new record. The dependent-record
            ' check only applies to an existing record whose first code character matches.
            If _isNewRecord2 = False And CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                Dim ThuTu, ThuTu1 As Integer
                ThuTu = drCurr(CallerVerifier.GetString2(-1144315611))
                ThuTu1 = drPrev(CallerVerifier.GetString2(-1144315611))
                Dim HasThuTuHet As Boolean = False
                ' If either row has dependent records, HasThuTuHet becomes True and the move is
                ' refused. The ElseIf checks the second row only when the first has none.
                If ExportHelper.HasDependentRecords(ThuTu) = True Then
                    HasThuTuHet = True
                ElseIf ExportHelper.HasDependentRecords(ThuTu1) = True Then
                    HasThuTuHet = True
                End If
                If HasThuTuHet Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142723943)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End If
            End If
            Dim Id = drCurr(CallerVerifier.GetString2(-1144101327)), Id1 = drPrev(CallerVerifier.GetString2(-1144101327))
            ' ReplaceValue decides whether the exchange goes ahead; on False both rows keep their
            ' values and focus stays where it was.
            If ReplaceValue(Id, Id1) Then
                drCurr(CallerVerifier.GetString2(-1144101327)) = Id1
                drPrev(CallerVerifier.GetString2(-1144101327)) = Id
                view.FocusedRowHandle = rowHandle - 1
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub
    ''' <summary>
    ''' Mirrors MoveRowUp but exchanges with the row below. Here drPrev holds that lower row.
    ''' </summary>
    Private Sub MoveRowDown(sender As Object, e As EventArgs)
        'Di chuyen xuong
        Try
            ApplyDefaultSort(Nothing, Nothing)
            Dim view As GridView = MainGridView
            view.GridControl.Focus()
            Dim rowHandle As Integer = view.FocusedRowHandle
            ' Example with 5 data rows: handle 4 is the last row and exits, while handle 3
            ' exchanges with handle 4 and focus moves to 4.
            If rowHandle < 0 OrElse rowHandle >= (view.DataRowCount - 1) Then Exit Sub
            Dim drCurr As DataRow = view.GetDataRow(rowHandle)
            Dim drPrev As DataRow = view.GetDataRow(rowHandle + 1)
            If _isNewRecord2 = False And CStr(FormLauncher.CodeChars(0)) = CallerVerifier.GetString2(-1144101506) Then
                Dim ThuTu, ThuTu1 As Integer
                ThuTu = drCurr(CallerVerifier.GetString2(-1144315611))
                ThuTu1 = drPrev(CallerVerifier.GetString2(-1144315611))
                Dim HasThuTuHet As Boolean = False
                If ExportHelper.HasDependentRecords(ThuTu) = True Then
                    HasThuTuHet = True
                ElseIf ExportHelper.HasDependentRecords(ThuTu1) = True Then
                    HasThuTuHet = True
                End If
                If HasThuTuHet Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142723943)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                    Exit Sub
                End If
            End If
            Dim Id = drCurr(CallerVerifier.GetString2(-1144101327)), Id1 = drPrev(CallerVerifier.GetString2(-1144101327))
            If ReplaceValue(Id, Id1) Then
                drCurr(CallerVerifier.GetString2(-1144101327)) = Id1
                drPrev(CallerVerifier.GetString2(-1144101327)) = Id
                ' Focus follows the moved value down one handle.
                view.FocusedRowHandle = rowHandle + 1
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub MoveRowUpCommand(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        MoveRowUp(Nothing, Nothing)
    End Sub
    Private Sub MoveRowDownCommand(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        MoveRowDown(Nothing, Nothing)
    End Sub

    Private Sub OpenDocumentForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142626759)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144050026)) = True Then Exit Sub
            ' The record id is passed to MainForm as a string.
            Dim dm As New MainForm(CStr(_selectedId), True)
            AddOwnedForm(dm)
            dm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenEditForm(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            If _selectedId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The wait form is shown before the reuse check. The Finally closes it on every path,
            ' including the Exit Sub on the next line.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144207347)) = True Then Exit Sub
            ' The selected record id is passed together with the form's Text06 value and two fixed
            ' key arguments.
            Dim dm As New DocumentEditorForm(Nothing, String.Empty, 0, False, Nothing, Text06, CallerVerifier.GetString2(-1144207338), CallerVerifier.GetString2(-1144101327), _selectedId, String.Empty)

            AddOwnedForm(dm)
            dm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    Private Sub PrintRecord2(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        Try
            ' Uses the same no-selection guard and error message as OpenEditForm.
            If _selectedId = 0 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1144207250), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The query text embeds the selected id and is stored in DataAccess.ControlTypeName
            ' before being handed to the preview call.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144843425) + _selectedId.ToString + CallerVerifier.GetString2(-1144843014)
            FormLauncher.ShowChartPreview(Me, String.Empty, CallerVerifier.GetString2(-1144843258), DataAccess.ControlTypeName)

        Catch
        End Try
    End Sub

    Private Sub MarkDataDirty(sender As Object, e As EventArgs)
        ' Only sets the flag; nothing in this file clears it.
        _isDirty = True
    End Sub
#End Region
#Region "OStock_NX"

    ''' <summary>
    ''' Splits the selected rows by whether one column is DBNull. It opens the adjustment dialog
    ''' only when exactly one selected row has a value there and at least one has DBNull.
    ''' </summary>
    Private Sub OpenSplitDialog(sender As Object, e As EventArgs)
        Try
            If HasSelectedRows() = False Then Exit Sub
            Dim SelectedRows = MainGridView.GetSelectedRows()
            Dim lsSelectedRow_Confirmed As New List(Of Integer), lsSelectedRow_Unconfirm As New List(Of Integer)
            For Each SelectedRow In SelectedRows
                ' Example: selected handles 2, 5 and 7 with only 5 holding a value; the dialog
                ' receives [2, 7] and 5.
                If MainGridView.GetRowCellValue(SelectedRow, CallerVerifier.GetString2(-1144127086)) Is DBNull.Value Then
                    lsSelectedRow_Unconfirm.Add(SelectedRow)
                Else
                    lsSelectedRow_Confirmed.Add(SelectedRow)
                End If
            Next
            If lsSelectedRow_Confirmed.Count <> 1 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143076488), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            ElseIf lsSelectedRow_Unconfirm.Count < 1 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1143076189), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1143075844)) = True Then Exit Sub
            Dim dm As New StockAdjustmentForm(MainGridView, lsSelectedRow_Unconfirm, lsSelectedRow_Confirmed(0))
            AddOwnedForm(dm)
            dm.Show()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143075873) + ex.Message.ToString, 10000)
        End Try
    End Sub
    ''' <summary>
    ''' Sums the amount column over every row whose link column is DBNull, and looks up a rate and
    ''' fixed value for the single row that has a link. It then writes either the fixed value or the
    ''' computed discount into that row and recalculates the margin.
    ''' </summary>
    Private Sub CalculateDiscount(sender As Object, e As EventArgs)
        Dim reader As SqlDataReader
        Dim oleReader As OleDbDataReader
        Dim rowIndex As Integer
        Dim rate As Decimal
        Dim targetRow As Integer
        Dim fixedValue As Decimal
        Dim targetRows As List(Of Integer)
        Dim amount As Decimal
        Dim kind As Byte
        Dim sourceRows As List(Of Integer)
        Dim total As Decimal
        Dim textValue As String
        Try
            ' Fewer than two data rows cannot hold both a source row and a target row.
            If MainGridView.DataRowCount < 2 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142723652), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            sourceRows = New List(Of Integer)
            targetRows = New List(Of Integer)
            total = 0
            For rowIndex = 0 To MainGridView.DataRowCount - 1
                If MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144127086)) Is DBNull.Value Then
                    sourceRows.Add(rowIndex)
                    total += MainGridView.GetRowCellValue(rowIndex, CallerVerifier.GetString2(-1144011206))
                Else
                    targetRows.Add(rowIndex)
                End If
            Next
            ' Exactly one row may carry the link value; zero or several are rejected before any
            ' query runs.
            If targetRows.Count <> 1 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142723745), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If sourceRows.Count < 1 Then
                XtraMessageBox.Show(CallerVerifier.GetString2(-1142723446), CallerVerifier.GetString2(-1144101147), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            targetRow = targetRows(0)
            Dim targetId As Integer = MainGridView.GetRowCellValue(targetRows(0), CallerVerifier.GetString2(-1144127086))
            _query = CallerVerifier.GetString2(-1143545457) + targetId.ToString + CallerVerifier.GetString2(-1144100262)
            ' DataAccess.IsDirty chooses between the SqlClient reader and the OleDb reader. Both
            ' branches read the same four columns and apply the same fallback.
            If DataAccess.IsDirty Then
                reader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, _query, True)
                ' With no row returned, kind, rate and fixedValue stay 0, so a discount of 0 is
                ' written to the target row.
                If reader.HasRows Then
                    reader.Read()
                    kind = reader(CallerVerifier.GetString2(-1144879289))
                    textValue = CStr(reader(CallerVerifier.GetString2(-1144030224)))
                    rate = reader(CallerVerifier.GetString2(-1144010687))
                    fixedValue = reader(CallerVerifier.GetString2(-1144010669))
                    ' When both rate and fixed value are zero, the rate is fetched again by a
                    ' scalar query keyed on the target row's other column.
                    If rate = 0 And fixedValue = 0 Then
                        _query = CallerVerifier.GetString2(-1143545550) & MainGridView.GetRowCellValue(targetRow, CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                        rate = DataAccess2.ExecuteScalarDecimal(_query)
                    End If
                End If
                reader.Close()
                ' Setting the reader to Nothing after closing it lets the Catch block skip it.
                reader = Nothing
            Else
                oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, _query, True)
                If oleReader.HasRows Then
                    oleReader.Read()
                    kind = oleReader(CallerVerifier.GetString2(-1144879289))
                    textValue = CStr(oleReader(CallerVerifier.GetString2(-1144030224)))
                    rate = oleReader(CallerVerifier.GetString2(-1144010687))
                    fixedValue = oleReader(CallerVerifier.GetString2(-1144010669))
                    If rate = 0 And fixedValue = 0 Then
                        _query = CallerVerifier.GetString2(-1143545550) & MainGridView.GetRowCellValue(targetRow, CallerVerifier.GetString2(-1144315611)) & CallerVerifier.GetString2(-1144100262)
                        rate = DataAccess2.ExecuteScalarDecimal(_query)
                    End If
                End If
                oleReader.Close()
                oleReader = Nothing
            End If
            ' Example: a source total of 1,200 with a rate of 5 gives 60. Kind 1 or 5 turns that
            ' into -60.
            amount = total * rate / 100
            If kind = 1 Or kind = 5 Then amount = amount * -1
            ' Focus moves to the target row before its cell is written.
            MainGridView.FocusedRowHandle = targetRow
            ' A positive fixed value overrides the computed amount. With fixedValue 50, the cell
            ' gets 50 whatever the total is.
            If fixedValue > 0 Then
                MainGridView.SetRowCellValue(targetRow, CallerVerifier.GetString2(-1144010416), fixedValue)
            Else
                MainGridView.SetRowCellValue(targetRow, CallerVerifier.GetString2(-1144010416), amount)
            End If
            ' Runs after the write so the margin uses the new discount value.
            RecalculateMargin()
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144010461)), 5000)
        Catch ex As Exception
            ' Unassigned locals are Nothing here, so only a reader that was actually opened gets
            ' closed.
            If reader IsNot Nothing Then reader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143075873) + ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub OpenSplitDialogCommand(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenSplitDialog(Nothing, Nothing)
    End Sub
#End Region

#Region "Functions"

    ''' <summary>
    ''' Each qualifying row runs its own scalar query, so the cost grows with the row count. If an
    ''' error occurs, rows already updated keep their new values, an alert is shown, and the
    ''' confirmation is skipped.
    ''' </summary>
    Private Sub GenerateRowCodes()
        Try
            For rowIndex = 0 To MainGridView.DataRowCount - 1
                If Not AppHelper.IsNullOrEmptyValue(MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144315611)))) And (Not MainGridView.IsGroupRow(rowIndex)) Then
                    Dim rowId As Integer = MainGridView.GetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1144315611)))
                    ' The row's value is appended to the query text, and the scalar result is
                    ' written into a second column. A row holding 12, for example, runs the query
                    ' text ending in 12.
                    MainGridView.SetRowCellValue(rowIndex, MainGridView.Columns(CallerVerifier.GetString2(-1143016839)), DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1142723133) + rowId.ToString))
                End If
            Next
            GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1144010461)), 5000)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub GenerateRowCodesHandler(sender As Object, e As EventArgs)
        GenerateRowCodes()
    End Sub
#End Region
End Class
