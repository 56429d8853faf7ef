' Builds a percentage-based report over sales orders, filtered by business unit, model and a date
' range. On load it checks access, restores the window bounds, seeds the start and end date
' editors from database aggregates and fills two checked combo boxes with distinct values. The
' load button reads the model percentages, the per-customer Provvigione table and two order
' queries built from the same combos and dates. It then walks the detail rows to compute each
' row's base or customer amount and add it into per-model totals. Three grids show the model
' summary, the detail rows and the history rows, and the other handlers print those grids or open
' detail forms.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportForm2

    ''' <summary>
    ''' Pairs with the RestoreFormBounds call in Load, so the window's position and size are stored
    ''' every time the form closes.
    ''' </summary>
    Private Sub ReportForm2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FormLauncher.SaveFormBounds(Me)
    End Sub

    Private Sub ReportForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The feature id and label go to MainMenuHelper. When access is refused, the wait form
            ' is closed first so it is gone before the modal error message appears.
            If Not MainMenuHelper.IsFeatureAllowed(138, "Analisi Dati") Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Utente non autorizzato all'accesso alla funzione: ") & 138 & ", " & AppHelper.AppInfo, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                MyBase.Close()
            End If
            FormLauncher.RestoreFormBounds(Me, 890, 715)
            ' The date editors are seeded before the combos are bound. Each helper swallows its
            ' own exceptions, so a failed query leaves that editor unchanged instead of aborting
            ' Load.
            HighlightStartDate()
            HighlightEndDate()
            ' The query text is kept in Tag and read back for binding, so each combo carries its
            ' own source query.
            PrimaryFilterCombo.Tag = "select DISTINCT business_unit from tbl_his_sales_order"
            GridHelper.BindCheckedComboBoxToQuery(PrimaryFilterCombo, CStr(PrimaryFilterCombo.Tag), "business_unit", "")
            ' CheckAll selects every value, so the first report covers all business units.
            ' LoadButton_Click refuses to run when nothing is checked.
            PrimaryFilterCombo.CheckAll()

            SecondaryFilterCombo.Tag = "select DISTINCT model from tbl_his_sales_order"
            GridHelper.BindCheckedComboBoxToQuery(SecondaryFilterCombo, CStr(SecondaryFilterCombo.Tag), "model", "model")
            SecondaryFilterCombo.CheckAll()
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Finally translates the form on every path, including when binding throws.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Starts from a 2004-01-01 floor and replaces it only with a later non-null scalar from the
    ''' database. A result of 2023-05-10 wins, while DBNull or 2003-12-01 keeps the floor. The
    ''' background colour records which case happened, and any exception leaves the editor
    ''' untouched.
    ''' </summary>
    Public Sub HighlightEndDate()
        Try
            Dim data1 As Object = CDate("2004-01-01")
            ' The ISNULL default equals the floor date, so rows without a value can never push the
            ' maximum above the floor.
            DataAccess.BaseUrl = "MAX(ISNULL(Dt_Consegna_Originale,'20040101'))"

            Dim f1 As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)

            If f1 Is DBNull.Value = False Then
                ' The comparison is late-bound on Object values and relies on the scalar coming
                ' back as a date.
                If f1 > data1 Then data1 = f1
            End If
            If f1 Is DBNull.Value = False Then
                If f1 > data1 Then data1 = f1
            End If


            ' Equality with the floor means no later date came back. AliceBlue marks the default,
            ' and Azure marks a value read from the data.
            If data1 = CDate("2004-01-01") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If

            EndDateEdit.EditValue = data1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors HighlightEndDate with a 2017-12-31 ceiling, which only an earlier non-null minimum
    ''' replaces. A result of 2015-03-01 replaces it, while 2019-01-01 or DBNull keeps it. The same
    ''' colour rule applies, and errors are swallowed.
    ''' </summary>
    Public Sub HighlightStartDate()
        Try
            Dim data1 As Object = CDate("2017-12-31")
            DataAccess.BaseUrl = "MIN(Oc_Aperto)"

            Dim f1 As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If f1 Is DBNull.Value = False Then
                If f1 < data1 Then data1 = f1
            End If
            If data1 = CDate("2017-12-31") Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = data1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Splits the combo's edit value on its separator, trims each part and doubles single quotes so
    ''' a value stays a single SQL literal. The parts are joined with "', '" and the caller adds the
    ''' outer quotes. With separator ',' the value "A, B" becomes A', 'B, which the callers wrap as
    ''' ('A', 'B'). A Nothing edit value becomes an empty string and yields one empty item.
    ''' </summary>
    Private Function BuildInList(combo As CheckedComboBoxEdit) As String
        Dim parts As String() = Convert.ToString(combo.EditValue).Split(combo.Properties.SeparatorChar)
        For i As Integer = 0 To parts.Length - 1
            parts(i) = parts(i).Trim().Replace("'", "''")
        Next
        Return String.Join("', '", parts)
    End Function

    ''' <summary>
    ''' Filters the extended sales order table by both combo selections and an inclusive range on
    ''' Dt_Consegna_Originale, taken from the editors' text. In local mode the column is converted
    ''' to DATE so its time part is dropped before comparing. Otherwise the raw column is compared.
    ''' </summary>
    Public Function BuildDetailSql() As String
        If DataAccess.IsLocalMode Then
            Return "select * from tbl_his_Report_CP_EXTENDED_sales_order where Business_unit in ('" & BuildInList(PrimaryFilterCombo) & "') and model in ('" & BuildInList(SecondaryFilterCombo) & "') and (" & _
       "CONVERT(DATE, Dt_Consegna_Originale) >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND CONVERT(DATE, Dt_Consegna_Originale) <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & ")" & vbCrLf
        Else
            Return "select * from tbl_his_Report_CP_EXTENDED_sales_order where Business_unit in ('" & BuildInList(PrimaryFilterCombo) & "') and model in ('" & BuildInList(SecondaryFilterCombo) & "') and (" & _
            "Dt_Consegna_Originale >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND Dt_Consegna_Originale <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & ")" & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Has the same shape as BuildDetailSql but filters on Dt_Non_Modificabile, so the history grid
    ''' selects rows by a different date column over the same range and selections.
    ''' </summary>
    Public Function BuildHistorySql() As String
        If DataAccess.IsLocalMode Then
            Return "select * from tbl_his_Report_CP_EXTENDED_sales_order where Business_unit in ('" & BuildInList(PrimaryFilterCombo) & "') and model in ('" & BuildInList(SecondaryFilterCombo) & "') and (" & _
                     "CONVERT(DATE, Dt_Non_Modificabile) >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND CONVERT(DATE, Dt_Non_Modificabile) <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & ")" & vbCrLf
        Else

            Return "select * from tbl_his_Report_CP_EXTENDED_sales_order where Business_unit in ('" & BuildInList(PrimaryFilterCombo) & "') and model in ('" & BuildInList(SecondaryFilterCombo) & "') and (" & _
                     "Dt_Non_Modificabile >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND Dt_Non_Modificabile <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & ")" & vbCrLf
        End If
    End Function


    ''' <summary>
    ''' Builds all three result tables in one pass. Detail rows are matched to models by Id_Articolo
    ''' and to customer rates by (Id_Cliente, Id_Articolo). Each matched row then adds into either
    ''' the base totals or the customer totals of its model.
    ''' </summary>
    Private Sub LoadButton_Click(sender As Object, e As EventArgs) Handles LoadButton.Click
        Dim detailRow, modelRow As System.Data.DataRow
        Dim modelTable, detailTable As System.Data.DataTable
        Dim totalRow As System.Data.DataRow
        Dim commissionTable As System.Data.DataTable
        Dim commissionRow As System.Data.DataRow
        Try
            ' The wait form opens first. Every exit, including the early Exit Sub on an empty
            ' selection, passes through Finally, which closes it.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
            ' An empty edit value means no item is checked in that combo.
            If PrimaryFilterCombo.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Selezionare almeno un archivio - business_unit"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If SecondaryFilterCombo.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Selezionare almeno un Articolo - model"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            Dim query As String = "select Id, Descrizione, Percentuale from tbl_his_model where model in ('" & BuildInList(SecondaryFilterCombo) & "')"
            modelTable = DataAccess2.FillDataTable(query, "SecondaryFilterCombo")
            ' The loop accumulates into these six columns with +=, so their starting content
            ' decides the totals.
            DataAccess.AddDecimalColumn(modelTable, "Importo_Base", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(modelTable, "Stanziamento_Base", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(modelTable, "Importo_Cliente", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(modelTable, "Stanziamento_Cliente", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(modelTable, "Importo_Totale", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(modelTable, "Stanziamento_Totale", True, String.Empty, 0, -1)
            ' The Id key lets Rows.Find in the loop look up a model by the detail row's
            ' Id_Articolo.
            modelTable.PrimaryKey = New System.Data.DataColumn() {modelTable.Columns("Id")}

            query = "select Cliente, model, " & DataAccess.BuildQualifiedPath("Provvigione", "tbl_his_commission") & " from tbl_his_commission"
            commissionTable = DataAccess2.FillDataTable(query, "PROVVIGIONI")
            ' This composite key is ordered (Cliente, model). The Find call below must pass its
            ' values in the same order: Id_Cliente, then Id_Articolo.
            commissionTable.PrimaryKey = New System.Data.DataColumn() {commissionTable.Columns("Cliente"), commissionTable.Columns("model")}

            ' History rows are shown as loaded, with no computed columns.
            Dim historyTable As System.Data.DataTable = DataAccess2.FillDataTable(BuildHistorySql(), "DATA")
            detailTable = DataAccess2.FillDataTable(BuildDetailSql(), "DATA")
            DataAccess.AddDecimalColumn(detailTable, "Perc_Base", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(detailTable, "Stanziamento_Base", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(detailTable, "Perc_Cliente", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(detailTable, "Stanziamento_Cliente", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(detailTable, "Stanziamento", True, String.Empty, 0, -1)

            ProgressBar.Properties.Step = 1
            ProgressBar.Properties.PercentView = True
            ' With Step 1 and Maximum equal to the row count, the bar reaches 100% on the last
            ' detail row. An empty result leaves it at zero.
            ProgressBar.Properties.Maximum = detailTable.Rows.Count
            ProgressBar.Properties.Minimum = 0
            ProgressBar.EditValue = 0

            For Each detailRow In detailTable.Rows
                ProgressBar.PerformStep()
                ' DoEvents lets the bar repaint and keeps the form responsive during long loops.
                Application.DoEvents()
                modelRow = modelTable.Rows.Find(detailRow("Id_Articolo"))
                ' Rows whose article has no model row get no percentages and are left out of every
                ' model total.
                If modelRow IsNot Nothing Then
                    detailRow("Perc_Base") = modelRow("Percentuale")
                    ' The base amount is Percentuale × Importo / 100, rounded to 2 decimals.
                    ' Percentuale 4 with Importo 1250 gives 50.00. It is filled even when a
                    ' customer rate later takes precedence.
                    detailRow("Stanziamento_Base") = Math.Round(modelRow("Percentuale") * detailRow("Importo") / 100, 2)
                    Dim keys As Object() = New Object() {detailRow("Id_Cliente"), detailRow("Id_Articolo")}
                    commissionRow = commissionTable.Rows.Find(keys)
                    ' A customer rate overrides the base one. Stanziamento takes the customer
                    ' amount, and only the model's customer columns grow, so each detail row
                    ' counts in exactly one of the two total pairs.
                    If commissionRow IsNot Nothing Then
                        detailRow("Perc_Cliente") = commissionRow("Provvigione")
                        detailRow("Stanziamento_Cliente") = Math.Round(commissionRow("Provvigione") * detailRow("Importo") / 100, 2)
                        detailRow("Stanziamento") = detailRow("Stanziamento_Cliente")
                        modelRow.BeginEdit()
                        ' The formula is recomputed rather than read from the row, which gives the
                        ' same rounded value that was stored in Stanziamento_Cliente.
                        modelRow("Stanziamento_Cliente") += Math.Round(commissionRow("Provvigione") * detailRow("Importo") / 100, 2)
                        modelRow("Importo_Cliente") += detailRow("Importo")
                        modelRow.EndEdit()
                    Else
                        ' Without a customer rate, the row falls back to the base amount, and only
                        ' the model's base columns accumulate.
                        detailRow("Stanziamento") = detailRow("Stanziamento_Base")
                        modelRow.BeginEdit()
                        modelRow("Stanziamento_Base") += Math.Round(modelRow("Percentuale") * detailRow("Importo") / 100, 2)
                        modelRow("Importo_Base") += detailRow("Importo")
                        modelRow.EndEdit()
                    End If
                End If
            Next

            ' Because each row went to just one pair, base plus customer equals the sum over all
            ' matched rows. For example, 50 + 30 gives a Stanziamento_Totale of 80.
            For Each totalRow In modelTable.Rows
                totalRow("Stanziamento_Totale") = totalRow("Stanziamento_Base") + totalRow("Stanziamento_Cliente")
                totalRow("Importo_Totale") = totalRow("Importo_Base") + totalRow("Importo_Cliente")
            Next

            ' Each grid is bound before its Configure method runs, because those methods look up
            ' columns by name and the columns exist only after binding.
            SummaryGrid.DataSource = modelTable
            ConfigureSummaryColumns()
            DetailGrid.DataSource = detailTable
            ConfigureDetailColumns()
            HistoryGrid.DataSource = historyTable
            ConfigureHistoryColumns()
            TranslationModule.TranslateGridColumns(SummaryView)
            TranslationModule.TranslateGridColumns(DetailView)
            TranslationModule.TranslateGridColumns(HistoryView)
        Catch ex As Exception
            ' Closes the wait form before the error box. Finally closes it again on every path.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Sets widths, captions, right-aligned numeric formats and two-decimal footer sums on the
    ''' summary grid. A missing column name throws, and the remaining settings are skipped after a
    ''' timed alert.
    ''' </summary>
    Private Sub ConfigureSummaryColumns()
        Try
            SummaryView.Columns("Id").Visible = False
            SummaryView.Columns("Descrizione").Width = 170
            SummaryView.Columns("Percentuale").Caption = "% Stanziamento"
            SummaryView.Columns("Percentuale").Width = 70
            SummaryView.Columns("Stanziamento_Base").Width = 80
            SummaryView.Columns("Stanziamento_Cliente").Width = 80
            SummaryView.Columns("Stanziamento_Totale").Width = 80
            GridHelper.FormatNumericColumnRight(SummaryView, "Stanziamento_Base")
            GridHelper.FormatNumericColumnRight(SummaryView, "Stanziamento_Cliente")
            GridHelper.FormatNumericColumnRight(SummaryView, "Stanziamento_Totale")
            GridHelper.FormatNumericColumnRight(SummaryView, "Importo_Cliente")
            GridHelper.FormatNumericColumnRight(SummaryView, "Importo_Base")
            GridHelper.FormatNumericColumnRight(SummaryView, "Importo_Totale")
            SummaryView.Columns("Importo_Cliente").Width = 80
            SummaryView.Columns("Importo_Base").Width = 80
            SummaryView.Columns("Importo_Totale").Width = 80
            GridHelper.AddFooterSummary(SummaryView, "Importo_Cliente", String.Empty, 2)
            GridHelper.AddFooterSummary(SummaryView, "Importo_Base", String.Empty, 2)
            GridHelper.AddFooterSummary(SummaryView, "Importo_Totale", String.Empty, 2)
            GridHelper.AddFooterSummary(SummaryView, "Stanziamento_Base", String.Empty, 2)
            GridHelper.AddFooterSummary(SummaryView, "Stanziamento_Cliente", String.Empty, 2)
            GridHelper.AddFooterSummary(SummaryView, "Stanziamento_Totale", String.Empty, 2)
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the id columns while keeping them in the data, because the double-click handler reads
    ''' Id_doc from the row. Any error silently stops the remaining settings.
    ''' </summary>
    Private Sub ConfigureDetailColumns()
        Try
            DetailView.Columns("Id_doc").Visible = False
            DetailView.Columns("Id").Visible = False
            DetailView.Columns("Id_Articolo").Visible = False
            DetailView.Columns("Id_Cliente").Visible = False
            DetailView.Columns("Rif_Ordine_Cliente").Width = 130
            DetailView.Columns("Business_Unit").Width = 80
            DetailView.Columns("Serie").Width = 60
            DetailView.Columns("Codice_Modello").Width = 120
            DetailView.Columns("Model").Width = 150
            DetailView.Columns("Delivery_Place_Description_Model").Width = 190
            DetailView.Columns("Perc_Base").Caption = "% Base"
            DetailView.Columns("Perc_Base").Width = 60
            DetailView.Columns("Perc_Cliente").Caption = "% Cliente"
            DetailView.Columns("Perc_Cliente").Width = 60
            DetailView.Columns("Importo").Width = 80
            GridHelper.FormatNumericColumnRight(DetailView, "Importo")
            GridHelper.AddFooterSummary(DetailView, "Importo", String.Empty, 2)
            DetailView.Columns("Quantita").Width = 80
            GridHelper.FormatNumericColumnRight(DetailView, "Quantita")
            GridHelper.AddFooterSummary(DetailView, "Quantita", String.Empty, 2)
            DetailView.Columns("Stanziamento_Base").Width = 80
            DetailView.Columns("Stanziamento_Cliente").Width = 80
            DetailView.Columns("Stanziamento").Width = 80
            GridHelper.FormatNumericColumnRight(DetailView, "Stanziamento_Base")
            GridHelper.FormatNumericColumnRight(DetailView, "Stanziamento_Cliente")
            GridHelper.FormatNumericColumnRight(DetailView, "Stanziamento")
            GridHelper.AddFooterSummary(DetailView, "Stanziamento_Base", String.Empty, 2)
            GridHelper.AddFooterSummary(DetailView, "Stanziamento_Cliente", String.Empty, 2)
            GridHelper.AddFooterSummary(DetailView, "Stanziamento", String.Empty, 2)
            ' Pink cells set off the two percentage columns that the load loop fills in.
            DetailView.Columns("Perc_Base").AppearanceCell.BackColor = Color.LightPink
            DetailView.Columns("Perc_Cliente").AppearanceCell.BackColor = Color.LightPink
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Configures only the loaded columns, because the history table gets none of the computed
    ''' columns.
    ''' </summary>
    Private Sub ConfigureHistoryColumns()
        Try
            HistoryView.Columns("Id_doc").Visible = False
            HistoryView.Columns("Id").Visible = False
            HistoryView.Columns("Id_Articolo").Visible = False
            HistoryView.Columns("Id_Cliente").Visible = False
            HistoryView.Columns("Rif_Ordine_Cliente").Width = 130
            HistoryView.Columns("Business_Unit").Width = 80
            HistoryView.Columns("Serie").Width = 60
            HistoryView.Columns("Codice_Modello").Width = 120
            HistoryView.Columns("Model").Width = 150
            HistoryView.Columns("Delivery_Place_Description_Model").Width = 190
            HistoryView.Columns("Importo").Width = 80
            GridHelper.FormatNumericColumnRight(HistoryView, "Importo")
            GridHelper.AddFooterSummary(HistoryView, "Importo", String.Empty, 2)
            HistoryView.Columns("Quantita").Width = 80
            GridHelper.FormatNumericColumnRight(HistoryView, "Quantita")
            GridHelper.AddFooterSummary(HistoryView, "Quantita", String.Empty, 2)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs the same seeding as Load for the dates and combo selections. The bound grids keep
    ''' their current data until the next load.
    ''' </summary>
    Private Sub ResetFilterButton_Click(sender As Object, e As EventArgs) Handles ResetFilterButton.Click
        HighlightStartDate()
        HighlightEndDate()
        PrimaryFilterCombo.CheckAll()
        SecondaryFilterCombo.CheckAll()
    End Sub


    Private Sub PrintSummaryButton_Click(sender As Object, e As EventArgs) Handles PrintSummaryButton.Click
        Try
            ' DataSource stays Nothing until the first successful load, so printing before a
            ' search only shows a warning.
            If SummaryView.DataSource Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Effettuare prima una ricerca!"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                SummaryView.ShowPrintPreview()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows 1-based row numbers in the indicator column. Negative handles are not data rows and
    ''' keep their default text.
    ''' </summary>
    Private Sub SummaryView_CustomDrawRowIndicator(sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles SummaryView.CustomDrawRowIndicator

        Dim view As GridView = CType(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If

    End Sub


    Private Sub DetailView_CustomDrawRowIndicator(sender As Object, ByVal e As RowIndicatorCustomDrawEventArgs) Handles DetailView.CustomDrawRowIndicator

        Dim view As GridView = CType(sender, GridView)
        If e.Info.IsRowIndicator And e.RowHandle >= 0 Then
            e.Info.DisplayText = (e.RowHandle + 1).ToString()
        End If

    End Sub

    Private Sub PrintDetailButton_Click(sender As Object, e As EventArgs) Handles PrintDetailButton.Click
        Try
            If DetailView.DataSource Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Effettuare prima una ricerca!"), TranslationModule.Translate("Errore"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                DetailView.ShowPrintPreview()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens the document of the focused row through FormLauncher, passing its Id_doc, the grid and
    ''' the view. With no focused row the lookup fails, and the exception is swallowed.
    ''' </summary>
    Private Sub DetailView_DoubleClick(sender As Object, e As EventArgs) Handles DetailView.DoubleClick
        Try
            Dim thisrow As System.Data.DataRow = DetailView.GetDataRow(DetailView.FocusedRowHandle)
            FormLauncher.OpenGridDetail(Me, CInt(thisrow("Id_doc")), DetailGrid, String.Empty, Nothing, False, DetailView, False, False, True)
        Catch
        End Try
    End Sub

    Private Sub OpenDetailButton_Click(sender As Object, e As EventArgs) Handles OpenDetailButton.Click
        ' The handler ignores sender and e, so passing Nothing reuses it for the button.
        DetailView_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub EditButton_Click(sender As Object, e As EventArgs) Handles EditButton.Click

        ' The layout form receives this form and DetailView, and it is registered as an owned form
        ' before it is shown.
        Dim frm As New GridLayoutForm(Me, DetailView)
        MyBase.AddOwnedForm(frm)
        frm.Show()

    End Sub

    ''' <summary>
    ''' Same as DetailView_DoubleClick, applied to the focused history row and grid.
    ''' </summary>
    Private Sub HistoryView_DoubleClick(sender As Object, e As EventArgs) Handles HistoryView.DoubleClick
        Try
            Dim thisrow As System.Data.DataRow = HistoryView.GetDataRow(HistoryView.FocusedRowHandle)
            FormLauncher.OpenGridDetail(Me, CInt(thisrow("Id_doc")), HistoryGrid, String.Empty, Nothing, False, HistoryView, False, False, True)
        Catch
        End Try
    End Sub
End Class
