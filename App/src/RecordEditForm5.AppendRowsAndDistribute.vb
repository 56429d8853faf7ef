' Adds detail lines to the ViewChiTiet grid, either one at a time or from an imported DataTable,
' and rewrites column values across existing rows. Those bulk edits cover a price fetched per
' item, a default amount, a value typed for the selected rows, and a group total spread over its
' leaf rows by each line's share. Every row-adding path follows the same sequence: commit any open
' editor, call AddNewRow, focus each column and set its cell, commit again, then select that row
' and focus MainGrid. The bulk edits skip group rows, and the small handlers only forward menu,
' button and tool clicks to these routines. Errors are shown as message boxes or timed alerts and
' never rethrown, and three catch blocks are empty.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraPrinting.Native
Imports System.Data.SqlClient

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' A value of -1 for i_Sl or i_Tien means the cell is left untouched. So AppendRow(42) sets
    ''' only id_vt, while AppendRow(42, 3D) also sets SL; a real -1 can never be written through
    ''' this method. The opening CloseEditor/UpdateCurrentRow commits any pending edit on the
    ''' previously focused row before AddNewRow moves focus away from it.
    ''' </summary>
    Public Sub AppendRow(ByVal i_idvt As Int32, Optional ByVal i_Sl As Decimal = -1D, Optional ByVal i_Tien As Decimal = -1D)
        Try
            ViewChiTiet.CloseEditor()
            ViewChiTiet.UpdateCurrentRow()
            ViewChiTiet.AddNewRow()
            ' AddNewRow focuses the new row, so FocusedRowHandle is the handle of the row being
            ' filled in the steps below.
            ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("id_vt")
            ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("id_vt"), i_idvt)
            If i_Sl <> -1 Then
                ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("SL")
                ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("SL"), i_Sl)
            End If
            If i_Tien <> -1 Then
                ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("Tien")
                ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("Tien"), i_Tien)
            End If

            ' The second commit posts the finished new row. Selection is then cleared so that only
            ' this row is selected.
            ViewChiTiet.CloseEditor()
            ViewChiTiet.UpdateCurrentRow()
            ViewChiTiet.ClearSelection()
            ViewChiTiet.SelectRow(ViewChiTiet.FocusedRowHandle)
            MainGrid.Select()
        Catch ex As Exception
            ' The error is only displayed, so callers get no signal that the row was not fully
            ' added.
            DevExpress.XtraEditors.XtraMessageBox.Show("Hàng hóa: " & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each row must supply idweb, sl and thanh_tien plus one more column. A missing column or a
    ''' bad value throws inside the per-row Try, so that row's error is shown and the loop moves on
    ''' to the next row.
    ''' </summary>
    Public Sub ImportTable(ByVal dataTable As DataTable)
        Try
            If dataTable.Rows.Count = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa thêm hàng hóa vào phiếu xuất!"),
                                                           TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK,
                                                           MessageBoxIcon.Error)
                Return
            End If

            ' BeginUpdate suspends grid repainting for the whole loop; the matching EndUpdate
            ' follows the loop.
            ViewChiTiet.BeginUpdate()
            For Each row As DataRow In dataTable.Rows
                Try
                    ViewChiTiet.CloseEditor()
                    ViewChiTiet.UpdateCurrentRow()
                    ViewChiTiet.AddNewRow()
                    ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("id_vt")
                    ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("id_vt"),
                                                row("idweb"))

                    ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("SL")
                    ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("SL"),
                                                row("sl"))

                    ViewChiTiet.FocusedColumn = ViewChiTiet.Columns(CallerVerifier.GetString2(-1143016827))
                    ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns(CallerVerifier.GetString2(-1143016827)),
                                                row("thanh_tien"))

                    ViewChiTiet.FocusedColumn = ViewChiTiet.Columns(CallerVerifier.GetString2(-1144397672))
                    ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns(CallerVerifier.GetString2(-1144397672)),
                                                row(CallerVerifier.GetString2(-1144310804)))

                    ViewChiTiet.ClearSelection()
                    ViewChiTiet.SelectRow(ViewChiTiet.FocusedRowHandle)
                    MainGrid.Select()
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show("Hàng hóa: " & ex.Message.ToString,
                                                               TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK,
                                                               MessageBoxIcon.Error)
                End Try
            Next
            ViewChiTiet.EndUpdate()
            ' _isDirty and CalculateTotals run once after all rows, even when some rows failed and
            ' showed an error.
            _isDirty = True
            CalculateTotals()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Lỗi: " & ex.Message.ToString, TranslationModule.Translate("Thông báo"),
                                                       MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' Finally runs on every exit, including the early Return for an empty table, so
            ' SelectRowDetails always follows the focused row.
            SelectRowDetails(ViewChiTiet.FocusedRowHandle)
        End Try
    End Sub

    ''' <summary>
    ''' Each call creates a new SelectionForm5 rather than reusing one. As an owned form it stays in
    ''' front of this form and closes with it, and Show returns at once because the window is
    ''' modeless.
    ''' </summary>
    Private Sub OpenWindow()
        Dim loadData As New SelectionForm5(String.Empty, 1024, 728, String.Empty, String.Empty, True, True, True,
                                            True, True,
                                            True, True, True, True)
        Me.AddOwnedForm(loadData)
        loadData.Show()
    End Sub

    Private Sub ShowStatusPopup()
        Try
            ' When element 1 of FormLauncher.CodeChars matches the tested string, only a message
            ' is shown and no window opens.
            If CStr(FormLauncher.CodeChars(1)) = CallerVerifier.GetString2(-1144099316) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Chưa có lệnh xuất kho cho phiếu xuất này!"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' A new window is built only when ActivateOwnedForm returns False.
                ' DataAccess.ControlTypeName must be assigned first, because the SelectionForm
                ' constructor receives it as an argument.
                If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144873847)) Then
                    DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143060369) &
                           DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143060007), CallerVerifier.GetString2(-1144100244)) &
                           CallerVerifier.GetString2(-1143060037) &
                           DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143060706), CallerVerifier.GetString2(-1144100244)) &
                           CallerVerifier.GetString2(-1143060066)
                    Dim frm As New SelectionForm(TranslationModule.Translate(CallerVerifier.GetString2(-1144873786)), DataAccess.ControlTypeName, TranslationModule.Translate(CallerVerifier.GetString2(-1144873786)), 2)
                    Me.AddOwnedForm(frm)
                    frm.Show()
                End If
            End If
        Catch ex As Exception
            ' Failures appear as a timed alert lasting 10000 ms.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike AppendRow, SL and Tien are written unconditionally, so their -1 defaults land in the
    ''' cells, and gia defaults to 0. Only Ghi_Chu depends on its argument and is skipped for an
    ''' empty note.
    ''' </summary>
    Public Sub AppendDetailedRow(ByVal i_idvt As Int32, Optional ByVal i_Sl As Decimal = -1D, Optional ByVal i_Tien As Decimal = -1D, Optional i_Gia As Decimal = 0D, Optional i_Note As String = "")
        Try
            ViewChiTiet.CloseEditor()
            ViewChiTiet.UpdateCurrentRow()
            ViewChiTiet.AddNewRow()
            ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("id_vt")
            ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("id_vt"), i_idvt)
            ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("SL")
            ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("SL"), i_Sl)
            ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("Tien")
            ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("Tien"), i_Tien)
            ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("gia")
            ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("gia"), i_Gia)

            If i_Note <> String.Empty Then
                ViewChiTiet.FocusedColumn = ViewChiTiet.Columns("Ghi_Chu")
                ViewChiTiet.SetRowCellValue(ViewChiTiet.FocusedRowHandle, ViewChiTiet.Columns("Ghi_Chu"), i_Note)
            End If
            ViewChiTiet.CloseEditor()
            ViewChiTiet.UpdateCurrentRow()
            ViewChiTiet.ClearSelection()
            ViewChiTiet.SelectRow(ViewChiTiet.FocusedRowHandle)
            MainGrid.Select()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Hàng hóa: " & ex.Message.ToString, TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub OnOpenWindowMenuClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenWindow()
    End Sub

    Private Sub OnOpenWindowButtonClick(sender As Object, e As EventArgs)
        OpenWindow()
    End Sub

    Private Sub OnOpenWindowToolClick(sender As Object, e As EventArgs)
        OpenWindow()
    End Sub

    Private Sub OnAppendRowClick(sender As Object, e As EventArgs)
        ConfigureLookupEditor(True)
    End Sub

    Private Sub OnCloseMenuClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenRecordDetail()
    End Sub

    Private Sub ApplyCategoryToRows()
        Try
            ' A value must be chosen in ProductSearchLookUp first, because it keys the lookup
            ' below.
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Chọn kho xuất hàng"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Dim i As Integer

                ' Single quotes in the lookup value are doubled before it is appended to the query
                ' text. The query returns a byte for CategoryCode; codes 1 to 3 set CategoryName,
                ' and any other code leaves the previous CategoryName in place.
                CategoryCode = DataAccess2.ExecuteScalarByte(CallerVerifier.GetString2(-1142776742) & ProductSearchLookUp.EditValue.ToString().Replace("'", "''"))

                If CategoryCode = 1 Then
                    CategoryName = CallerVerifier.GetString2(-1144125052)
                ElseIf CategoryCode = 2 Then
                    CategoryName = CallerVerifier.GetString2(-1144293521)
                ElseIf CategoryCode = 3 Then
                    CategoryName = CallerVerifier.GetString2(-1144293512)
                End If

                ' Data row handles run from 0 to DataRowCount-1. Rows with no id_vt are skipped,
                ' and each remaining row gets the value returned by QuerySourcePrice for its
                ' id_vt.
                For i = 0 To ViewChiTiet.DataRowCount - 1
                    If Not AppHelper.IsNullOrEmptyValue(ViewChiTiet.GetRowCellValue(i, ViewChiTiet.Columns("id_vt"))) And Not ViewChiTiet.IsGroupRow(i) Then
                        Dim _id_vt As Int32 = CInt(ViewChiTiet.GetRowCellValue(i, ViewChiTiet.Columns("id_vt")))

                        ' Any exception ends the method with a message; rows already written keep
                        ' their new values.
                        ViewChiTiet.SetRowCellValue(i, ViewChiTiet.Columns(CallerVerifier.GetString2(-1144125052)), QuerySourcePrice(CInt(_id_vt.ToString)))

                    End If
                Next i
                ' The confirmation appears only if the loop finished without an exception.
                GridHelper.ShowErrorAlert(TranslationModule.Translate("Dữ liệu đã được cập nhật!"), 5000)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    Private Sub OnApplyCategoryMenuClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        ApplyCategoryToRows()
    End Sub

    Private Sub OnApplyCategoryButtonClick(sender As Object, e As EventArgs)
        ApplyCategoryToRows()
    End Sub

    Private Sub OnApplyCategoryToolClick(sender As Object, e As EventArgs)
        ApplyCategoryToRows()
    End Sub

    Private Sub OnAppendRowShortcutClick(sender As Object, e As EventArgs)
        ConfigureLookupEditor(True)
    End Sub

    ''' <summary>
    ''' Works only when the focused row is a group row. It sums the rounded line amounts of the
    ''' group's leaf rows, optionally divides that sum by a stored divisor, and asks the user for a
    ''' new total. Each line's price is then rescaled so that its amount keeps the same share of the
    ''' total.
    ''' </summary>
    Private Sub DistributeAmountAcrossRows(sender As Object, e As EventArgs)
        Try
            Dim rowHandles As New List(Of Integer)
            If ViewChiTiet.IsGroupRow(ViewChiTiet.FocusedRowHandle) Then
                GridHelper.CollectLeafRowHandles(ViewChiTiet, ViewChiTiet.FocusedRowHandle, rowHandles, True)
                ' Clearing the selection leaves the group's rows unselected while prices change.
                ViewChiTiet.ClearSelection()
                Dim i, j As Integer
                Dim quantity, total As Decimal
                Dim price, divisor, newTotal As Decimal
                Dim input As String
                Dim lineAmount, newPrice As Decimal

                For i = 0 To rowHandles.Count - 1
                    ' CurrentRowHandle is overwritten on each pass, so after the loop it holds the
                    ' last leaf row's value, and that value picks the divisor.
                    CurrentRowHandle = CInt(ViewChiTiet.GetRowCellValue(rowHandles(i), ViewChiTiet.Columns(CallerVerifier.GetString2(-1144506837))))
                    quantity = CDec(ViewChiTiet.GetRowCellValue(rowHandles(i), ViewChiTiet.Columns("SL")))
                    price = CDec(ViewChiTiet.GetRowCellValue(rowHandles(i), ViewChiTiet.Columns(CallerVerifier.GetString2(-1144212035))))
                    ' Each line is rounded before it is added, so the total equals the sum of the
                    ' per-line rounded amounts.
                    total = total + Math.Round(quantity * price, CInt(FormLauncher.RoundingDigits), MidpointRounding.AwayFromZero)
                Next i

                divisor = GetStoredValue(CurrentRowHandle)
                ' When the divisor is zero, an alert is shown and the undivided total is offered
                ' as the default below.
                If divisor <> 0 Then
                    total = Math.Round(total / divisor, CInt(FormLauncher.RoundingDigits), MidpointRounding.AwayFromZero)
                Else
                    GridHelper.ShowErrorAlert(TranslationModule.Translate(CallerVerifier.GetString2(-1142776821)), 5000)
                End If

                ' The prompt shows the current total and offers it as the default; the reply is
                ' parsed and rounded to 3 places.
                input = InputBox(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142776384)), total), CallerVerifier.GetString2(-1142776489), total.ToString(), 300, 300)
                newTotal = AppHelper.ParseRoundedDecimal(input, 3)

                For j = 0 To rowHandles.Count - 1
                    quantity = CDec(ViewChiTiet.GetRowCellValue(rowHandles(j), ViewChiTiet.Columns("SL")))
                    ' Zero-quantity rows are skipped, since the division by quantity would fail
                    ' and they add nothing to total. Example with rows 2×10 and 1×30: total is 50
                    ' with divisor 1, and entering 100 gives 100*20/50/2 = 20 and 100*30/50/1 =
                    ' 60, so the lines become 40+60 = 100. With divisor 2 the prompt shows 25, and
                    ' entering 50 gives the same doubling.
                    If quantity <> 0 Then
                        price = CDec(ViewChiTiet.GetRowCellValue(rowHandles(j), ViewChiTiet.Columns(CallerVerifier.GetString2(-1144212035))))
                        lineAmount = Math.Round(quantity * price, CInt(FormLauncher.RoundingDigits), MidpointRounding.AwayFromZero)
                        newPrice = Math.Round(newTotal * lineAmount / total / quantity, CInt(FormLauncher.RoundingDigits), MidpointRounding.AwayFromZero)
                        ViewChiTiet.SetRowCellValue(rowHandles(j), ViewChiTiet.Columns(CallerVerifier.GetString2(-1144212035)), newPrice)
                    End If
                Next j

                GridHelper.ShowErrorAlert(String.Format(TranslationModule.Translate(CallerVerifier.GetString2(-1142776574)), newTotal), 5000)
            Else
                ' A focused data row gets an error message and no values change.
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142778549)), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1142776137) & ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' After the ProductSearchLookUp check, _defaultAmount is written into one column of every
    ''' non-group data row. The empty Catch hides any failure, and rows already written keep their
    ''' new value.
    ''' </summary>
    Private Sub FillDefaultValues(sender As Object, e As EventArgs)
        Try
            If GridHelper.ValidateSearchLookUpEdit(ProductSearchLookUp, String.Empty, False, False) = False Then
                XtraMessageBox.Show(TranslationModule.Translate("Chọn kho xuất hàng"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            For i As Integer = 0 To ViewChiTiet.DataRowCount - 1
                If Not ViewChiTiet.IsGroupRow(i) Then
                    ViewChiTiet.SetRowCellValue(i, ViewChiTiet.Columns(CallerVerifier.GetString2(-1144123361)), _defaultAmount)
                End If
            Next i
            GridHelper.ShowErrorAlert(TranslationModule.Translate("Dữ liệu đã được cập nhật!"), 5000)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnFillDefaultsMenuClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        FillDefaultValues(Nothing, Nothing)
    End Sub

    Private Sub OnDistributeMenuClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        DistributeAmountAcrossRows(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This menu item runs OpenSelectedRow.
    ''' </summary>
    Private Sub OnRecalculateMenuClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenSelectedRow(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' This menu item runs OpenLinkedRecord.
    ''' </summary>
    Private Sub OnRefreshMenuClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
        OpenLinkedRecord(Nothing, Nothing)
    End Sub

    Private Sub OpenLinkedRecord2(sender As Object, e As EventArgs)
        Try
            ' A report is sent only when _selectedId is positive; zero or negative shows a message
            ' instead. Exceptions from sending are silently ignored.
            If _selectedId > 0 Then
                Call ReportSender.SendReportById(Me, _selectedId, True)
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Không có dữ liệu phiếu xuất"), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarkModified(sender As Object, e As EventArgs)
        ' Used as an event handler so that any edit it is wired to marks the form modified.
        _isDirty = True
    End Sub

    Private Sub FillSelectedRows(sender As Object, e As EventArgs)
        Try
            ' HasSelectedRows already shows the message when nothing is selected, so this method
            ' just exits.
            If HasSelectedRows() = False Then
                Exit Sub
            End If

            Dim i As Integer
            Dim HangSelected As Integer

            Dim input As String = InputBox(TranslationModule.Translate(CallerVerifier.GetString2(-1142776189)) & CallerVerifier.GetString2(-1142776244), TranslationModule.Translate("Giá nhập"), CallerVerifier.GetString2(-1144064844), 300, 300)
            ' The typed value is rounded to 3 decimal places and written to the same column
            ' FillDefaultValues fills.
            Dim inputPrice As Decimal = AppHelper.ParseRoundedDecimal(input, 3)

            For i = 0 To ViewChiTiet.SelectedRowsCount - 1

                ' The index i walks the array returned by GetSelectedRows; group rows can appear
                ' in a selection and are skipped below.
                HangSelected = ViewChiTiet.GetSelectedRows()(i)

                If Not ViewChiTiet.IsGroupRow(HangSelected) Then
                    ViewChiTiet.SetRowCellValue(HangSelected, ViewChiTiet.Columns(CallerVerifier.GetString2(-1144123361)), inputPrice)
                End If
            Next i

            GridHelper.ShowErrorAlert(TranslationModule.Translate("Dữ liệu đã được cập nhật!"), 5000)
        Catch error1 As Exception
            GridHelper.ShowTimedAlert("Thay đổi loại giá thị trường lỗi - Chi tiết: " + error1.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when at least one row is selected. Zero selected rows show a message and
    ''' return False, and an exception also yields False.
    ''' </summary>
    Private Function HasSelectedRows() As Boolean
        Try
            If ViewChiTiet.SelectedRowsCount = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1143075622)), TranslationModule.Translate("Thông báo"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        Catch ex As Exception
        End Try
        Return False
    End Function

End Class
