' A warehouse stock-analysis filter form. On load it checks the feature and access permissions,
' fills the start and end dates, and preselects the supplier checklist. The dates come from
' caller-supplied editors or from the range of data_m values in liquidazione_magazzino.
' BuildStockTable reads every user choice: the warehouse held in WarehouseButton.Tag and TabIndex,
' the supplier codes in CategoryCombo, the dates, IncludeCheck, and the sort field and direction.
' It then runs one query and derives per-unit costs and values for each row. The preview button
' places that table, a settings table and a supplier table in a DataSet for a report, and
' CloseButton shows the table in a grid form instead.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportFilterForm13
    ''' <summary>
    ''' Warehouse code fixed by the caller; the empty-string default makes load treat the form as
    ''' having no preset warehouse.
    ''' </summary>
    Private warehouseCode As String
    ''' <summary>
    ''' Caller's date editors, whose values are copied on load; Nothing makes load read the date
    ''' from the database instead.
    ''' </summary>
    Private startDateSource As DateEdit
    Private endDateSource As DateEdit
    Private rowCounter As Integer
    ''' <summary>
    ''' Reset to zero at the start of each preview.
    ''' </summary>
    Private totalValue As Decimal

    ''' <summary>
    ''' The parameters are stored only after InitializeComponent, so the controls exist before any
    ''' of this state is used by the Load handler.
    ''' </summary>
    Public Sub New(Optional warehouseCode As String = "", Optional startDateEdit As DateEdit = Nothing, Optional endDateEdit As DateEdit = Nothing)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().
        Me.warehouseCode = warehouseCode
        startDateSource = startDateEdit
        endDateSource = endDateEdit
    End Sub

    ''' <summary>
    ''' Puts the earliest data_m into EndDate when it is later than the 1900 floor, and keeps the
    ''' floor otherwise. The back colour tells the two cases apart: AliceBlue when the floor stays,
    ''' Azure when a database date was used.
    ''' </summary>
    Public Sub UpdateEndDate()
        Try
            Dim limitDate As Object
            Dim result As Object
            ' This string gives the same date under both day-first and month-first cultures, so
            ' the floor does not depend on regional settings.
            limitDate = CDate("01/01/1900")
            'prendo la data minima
            '******************************
            'prendo i tempi del risultato solo
            DataAccess.BaseUrl = "Select min(data_m) from liquidazione_magazzino"
            ' The query text is written into the shared DataAccess.BaseUrl first, so it holds this
            ' query only until the next method overwrites it.
            result = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            ' MIN over an empty table returns NULL, which arrives as DBNull and leaves the floor
            ' in place.
            If Not result Is DBNull.Value Then
                ' Both operands are Object, so the comparison is late-bound and compares the
                ' values as dates.
                If (result > limitDate) Then
                    limitDate = result
                End If
            End If
            ' Equality with the floor covers both the empty-table case and a stored minimum that
            ' is not later than the floor.
            If limitDate = CDate("01/01/1900") Then
                EndDate.BackColor = Color.AliceBlue
            Else
                EndDate.BackColor = Color.Azure
            End If
            ' Any failure before this point leaves EndDate unchanged, because the empty Catch
            ' swallows it.
            EndDate.EditValue = limitDate
            'terminata la lettura del dato sul database

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of UpdateEndDate: the latest data_m goes into StartDate when it is earlier than the
    ''' ceiling, and the colour shows whether the ceiling stayed.
    ''' </summary>
    Public Sub UpdateStartDate()
        Try
            Dim limitDate As Object
            Dim result As Object
            ' A #...# literal is always read as month/day/year, whatever the culture.
            limitDate = #12/31/2050#
            '******************************
            'prendo i tempi del risultato solo
            DataAccess.BaseUrl = "Select max(data_m) from liquidazione_magazzino"
            result = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not result Is DBNull.Value Then
                If (result < limitDate) Then
                    limitDate = result
                End If
            End If
            If limitDate = #12/31/2050# Then
                StartDate.BackColor = Color.AliceBlue
            Else
                StartDate.BackColor = Color.Azure
            End If
            StartDate.EditValue = limitDate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The outer Finally translates the form even when setup throws or the form has been closed.
    ''' </summary>
    Private Sub ReportFilterForm13_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            Dim excludedSuppliers As String
            Try
                ' Feature 132 must be allowed; otherwise the splash form is closed before the
                ' error box is shown.
                If Not MainMenuHelper.IsFeatureAllowed(132, "ANALISI MAGAZZINO - CBE") Then
                    DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                    DevExpress.XtraEditors.XtraMessageBox.Show(
                       TranslationModule.Translate("Avviso durante l'operazione richiesta: ") & CStr(132) & " " & AppHelper.AppInfo,
                                  TranslationModule.Translate("Notifica all'utente"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
                ' Access is refused when MainMenuHelper.SentinelValue equals 784512 and entry 7 of
                ' FormLauncher.ActiveFilter is "NO".
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(7)) = "NO" Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(
                    TranslationModule.Translate("Accesso non consentito, consultare il manuale uso del programma al paragrafo consensi accesso"),
                               TranslationModule.Translate("Notifica all'utente"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
                ' Caller-supplied editors take precedence; without them the date comes from the
                ' database range.
                If Not startDateSource Is Nothing Then
                    StartDate.EditValue = startDateSource.EditValue
                Else
                    UpdateStartDate()
                End If
                If Not endDateSource Is Nothing Then
                    EndDate.EditValue = endDateSource.EditValue
                Else
                    UpdateEndDate()
                End If

                ' BuildStockTable uses this value as a column name in DataView.Sort, so the
                ' translated text must match a column of the result table.
                SortFieldCombo.EditValue = TranslationModule.Translate("Codice")
                ' TabIndex doubles as the warehouse mode flag that BuildStockTable and both
                ' buttons read: 1 means a fixed warehouse whose code is in Tag, and 0 means no
                ' warehouse is chosen and Tag is empty.
                If warehouseCode.Length > 0 Then
                    WarehouseButton.Text = CallerVerifier.GetString2(-1145004293)
                    WarehouseButton.Tag = warehouseCode
                    WarehouseButton.TabIndex = 1
                Else
                    DataAccess.BaseUrl = CallerVerifier.GetString2(-1144841593)
                    ' The button caption shows a count from the database, for example "Seleziona
                    ' Magazzino (4)".
                    WarehouseButton.Text = String.Format("{0} ({1})", TranslationModule.Translate("Seleziona Magazzino"), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))
                    WarehouseButton.Tag = String.Empty
                    WarehouseButton.TabIndex = 0
                End If
                ' Both counts are placed in the preselection query built below.
                Dim warehouseCount, supplierCount As Integer
                warehouseCount = DataAccess2.GetIntByLookup("Select count(*) from magazzini")
                supplierCount = DataAccess2.GetIntByLookup("Select count(*) from fornitori")
                excludedSuppliers = String.Empty
                ' Suppliers are excluded only when the registry flag ANALISIMAGAZZINO.0 is true
                ' and EXCLUDINGSUPPLIER is not empty.
                If (DataAccess.RegistryStore.GetValue("ANALISIMAGAZZINO.0", False)) And (DataAccess.RegistryStore.GetValue("EXCLUDINGSUPPLIER", String.Empty).ToString.Length > 0) Then
                    ' Semicolons become commas so the list fits in SQL IN (...); for example
                    ' "A1;B2" gives " where codice not in (A1,B2)". Values are inserted verbatim,
                    ' so any quoting must already be in the stored value.
                    excludedSuppliers = DataAccess.RegistryStore.GetValue("EXCLUDINGSUPPLIER", String.Empty).ToString.Replace(";"c, ","c)
                End If
                ' "order by 3" sorts by the third column, Descrizione; the query is kept in Tag
                ' for the binding helper.
                CategoryCombo.Tag = "Select 0 as [_tag_],[codice] as [Codice], [descrizione] as [Descrizione] from fornitori" & IIf(excludedSuppliers.Length > 0, " where codice not in (" & excludedSuppliers & ")", String.Empty) & " order by 3"
                GridHelper.BindCheckedComboBoxToQuery(CategoryCombo, CategoryCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
                '*********************************************
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1145004375) & warehouseCount.ToString & " and " & supplierCount.ToString & CallerVerifier.GetString2(-1144100262)
                ' The checked items are set from the column values this query returns, joined by
                ' the helper.
                CategoryCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144066343), False)
                CategoryCombo.RefreshEditValue()

                '***************************************
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "NO" Then
                    FilterTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "DESCRIZIONE")
                Else
                    ExtraOptionsGroup.Visible = False
                End If

            Catch ex As Exception
                ' Setup errors appear as a timed alert instead of stopping the load.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one SQL statement from fragments and fills a table from it. Local or server variants
    ''' are chosen by DataAccess.IsLocalMode. The warehouse filter is either all warehouses
    ''' (TabIndex 0) or the Tag code, and the supplier filter comes from CategoryCombo. The dates
    ''' are taken from the editor texts, and an extra fragment is added when IncludeCheck is
    ''' unchecked. On any error it shows a message and returns Nothing.
    ''' </summary>
    Private Function BuildStockTable() As DataTable
        Try
            Dim row As DataRow
            Dim stockTable As New DataTable
            Dim quantity As Decimal = 0
            Dim averageCost As Decimal = 0
            Dim initialCost As Decimal = 0
            Dim query As String = CallerVerifier.GetString2(-1145004517) &
                       IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1145007662), CallerVerifier.GetString2(-1145007686)) &
                       CallerVerifier.GetString2(-1145004164) &
                       DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840938), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1145007797) &
                       DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840483), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1145007826) &
                       DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840522), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1145007847) &
                       CallerVerifier.GetString2(-1145004267) &
                       CallerVerifier.GetString2(-1144954779) &
                       CallerVerifier.GetString2(-1144954468) &
                       CallerVerifier.GetString2(-1144954153) &
                       CallerVerifier.GetString2(-1144953886) &
                       CallerVerifier.GetString2(-1144954098) &
                       CallerVerifier.GetString2(-1144953774) &
                       IIf(WarehouseButton.TabIndex = 0, "' >>> Tutti i magazzini'", CallerVerifier.GetString2(-1144840341) & WarehouseButton.Tag & ")") &
                       IIf(CategoryCombo.EditValue.ToString = String.Empty, CallerVerifier.GetString2(-1145005100), CallerVerifier.GetString2(-1145005172) & CategoryCombo.EditValue.ToString & ")") &
                       CallerVerifier.GetString2(-1144953403) &
                       AppHelper.FormatQuotedDate(StartDate.Text) &
                       CallerVerifier.GetString2(-1144790694) &
                       AppHelper.FormatQuotedDate(EndDate.Text) &
                       CallerVerifier.GetString2(-1144219520) &
                       CallerVerifier.GetString2(-1144953411) &
                       IIf(DataAccess.IsLocalMode, CallerVerifier.GetString2(-1145007662), CallerVerifier.GetString2(-1145006139)) &
                       CallerVerifier.GetString2(-1144953487) &
                       DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840938), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144066343) &
                       DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840483), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144066343) &
                       DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1144840522), CallerVerifier.GetString2(-1144100244)) &
                       CallerVerifier.GetString2(-1144066343) &
                       CallerVerifier.GetString2(-1144953520) &
                       IIf(Not IncludeCheck.Checked, CallerVerifier.GetString2(-1144953537), String.Empty) &
                       CallerVerifier.GetString2(-1144953121)
            ' The table is named "Articoli", and PreviewButton looks it up by that name to build
            ' the relation.
            stockTable = DataAccess2.FillDataTable(query, "Articoli")
            'definizione dei campi calcolati
            DataAccess.AddDecimalColumn(stockTable, "Costo Medio", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(stockTable, "Costo Iniziale", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(stockTable, "Valore Medio", True, String.Empty, 0D, -1)
            DataAccess.AddDecimalColumn(stockTable, "Valore Iniziale", True, String.Empty, 0D, -1)
            'esecuzione del refresh
            Me.Refresh()

            StockProgressBar.Properties.Step = 1
            StockProgressBar.Properties.PercentView = False
            ' The bar maximum equals the row count, and each row advances it by one step.
            StockProgressBar.Properties.Maximum = stockTable.Rows.Count
            StockProgressBar.Properties.Minimum = 0
            StockProgressBar.EditValue = 0
            'ora sistemo i prezzi medi...
            For Each row In stockTable.Rows
                StockProgressBar.PerformStep()
                ' Null or empty source values count as 0.
                If Not AppHelper.IsNullOrEmptyValue(row("Quantita")) Then
                    quantity = row("Quantita")
                Else
                    quantity = 0
                End If
                If Not AppHelper.IsNullOrEmptyValue(row("CostoMedio")) Then
                    averageCost = row("CostoMedio")
                Else
                    averageCost = 0
                End If
                If Not AppHelper.IsNullOrEmptyValue(row("ValoreMedio")) Then
                    ' The query's ValoreMedio total is the basis for the per-unit initial cost.
                    initialCost = row("ValoreMedio")
                Else
                    initialCost = 0
                End If
                ' Totals become per-unit values rounded to 2 decimals, away from zero. For
                ' example, a total of 10.00 over quantity 3 gives 3.33, so Valore Medio becomes
                ' 9.99. Zero quantity sets both to 0 instead of dividing.
                If (quantity <> 0) Then
                    averageCost = Math.Round(averageCost / quantity, 2, MidpointRounding.AwayFromZero)
                    initialCost = Math.Round(initialCost / quantity, 2, MidpointRounding.AwayFromZero)
                Else
                    averageCost = 0
                    initialCost = 0
                End If
                row.BeginEdit()
                row("Costo Medio") = averageCost
                row("Costo Iniziale") = initialCost
                row("Valore Medio") = averageCost * quantity
                row("Valore Iniziale") = initialCost * quantity
                row.EndEdit()
            Next
            'qui si termina la parte di selezione dei prodotti in base ai magazzini con i relativi CMP
            Dim sortedView As DataView
            sortedView = stockTable.DefaultView
            ' The sort expression is the column name plus direction, for example "Codice desc".
            sortedView.Sort = SortFieldCombo.EditValue & IIf(SortDescendingCheck.Checked, " desc", " asc")
            ' ToTable materialises the sorted order; the copy is detached from stockTable.
            Return sortedView.ToTable.Copy

        Catch ex As Exception
            ' Callers then read .Copy or pass on the Nothing result, and any resulting error lands
            ' in their own Catch.
            XtraMessageBox.Show(ex.Message.ToString)
            Return Nothing
        End Try
    End Function

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Try
                ' A property of the Tag value is read by name at run time; when it is 0 while a
                ' fixed warehouse is set (TabIndex 1), no report is built.
                If CallByName(WarehouseButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And WarehouseButton.TabIndex = 1 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Impossibile visualizzare il report, verificare che il magazzino selezionato sia specificato"), TranslationModule.Translate("Notifica all'utente"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                totalValue = 0
                Dim stockTable As DataTable
                Dim reportData As DataSet
                stockTable = BuildStockTable()
                reportData = New DataSet
                ' Articoli is added first, so Tables(0) is the report's data member.
                reportData.Tables.Add(stockTable.Copy)
                reportData.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary, "Rapporti2").Copy)
                '******lista dei fornitori
                reportData.Tables.Add(DataAccess2.FillDataTable(ExportHelper.BuildLabelLine(String.Empty, String.Empty), "Fornitori").Copy)
                ' Links the Articoli and Fornitori tables on their Magazzino and _key_ columns.
                reportData = DataAccess2.AddRelation(reportData, reportData.Tables.Item("Articoli"), reportData.Tables.Item("Fornitori"), "Magazzino", "_key_", False, CallerVerifier.GetString2(-1144054754))
                ' The wait form is closed in both the Catch and the Finally.
                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "NO" Then
                    Dim customReport As XtraReport
                    customReport = GridHelper.LoadReportLayout(FilterTextEdit.Text, False)
                    ' When the custom layout cannot be loaded, nothing is previewed and no message
                    ' is shown.
                    If Not customReport Is Nothing Then
                        ' DATAINIZIO and DATAFINE must exist in the layout; a missing name throws
                        ' and is reported by the Catch.
                        customReport.Parameters.Item("DATAINIZIO").Value = StartDate.EditValue
                        customReport.Parameters.Item("DATAFINE").Value = EndDate.EditValue
                        customReport.DataSource = reportData
                        customReport.DataMember = reportData.Tables(0).TableName
                        TranslationModule.TranslateReport(customReport)
                        customReport.ShowPreview()
                    End If
                Else
                    Dim statement As New StatementReport
                    statement.Parameters.Item("DATAINIZIO").Value = StartDate.EditValue
                    statement.Parameters.Item("DATAFINE").Value = EndDate.EditValue
                    statement.DataSource = reportData
                    statement.DataMember = reportData.Tables(0).TableName

                    TranslationModule.TranslateReport(statement)
                    statement.ShowPreview()
                End If

            Catch ex As Exception
                XtraMessageBox.Show(ex.Message.ToString)
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            End Try
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same stock table and shows it in a grid form rather than a report, with the same
    ''' warehouse check as the preview.
    ''' </summary>
    Private Sub CloseButton_Click(sender As Object, e As EventArgs) Handles CloseButton.Click
        Try
            Try
                Me.Cursor = Cursors.WaitCursor
                If CallByName(WarehouseButton.Tag, CallerVerifier.GetString2(-1144099737), CallType.Get) = 0 And WarehouseButton.TabIndex = 1 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Impossibile visualizzare il report, verificare che il magazzino selezionato sia specificato"), TranslationModule.Translate("Notifica all'utente"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                Dim stockTable As DataTable
                stockTable = BuildStockTable()
                Dim selectionColumns As List(Of String) = New List(Of String)
                Dim layoutNames As List(Of String) = New List(Of String)
                Dim groupColumns As List(Of String) = New List(Of String)
                ' These lists configure GridForm8: a selection column, a saved layout name, and
                ' grouping by Magazzino then CodiceFornitore.
                selectionColumns.Add("Selezione")
                layoutNames.Add("Analisi_Giacenze_M")
                groupColumns.Add("Magazzino")
                groupColumns.Add("CodiceFornitore")
                ' An existing owned form is brought forward when ActivateOwnedForm finds it, so a
                ' second grid is not opened.
                If Not FormLauncher.ActivateOwnedForm(Me, "ApriFE") Then
                    Dim tableForm As New GridForm8(String.Empty, TranslationModule.Translate("Analisi da magazzino"), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, selectionColumns, layoutNames, groupColumns, Nothing, stockTable)
                    Me.AddOwnedForm(tableForm)
                    tableForm.Show()
                End If
            Catch

            End Try
        Finally
            ' The cursor is restored in Finally, including on the early Exit Sub and on swallowed
            ' errors.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Reloads both dates from the database and reselects suppliers. This query has no where
    ''' clause, so unlike load no registry exclusion applies and all rows of fornitori become
    ''' selected.
    ''' </summary>
    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        Try
            UpdateStartDate()
            UpdateEndDate()
            DataAccess.BaseUrl = "Select 0 as [_tag_], [codice] as [Codice], [descrizione] as [Descrizione] from fornitori"
            CategoryCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.BaseUrl, CallerVerifier.GetString2(-1144066343), False)
            CategoryCombo.RefreshEditValue()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' The count is the number of comma-separated codes, so "A,B,C" gives 3 and an empty value
    ''' gives 0.
    ''' </summary>
    Private Sub CategoryCombo_EditValueChanged(sender As Object, e As EventArgs) Handles CategoryCombo.EditValueChanged

        Try
            Dim selectedCount As Int16
            If CategoryCombo.EditValue = String.Empty Then
                selectedCount = 0
            Else
                selectedCount = CategoryCombo.EditValue.ToString.Split(","c).Length
            End If
            SelectionCountLabel.Text = String.Format("{0} ({1})", TranslationModule.Translate("Seleziona i fornitori..."), selectedCount)
        Catch
        End Try

    End Sub

    Private Sub WarehouseButton_Click(sender As Object, e As EventArgs) Handles WarehouseButton.Click
        ' The selector receives WarehouseButton itself and is shown modally; this handler reads no
        ' result afterwards.
        Dim pageSelector As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, WarehouseButton, TranslationModule.Translate("Seleziona Magazzino"))
        Me.AddOwnedForm(pageSelector)
        pageSelector.ShowDialog()
    End Sub

    Private Sub FilterPickButton_Click(sender As Object, e As EventArgs) Handles FilterPickButton.Click
        ' The current text is passed as the starting value, and the returned text replaces it.
        FilterTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), FilterTextEdit.Text, False, "DESCRIZIONE", String.Empty)
    End Sub

    Private Sub SortDescendingCheck_CheckedChanged(sender As Object, e As EventArgs) Handles SortDescendingCheck.CheckedChanged
        ' Called on every toggle, so the check's label follows the sort direction that
        ' BuildStockTable reads.
        AppHelper.UpdateCheckLabel(SortDescendingCheck)
    End Sub
End Class
