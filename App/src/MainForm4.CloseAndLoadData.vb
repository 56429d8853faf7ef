' Saves the form's bounds and clears its registry slot on close. Loads staging rows whose innerUID
' is '1' into the main grid, with an added invoice checkbox column, and can make every grid column
' read-only.
Partial Public Class MainForm4
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Bounds are saved before the slot is cleared. Any exception is swallowed, so closing
        ' always completes, but a failed save skips SetMainForm4.
        Try
            FormLauncher.SaveFormBounds(Me)
            ServiceRegistry.SetMainForm4(Nothing)
        Catch

        End Try
    End Sub
    Dim orderList As String
    Private Sub LoadData()
        Try
            Dim dtInvListData As DataTable = DataAccess2.FillDataTable(orderList, "select * from wms_SupplierOrderStockUpdate_temp where innerUID='1'")
            ' The column rejects nulls and defaults to False, so existing and new rows start
            ' unchecked.
            Dim invRow As New DataColumn With {.ColumnName = "invoice", .DataType = System.Type.GetType("System.Boolean"), .AllowDBNull = False, .DefaultValue = False}
            dtInvListData.Columns.Add(invRow)
            ' Ordinal 1 places invoice second, right after the first queried column.
            dtInvListData.Columns("invoice").SetOrdinal(1)
            MainGrid.DataSource = dtInvListData.DefaultView
        Catch ex As Exception
            ' Any failure, including the query, shows an alert with 10000 passed as its duration.
            ' Because binding is the last step, the grid keeps its previous source.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub
    Private Sub DisableColumnEditing()

        ' Covers only columns present now, so columns added later stay editable.
        For i As Integer = 0 To MainGridView.Columns.Count - 1
            MainGridView.Columns(i).OptionsColumn.AllowEdit = False
        Next

    End Sub

End Class
