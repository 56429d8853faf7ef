' Builds a per-item cost summary for AllocationForm3 from the item rows of the grid returned by
' ServiceRegistry.GetRecordEditForm5, and lets the user open a document, refresh the summary or
' preview it for printing. LoadSummaryData fills a fresh DataTable with one row per qualifying
' item, binds it to Grid71, formats the RowGrid columns and writes form-wide totals into four text
' boxes. OnRefreshClick simply reruns it, so each refresh rebuilds the table from the current
' grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList.Nodes
Imports MimeKit
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList

Partial Public NotInheritable Class AllocationForm3
    Inherits XtraForm

    Private Sub OpenFocusedRowItem(sender As Object, e As EventArgs)
        Try
            ' Only rows whose documentName is not DBNull open anything; the name is also kept in
            ' DataAccess.ControlTypeName.
            If DocumentsGridView.GetRowCellValue(DocumentsGridView.FocusedRowHandle, DocumentsGridView.Columns("documentName")) IsNot DBNull.Value Then
                DataAccess.ControlTypeName = CStr(DocumentsGridView.GetRowCellValue(DocumentsGridView.FocusedRowHandle, DocumentsGridView.Columns("documentName")))
                ' The text between the first and last dot is read as the integer id passed to
                ' OpenGridDetail: "a.42.b" gives 42. With fewer than two dots the Substring length
                ' is negative, and the empty Catch means nothing opens.
                Dim i As Integer = DataAccess.ControlTypeName.IndexOf(".")
                Dim lastindex As Integer = DataAccess.ControlTypeName.LastIndexOf(".")
                FormLauncher.OpenGridDetail(Me, CInt(DataAccess.ControlTypeName.Substring(i + 1, lastindex - i - 1)), Nothing, String.Empty, Nothing, True, Nothing, False, False, True)
            End If
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' The earlier contents of Grid71 are replaced each time, and any failure ends in a timed
    ''' alert.
    ''' </summary>
    Public Sub LoadSummaryData()
        Try
            Dim dt As New DataTable
            dt.TableName = "alltaryroda"
            DataAccess.AddIntColumn(dt, "id", -1, False, 0, False)
            DataAccess.AddStringColumnWithDefault(dt, "pavadinimas", False, -1)
            DataAccess.AddDecimalColumn(dt, "savikaina", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt, "fakt", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt, "sk", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1142728044), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1142728075), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1142728112), True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(dt, CallerVerifier.GetString2(-1144236728), True, String.Empty, 0D, -1)

            ' Both gv and costCol come from the ItemsGridView of the form returned by
            ' GetRecordEditForm5.
            Dim gv As GridView = ServiceRegistry.GetRecordEditForm5().ItemsGridView
            Dim savik As Decimal
            Dim costCol As GridColumn = ServiceRegistry.GetRecordEditForm5().ItemsGridView.Columns(CallerVerifier.GetString2(-1144126548))
            savik = 0D
            Dim fakt As Decimal
            fakt = 0D
            For i As Integer = 0 To gv.DataRowCount - 1
                ' Group rows and rows with an empty key column are skipped. Each kept row gets one
                ' database round trip for its sk value.
                If Not AppHelper.IsNullOrEmptyValue(gv.GetRowCellValue(i, gv.Columns(CallerVerifier.GetString2(-1144315611)))) And Not gv.IsGroupRow(i) Then
                    Dim dr As DataRow = dt.NewRow
                    ' Single quotes in the key are doubled before it is appended to the query
                    ' text.
                    Dim sk As Decimal = DataAccess2.ExecuteScalarDecimal(CallerVerifier.GetString2(-1144044582) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1142129549), CallerVerifier.GetString2(-1144099316)) & CallerVerifier.GetString2(-1142776050) & Convert.ToString(gv.GetRowCellValue(i, gv.Columns(CallerVerifier.GetString2(-1144315611)))).Replace("'", "''"))
                    savik += sk * AppHelper.ParseRoundedDecimal(gv.GetRowCellValue(i, costCol), 8)
                    ' The fakt total is taken from the same source column as the first added
                    ' decimal column, not from the row's "fakt" column.
                    fakt += AppHelper.ParseRoundedDecimal(gv.GetRowCellValue(i, gv.Columns(CallerVerifier.GetString2(-1144011206))), 8)
                    ' id holds the grid's data row index and is hidden at display.
                    dr("id") = i
                    dr("pavadinimas") = gv.GetRowCellValue(i, gv.Columns("pavadinimas"))
                    dr("savikaina") = AppHelper.ParseRoundedDecimal(gv.GetRowCellValue(i, costCol), 8)
                    dr("sk") = sk
                    dr("fakt") = AppHelper.ParseRoundedDecimal(gv.GetRowCellValue(i, gv.Columns(CallerVerifier.GetString2(-1144212035))), 8)
                    dr(CallerVerifier.GetString2(-1142728044)) = AppHelper.ParseRoundedDecimal(gv.GetRowCellValue(i, gv.Columns(CallerVerifier.GetString2(-1144011206))), 8)
                    dr(CallerVerifier.GetString2(-1142728075)) = sk * AppHelper.ParseRoundedDecimal(gv.GetRowCellValue(i, costCol), 8)
                    ' The difference is the first added column minus sk times cost. For example,
                    ' actual 120 with sk 2 and cost 50 gives 120 minus 100, which is 20.
                    dr(CallerVerifier.GetString2(-1142728112)) = dr(CallerVerifier.GetString2(-1142728044)) - dr(CallerVerifier.GetString2(-1142728075))
                    ' Margin is the difference over cost in percent, rounded away from zero to two
                    ' places: actual 120, cost 100 gives 20.00. A zero cost gives a margin of 0.
                    dr(CallerVerifier.GetString2(-1144236728)) = Math.Round(DataAccess.CalculatePercentChange(dr(CallerVerifier.GetString2(-1142728044)), dr(CallerVerifier.GetString2(-1142728075))), 2, MidpointRounding.AwayFromZero)
                    dt.Rows.Add(dr)
                End If
            Next
            ' Captions and formats are applied after binding, because RowGrid has columns only
            ' once the table is its source.
            Grid71.DataSource = dt


            RowGrid.Columns("id").Visible = False
            RowGrid.Columns(CallerVerifier.GetString2(-1142728044)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142728143))
            RowGrid.Columns(CallerVerifier.GetString2(-1144236728)).Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1142727686))

            GridHelper.FormatAlternateNumericColumn(RowGrid, "savikaina")
            ' sk and fakt follow the application's quantity precision. The four computed columns
            ' show two decimals.
            GridHelper.FormatNumericColumnDecimals(RowGrid, "sk", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(RowGrid, "fakt", FormLauncher.QuantityPrecision)
            GridHelper.FormatNumericColumnDecimals(RowGrid, CallerVerifier.GetString2(-1142728044), 2)
            GridHelper.FormatNumericColumnDecimals(RowGrid, CallerVerifier.GetString2(-1142728075), 2)
            GridHelper.FormatNumericColumnDecimals(RowGrid, CallerVerifier.GetString2(-1142728112), 2)
            GridHelper.FormatNumericColumnDecimals(RowGrid, CallerVerifier.GetString2(-1144236728), 2)
            RowGrid.OptionsView.ColumnAutoWidth = True

            ' The totals are summed in the loop rather than over the bound rows, so they cover
            ' exactly the rows added.
            TextBox63.EditValue = fakt
            TextBox66.EditValue = savik
            TextBox67.EditValue = fakt - savik
            ' FormatPercent multiplies by 100: difference 20 over cost 100 shows "20.0%", one
            ' decimal against the rows' two. A zero cost total shows 0.
            TextBox69.EditValue = FormatPercent(If(savik = 0D, 0D, TextBox67.EditValue / savik), 1)

        Catch ex As Exception
            ' Any error stops the load and shows only its message. Columns already formatted
            ' before the error stay formatted.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' A refresh rebuilds the whole table, including one query per row.
    ''' </summary>
    Private Sub OnRefreshClick(sender As Object, e As EventArgs)
        LoadSummaryData()
    End Sub

    Private Sub OnPrintPreviewClick(sender As Object, e As EventArgs)
        Try
            ' Any error from the preview is discarded.
            RowGrid.ShowPrintPreview()
        Catch
        End Try
    End Sub
End Class
