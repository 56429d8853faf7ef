' Shows, in a DevExpress grid, the receipt rows tied to one receipt id and lets the user reload,
' search, filter and print them. The constructor stores the id, and the Load handler fills the
' grid through LoadRecords before turning on the find panel and auto filter row. LoadRecords reads
' a list of integers from the items table, runs one receipt query per value, and copies the first
' row of each result into an in-memory table bound to the grid. Toolbar handlers change only the
' grid view's options.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports System.Data.OleDb

Public NotInheritable Class RecordListForm4
    ''' <summary>
    ''' Set only by the constructor and read by every query in LoadRecords, so a reload always shows
    ''' the same receipt.
    ''' </summary>
    Public ReceiptId As Integer
    ''' <summary>
    ''' Reused for both queries in LoadRecords; it holds only the text of the latest one.
    ''' </summary>
    Dim queryText As String


    Public Sub New(ByVal id As Integer)

        InitializeComponent()
        ReceiptId = id
    End Sub

    Private Sub RecordListForm4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub


    Private Sub RecordListForm4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            LoadRecords()
            ' Setting these items raises their CheckedChanged handlers below when the value
            ' changes, which shows the find panel and the filter row.
            FindCheckItem.Checked = True
            AutoFilterCheckItem.Checked = True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so the form is translated even if loading fails.
            TranslationModule.TranslateForm(Me, BarManager, Nothing)
        End Try

    End Sub
    Public Sub LoadRecords()
        Try
            queryText = "select * from BC_CashPitakaRec_Items where ReceiptId = " & ReceiptId.ToString & " order by Id"

            Dim idList As List(Of Integer) = DataAccess2.ReadIntList(queryText)

            If idList IsNot Nothing Then
                Dim itm As New DataTable
                itm.TableName = "ReceiptHistoryTable"
                DataAccess.AddIntColumn(itm, "ReceiptId", -1, False, 0, False)
                DataAccess.AddStringColumn(itm, "ReceiptNo", False, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDateColumn(itm, "ReceiptDate", False)
                DataAccess.AddDecimalColumn(itm, "Units", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(itm, "Balance", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(itm, "SubTotal", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(itm, "VatAmount", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(itm, "Total", True, String.Empty, Decimal.Zero, -1)

                ' Each value in the list gives at most one grid row. For example, three values
                ' with matches for only two give two rows.
                For i As Integer = 0 To (idList.Count - 1)
                    ' The receipt id stays fixed; only the BudgetId value changes on each pass.
                    queryText = "select * from BC_CashPitakaRec where Id = " & ReceiptId.ToString & " and BudgetId IN (" & CStr(idList(i)) & ")"
                    Dim rd As OleDbDataReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, queryText, True)
                    Try
                    If rd.HasRows Then
                        Dim bd As DataRow
                        ' Only the first row of each result is copied; any further rows are
                        ' ignored.
                        rd.Read()
                        bd = itm.NewRow
                        bd.Item("ReceiptId") = rd.Item("Id")
                        bd.Item("ReceiptNo") = rd.Item("ReceiptNo")
                        bd.Item("ReceiptDate") = rd.Item("ReceiptDate")
                        bd.Item("Units") = rd.Item("Units")
                        bd.Item("Balance") = rd.Item("Balance")
                        bd.Item("SubTotal") = rd.Item("SubTotal")
                        bd.Item("VatAmount") = rd.Item("VatAmount")
                        bd.Item("Total") = rd.Item("Total")
                        itm.Rows.Add(bd)
                        ' Clearing the reference after closing stops the Finally block from
                        ' closing the reader a second time. A reader with no rows is still closed
                        ' there.
                        rd.Close()
                        rd = Nothing
                    End If
                    Finally
                        If rd IsNot Nothing Then rd.Close()
                    End Try


                Next
                ' Columns are bound from the table, so the lookups below must use the names given
                ' when the columns were added.
                GridControl.DataSource = itm

                GridView.Columns("ReceiptId").Visible = False
                GridView.Columns("ReceiptNo").Width = 150
                GridView.Columns("ReceiptDate").Width = 80
                GridView.Columns("Units").Width = 80
                GridView.Columns("Balance").Width = 80
                GridView.Columns("SubTotal").Width = 80
                GridView.Columns("VatAmount").Width = 80
                GridView.Columns("Total").Width = 80

                ' VatAmount is fixed at two decimals, while the other columns take their precision
                ' from FormLauncher values.
                GridHelper.FormatNumericColumnDecimals(GridView, "Units", FormLauncher.UnitPrecision)
                GridHelper.FormatNumericColumnDecimals(GridView, "Balance", FormLauncher.ColorSchemeIndex)
                GridHelper.FormatNumericColumnDecimals(GridView, "SubTotal", FormLauncher.ColorSchemeIndex)
                GridHelper.FormatNumericColumnDecimals(GridView, "VatAmount", 2)
                GridHelper.FormatNumericColumnDecimals(GridView, "Total", FormLauncher.ColorSchemeIndex)
                GridView.OptionsView.ColumnAutoWidth = True

            Else
                ' A Nothing list clears the grid instead of showing an empty table.
                GridControl.DataSource = Nothing
            End If

        Catch ex As Exception
            ' Any failure in querying or binding is shown as an alert for 10000 ms instead of
            ' being raised, so the caller never gets an exception.
            GridHelper.ShowTimedAlert(ex.Message, 10000)
        End Try

    End Sub

    Private Sub ReloadButton_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles ReloadButton.ItemClick
        LoadRecords()
    End Sub
    Private Sub FindCheckItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles FindCheckItem.CheckedChanged
        ' Turning the find panel off also clears AlwaysVisible; otherwise it would stay shown.
        If FindCheckItem.Checked = True Then
            GridView.OptionsFind.AllowFindPanel = True
            GridView.OptionsFind.AlwaysVisible = True
            GridView.ShowFindPanel()
        Else
            GridView.OptionsFind.AllowFindPanel = False
            GridView.OptionsFind.AlwaysVisible = False
            GridView.HideFindPanel()
        End If
    End Sub
    Private Sub AutoFilterCheckItem_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles AutoFilterCheckItem.CheckedChanged
        ' Follows the check item directly, so the filter row shows exactly while the item is
        ' checked.
        GridView.OptionsView.ShowAutoFilterRow = AutoFilterCheckItem.Checked


    End Sub
    Private Sub PrintPreviewButton_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles PrintPreviewButton.ItemClick
        ' Previews the grid view as it stands, with any find or filter settings in effect.
        GridView.ShowPrintPreview()

    End Sub
End Class
