' A grid window that lists the movement rows linked to one record ID and lets the user open the
' related record windows from them. The Load handler checks a permission flag and then calls
' LoadData. LoadData builds a DataTable from the movement query, binds it to DataGrid and, when
' ShowGroups is set, groups the rows by "document" and adds a custom group summary. Two grid
' events count rows by their "credit" marker: one writes the counts into each group caption, the
' other computes the summary value. The menu and double-click handlers read the focused row and
' pass its IDs to FormLauncher.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraSplashScreen
Imports System.Data.OleDb

Public NotInheritable Class RecordGridForm34

    ''' <summary>
    ''' Record ID used in both the permission query and the movement query; it is matched against
    ''' both audit_id and doc_id.
    ''' </summary>
    Public RecordId As Integer
    Private extraInfo As String
    ''' <summary>
    ''' True selects the grouped audit view. False hides the "document" column, and Load refuses to
    ''' open unless the record's proetov flag is set.
    ''' </summary>
    Public ShowGroups As Boolean = True
    ''' <summary>
    ''' Running counters for DataViewCustomSummaryCalculate. They are reset at each summary Start
    ''' and hold counts of "500" rows and of all other rows.
    ''' </summary>
    Private decSumm As Decimal
    Private decSImm As Decimal

    Public Sub New(recordIdValue As Integer, Optional showGroupsValue As Boolean = True)
        Call InitializeComponent()
        Me.RecordId = recordIdValue
        ShowGroups = showGroupsValue
    End Sub

    Private Sub RecordGridForm34_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub RecordGridForm34_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' The flag is only checked when ShowGroups is False, because the And also needs Not
            ' ShowGroups. In grouped mode the form always loads.
            Dim coMton As Boolean = DataAccess2.ExecuteScalarBool("SELECT proetov FROM insysname WHERE id = " & CStr(Me.RecordId) & "")
            If Not coMton And Not ShowGroups Then
                XtraMessageBox.Show(TranslationModule.Translate("Нет доступа к изменению"), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            Else
                LoadData()
                ' Setting Checked raises the CheckedChanged handlers below, so the find panel and
                ' the auto-filter row are shown on open.
                FindPanelItem.Checked = True
                AutoFilterItem.Checked = True
            End If
            If ShowGroups Then
                Me.Text = TranslationModule.Translate("Аудит проводок")
            End If
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs after an early Close too, so the form's captions and bar items are always
            ' passed through the translator.
            TranslationModule.TranslateForm(Me, Me.MainBarManager, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a custom group summary on "document" exactly once. Tag 2 marks the item this method
    ''' added, so a repeated LoadData (for example from NewItem) does not stack duplicates.
    ''' </summary>
    Private Sub getAuditFind()
        Try
            For Each existing As DevExpress.XtraGrid.GridGroupSummaryItem In DataView.GroupSummary
                If existing.FieldName = "document" AndAlso Object.Equals(existing.Tag, 2) Then Exit Sub
            Next

            Dim sm As New DevExpress.XtraGrid.GridGroupSummaryItem()
            sm.FieldName = "document"
            ' Custom type means the grid gets this summary's value from
            ' DataViewCustomSummaryCalculate.
            sm.SummaryType = DevExpress.Data.SummaryItemType.Custom
            sm.DisplayFormat = TranslationModule.Translate("Сумма проводок =")
            sm.Tag = 2
            DataView.GroupSummary.Add(sm)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the table on each call and rebinds the grid. If the query returns no rows, it shows
    ''' a message and returns before DataGrid.DataSource is set, so the grid keeps whatever it
    ''' showed before.
    ''' </summary>
    Public Sub LoadData()
        Dim reader As OleDbDataReader = Nothing
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            Dim table As New DataTable
            table.TableName = "tb_Audit_List"
            DataAccess.AddIntColumn(table, "id", -1, False, 0, False)
            DataAccess.AddStringColumn(table, "status", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "num_doc", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "nameop", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(table, "date_time_created", False)
            DataAccess.AddStringColumn(table, "kol_document", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "document", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "debet", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "credit", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddDateColumn(table, "prov1", True)
            DataAccess.AddDateColumn(table, "prov2", True)
            DataAccess.AddDateColumn(table, "prov3", True)
            DataAccess.AddStringColumn(table, "sotrudnik", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(table, "comment", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(table, "bukdebet", -1, False, 0, False)
            DataAccess.AddIntColumn(table, "bukcredit", -1, False, 0, False)

            Dim row As DataRow
            ' Returns rows where the record is either the audit owner or the document, oldest
            ' first by creation time.
            Dim SQLString As String = "select * from insymvnt WHERE audit_id = " & Me.RecordId.ToString() & " OR doc_id = " & Me.RecordId.ToString() & " Order By date_time_created"
            reader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.OleConnection, SQLString, True)
            If reader.HasRows Then
                Do While reader.Read()
                    row = table.NewRow()
                    row("id") = reader("id")
                    row("num_doc") = reader("num_doc")
                    row("nameop") = reader("nameop")
                    row("date_time_created") = reader("date_time_created")
                    row("kol_document") = reader("kol_document")
                    row("document") = reader("document")
                    row("debet") = reader("debet")
                    row("comment") = reader("comment")
                    row("prov1") = reader("prov1")
                    row("prov2") = reader("prov2")
                    row("prov3") = reader("prov3")
                    row("sotrudnik") = reader("sotrudnik")

                    ' The status text is stored already translated. DetailMenuItem_Click compares
                    ' against the same translated string, so both places must use the same source
                    ' text.
                    If reader("status") = 0 Then
                        row("status") = TranslationModule.Translate("Кредит")
                    Else
                        row("status") = TranslationModule.Translate("Дебет")
                    End If
                    ' "credit" holds a marker, not an amount. "500" means neither kor_sq1 nor
                    ' kor_sq2 is set, and "1000" means at least one is. The grid events count rows
                    ' by this marker.
                    If reader("kor_sq1") Is DBNull.Value And reader("kor_sq2") Is DBNull.Value Then
                        row("credit") = "500"
                    Else
                        row("credit") = "1000"
                        ' Only one lookup is done per row: kor_sq1 fills bukdebet, otherwise
                        ' kor_sq2 fills bukcredit. If kor_sq1 is set, kor_sq2 is ignored.
                        If reader("kor_sq1") IsNot DBNull.Value Then
                            ' Single quotes are doubled so the sq value stays inside the SQL
                            ' string literal.
                            DataAccess.BaseUrl = "SELECT id FROM insysname WHERE sq = '" & Replace(CStr(reader("kor_sq1")), "'", "''") & "'"
                            row("bukdebet") = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
                        Else
                            DataAccess.BaseUrl = "SELECT id FROM insysname WHERE sq = '" & Replace(CStr(reader("kor_sq2")), "'", "''") & "'"
                            row("bukcredit") = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
                        End If
                    End If
                    table.Rows.Add(row)
                Loop
            Else
                XtraMessageBox.Show(TranslationModule.Translate("Нет данных"), TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            ' The reader is set to Nothing here so the Finally block does not close it a second
            ' time.
            reader.Close()
            reader = Nothing
            DataGrid.DataSource = table

            DataView.Columns("id").Visible = False
            DataView.Columns("num_doc").Width = 130
            DataView.Columns("status").Width = 50
            DataView.Columns("nameop").Width = 130
            DataView.Columns("date_time_created").Width = 80
            DataView.Columns("kol_document").Width = 50
            DataView.Columns("document").Width = 85
            DataView.Columns("debet").Width = 100
            DataView.Columns("credit").Width = 70
            DataView.Columns("bukdebet").Width = 50
            DataView.Columns("bukcredit").Width = 50
            DataView.Columns("comment").Width = 150
            DataView.Columns("prov1").Width = 80
            DataView.Columns("prov2").Width = 80
            DataView.Columns("prov3").Width = 80
            DataView.Columns("sotrudnik").Width = 80
            DataView.OptionsView.ColumnAutoWidth = True
            If ShowGroups Then
                ' In grouped mode, the "debet" column is captioned with the translated word
                ' "document".
                DataView.Columns("debet").Caption = TranslationModule.Translate("document")
                ' Grouping by "document" triggers the group-row drawing and the custom group
                ' summary below.
                DataView.Columns("document").GroupIndex = 0
                getAuditFind()
            Else
                DataView.Columns("document").Visible = False
            End If

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Ошибка"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If reader IsNot Nothing Then reader.Close()
            ' Runs on every path, including the no-data exit and exceptions, so the wait form
            ' opened at the start of LoadData is always closed.
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads from the database. Because getAuditFind checks its Tag, the group summary is not
    ''' duplicated.
    ''' </summary>
    Private Sub OnLoadDataClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles NewItem.ItemClick
        LoadData()
    End Sub

    Private Sub OnShowPanel(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles FindPanelItem.CheckedChanged
        If FindPanelItem.Checked Then
            DataView.OptionsFind.AllowFindPanel = True
            ' AlwaysVisible keeps the panel open even when the user presses its close button. Both
            ' options are cleared when the item is unchecked.
            DataView.OptionsFind.AlwaysVisible = True
            DataView.ShowFindPanel()
        Else
            DataView.OptionsFind.AllowFindPanel = False
            DataView.OptionsFind.AlwaysVisible = False
            DataView.HideFindPanel()
        End If
    End Sub

    Private Sub OnAutoFilterRow(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles AutoFilterItem.CheckedChanged
        DataView.OptionsView.ShowAutoFilterRow = AutoFilterItem.Checked
    End Sub

    Private Sub OnPrintButtonClicked(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles PrintItem.ItemClick
        DataView.ShowPrintPreview()
    End Sub

    ''' <summary>
    ''' Opens the focused movement row by its "id". Rows whose status is the translated "Кредит" go
    ''' to OpenGridWindow, and all others to OpenGridDetail. Any exception, such as when the focused
    ''' handle is a group row with no data row, is ignored.
    ''' </summary>
    Private Sub DetailMenuItem_Click(sender As Object, e As EventArgs) Handles DetailMenuItem.Click
        Try
            Dim row As DataRow = DataView.GetDataRow(DataView.FocusedRowHandle)
            Dim sts As String = CStr(row("status"))
            If sts = TranslationModule.Translate("Кредит") Then
                FormLauncher.OpenGridWindow(Me, CInt(row("id")), DataGrid, String.Empty, Nothing, False, DataView)
            Else
                FormLauncher.OpenGridDetail(Me, CInt(row("id")), DataGrid, String.Empty, Nothing, False, DataView, False, False, True)
            End If
        Catch
        End Try
    End Sub

    Private Sub DataViewDoubleClick(sender As Object, e As EventArgs) Handles DataView.DoubleClick
        ' Double-click reuses the menu handler. That handler does not read its arguments, so
        ' Nothing is passed.
        DetailMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Opens the records found by the sq lookups in LoadData. A non-zero bukdebet opens a grid
    ''' window, and a non-zero bukcredit opens a detail window. Each value is checked separately, so
    ''' both can open.
    ''' </summary>
    Private Sub ReportMenuItem_Click(sender As Object, e As EventArgs) Handles ReportMenuItem.Click
        Try
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("bukdebet")) IsNot DBNull.Value Then
                If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("bukdebet")) <> 0 Then
                    FormLauncher.OpenGridWindow(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("bukdebet"))), DataGrid, String.Empty, Nothing, False, DataView)
                End If
            End If
            If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("bukcredit")) IsNot DBNull.Value Then
                If DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("bukcredit")) <> 0 Then
                    FormLauncher.OpenGridDetail(Me, CInt(DataView.GetRowCellValue(DataView.FocusedRowHandle, DataView.Columns("bukcredit"))), DataGrid, String.Empty, Nothing, False, DataView, False, False, True)
                End If
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites each group caption with counts taken from that group's data rows, including rows in
    ''' nested groups.
    ''' </summary>
    Private Sub DataViewCustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles DataView.CustomDrawGroupRow
        Try
            Dim rowInfo = TryCast(e.Info, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridGroupRowInfo)
            Dim cn As String = rowInfo.Column.FieldName
            Dim summ As Decimal = 0
            Dim simm As Decimal = 0
            ' summ and simm start at zero here, because CountGroupRows only adds to them.
            CountGroupRows(e.RowHandle, summ, simm)
            ' Example: 3 "500" rows and 1 other row give "Группа document [X]. (2 На счету 3 Рез. счет
            ' 1)". The "(" opened in the format is closed by the appended text.
            rowInfo.GroupText = String.Format("Группа {0} [{1}]. ({2}", cn, rowInfo.GroupValueText, CStr(summ - simm) & " На счету " & CStr(summ) & " Рез. счет " & CStr(simm) & ")")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Walks a group row's children and recurses into subgroups. Each data row with the "500"
    ''' marker adds 1 to summ; any other value, including "1000", adds 1 to simm. Totals accumulate
    ''' through ByRef.
    ''' </summary>
    Private Sub CountGroupRows(rowHandle As Integer, ByRef summ As Decimal, ByRef simm As Decimal)
        For i As Integer = 0 To DataView.GetChildRowCount(rowHandle) - 1
            Dim child As Integer = DataView.GetChildRowHandle(rowHandle, i)
            If DataView.IsGroupRow(child) Then
                CountGroupRows(child, summ, simm)
            ElseIf CStr(DataView.GetRowCellValue(child, "credit")) = "500" Then
                summ += 1
            Else
                simm += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Computes the custom "document" group summary in three phases. Start resets the class
    ''' counters, Calculate counts each row by its "credit" marker, and Finalize reports "500" rows
    ''' minus other rows. Example: rows "500", "500", "1000" give 2 − 1 = 1.
    ''' </summary>
    Private Sub DataViewCustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles DataView.CustomSummaryCalculate
        Try
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DirectCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
                decSumm = 0
                decSImm = 0
            End If
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
                ' The "credit" column is read, not "document", because the count is based on the
                ' marker set in LoadData.
                Dim documents As String = CStr(view.GetRowCellValue(e.RowHandle, "credit"))
                If documents = "500" Then
                    decSumm += 1
                Else
                    decSImm += 1
                End If
            End If
            If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
                e.TotalValue = decSumm - decSImm
            End If
        Catch
        End Try
    End Sub

End Class
