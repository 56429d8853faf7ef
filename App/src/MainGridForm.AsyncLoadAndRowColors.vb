' Handles two jobs for the main grid: it loads a data set for the focused row's Mtd and type and
' opens it in an owned DetailForm4, and it tints rows whose Mtd cell is empty but whose Total cell
' has a value.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class MainGridForm
    Inherits XtraForm

    Private RowBackColor2Name As String

#Region "Sử dụng nội dung form để Print"
    Private Async Sub LoadDataSetAsync(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' If the cell holds Nothing, ToString throws and the Catch shows the error alert
            ' instead.
            Dim mtd As String = MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(gcMtd.FieldName)).ToString
            If String.IsNullOrEmpty(mtd) Then
                GridHelper.ShowTimedAlert("Chưa chọn đúng dữ liệu.", 10000)
                Exit Sub
            End If
            ' The type cell goes through CInt, so a non-numeric value also lands in the Catch.
            Dim _dataSet As DataSet = Await DataImporter.LoadDataSetAsync(mtd, String.Empty, String.Empty, True, True, Nothing, Nothing, True, CInt(MainGridView.GetRowCellValue(MainGridView.FocusedRowHandle, MainGridView.Columns(gcType.FieldName))), False, True)
            If _dataSet IsNot Nothing Then

                ' When ActivateOwnedForm returns True, no new form is built and the freshly loaded
                ' data set goes unused.
                If FormLauncher.ActivateOwnedForm(Me, "ReportPrintMtd") Then Exit Sub
                Dim fReportPrintMtd As DetailForm4 = New DetailForm4(_dataSet)
                Me.AddOwnedForm(fReportPrintMtd)
                fReportPrintMtd.Show()
            Else
                GridHelper.ShowTimedAlert("Đã xảy ra lỗi!", 10000)
            End If
        Catch _loadError As Exception
            GridHelper.ShowTimedAlert("Lỗi: " & _loadError.Message.ToString, 10000)
        End Try
    End Sub
#End Region

    Private Sub ApplyRowColors(sender As Object, e As RowStyleEventArgs) Handles MainGridView.RowStyle
        Try
            Dim view = CType(sender, GridView)
            ' Negative handles belong to group or special rows, which keep their default look.
            If e.RowHandle >= 0 Then
                ' Using And rather than AndAlso means both cells are read for every row.
                If AppHelper.IsNullOrEmptyValue(view.GetRowCellValue(e.RowHandle, view.Columns(gcMtd.FieldName))) _
                    And view.GetRowCellValue(e.RowHandle, view.Columns("Total")) IsNot DBNull.Value Then
                    e.Appearance.BackColor = Color.FromName(Me.RowBackColorName)
                    e.Appearance.BackColor2 = Color.FromName(Me.RowBackColor2Name)
                End If
            End If
        Catch
        End Try
    End Sub
End Class
