' Collects the parameters for a set of date-range reports (a start and end date, three checked
' lists, an optional restriction to chosen ids and up to three sort columns), then builds SQL from
' them to fill a DataSet for a report preview or a grid window. Load fills the controls from the
' database, the registry and the passed-in date editors. The buttons validate the selection and
' call GetAuftragsSpalten or GetDatendbData. Those run GetSQLSTRING and the GetAUSW builders
' through one adapter and link the tables with DataRelations. DetailsButton.Tag and TabIndex,
' RegionCombo's checked count and the shared DB and BeiBe fields carry state between these steps.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

''' <summary>
''' Every query builder reads the live control values, so the SQL always matches what is on screen
''' when a button is pressed. DetailsButton does two jobs: its Tag holds an id list and its TabIndex
''' is a mode flag (0 = no restriction, 1 = restrict to the ids in Tag).
''' </summary>
Public NotInheritable Class ReportParametersForm6
    ''' <summary>
    ''' Id list handed in by the opening form. When it is not empty, Load and
    ''' ComposeFilterButton_Click switch DetailsButton into restricted mode with this value as its
    ''' Tag.
    ''' </summary>
    Dim _Requestfrom As String
    ''' <summary>
    ''' Optional date editor from the calling form. When it is given, Load copies its value into
    ''' EndDate instead of asking the database.
    ''' </summary>
    Private ZeitraumVonDate As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Optional date editor from the calling form. When it is given, Load copies its value into
    ''' StartDate instead of calling UpdateMinDate.
    ''' </summary>
    Private ZeitraumBisDate As DevExpress.XtraEditors.DateEdit
    Private showview As Integer
    ''' <summary>
    ''' Number of entries checked in RegionCombo, set by RegionCombo_EditValueChanged.
    ''' AllRegionsChecked compares it with the combo's item count, and until that handler first runs
    ''' it is 0.
    ''' </summary>
    Dim availableAktions As Integer
    ''' <summary>
    ''' Last DataSet built by GetAuftragsSpalten or GetDatendbData. Each call replaces it with a new
    ''' instance, so a caller must use the returned value before the next build.
    ''' </summary>
    Dim DB As DataSet
    ''' <summary>
    ''' Scratch list shared by the GetAUSW builders. Each one clears and refills it before joining
    ''' it into an IN-style value list, so leftovers from an earlier call never leak into a new
    ''' query.
    ''' </summary>
    Dim BeiBe As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Count read from the database in Load for the unrestricted DetailsButton caption.
    ''' LookupEdit_EditValueChanged also passes it to UpdateCountButton.
    ''' </summary>
    Private salesorder As Integer

    ''' <summary>
    ''' All parameters are optional, so the form can open with no restriction and with dates read
    ''' from the database.
    ''' </summary>
    Public Sub New(Optional Requestfrom As String = "", Optional ByVal von As DevExpress.XtraEditors.DateEdit = Nothing, Optional ByVal Bis As DevExpress.XtraEditors.DateEdit = Nothing)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _Requestfrom = Requestfrom
        ' Only the references are kept here. The values are read later in Load, so edits made on
        ' the calling form before Load runs are still picked up.
        ZeitraumVonDate = von
        ZeitraumBisDate = Bis
    End Sub

    ''' <summary>
    ''' Works out the earliest usable start date. It starts from a fixed baseline date and runs
    ''' three scalar queries. A result replaces the current value only when it is later, so the
    ''' latest of the baseline and the three results wins. Example: if the results are a date after
    ''' the baseline, then DBNull, then an earlier date, the first result is kept.
    ''' </summary>
    Public Sub UpdateMinDate()

        Try
            ' Declared As Object so that the late-bound > comparison below works on whatever the
            ' query returns.
            Dim von As Object = CDate(CallerVerifier.GetString2(-1144842496))

            Dim _von As Object

            ' DataAccess.BaseUrl is shared state that holds the query text here. It is set just
            ' before each ExecuteScalarObject call, so the previous value is overwritten every
            ' time.
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144842473)
            _von = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            ' A DBNull result (for example from an empty table) is skipped, so the current value
            ' stays.
            If Not _von Is DBNull.Value Then
                If _von > von Then
                    von = _von
                End If
            End If

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142287550)
            _von = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not _von Is DBNull.Value Then
                If _von > von Then
                    von = _von
                End If
            End If

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142287167)
            _von = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not _von Is DBNull.Value Then
                If _von > von Then
                    von = _von
                End If
            End If

            ' The colour tells the user where the date came from: AliceBlue when no query moved it
            ' past the baseline, Azure when the database supplied a later date.
            If von = CDate(CallerVerifier.GetString2(-1144842496)) Then
                StartDate.BackColor = Color.AliceBlue
            Else
                StartDate.BackColor = Color.Azure
            End If
            ' Any failure (bad date text, query error, or a result that cannot be compared with a
            ' date) lands in the empty Catch below. StartDate then keeps its old value and no
            ' message is shown.
            StartDate.EditValue = von
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of UpdateMinDate for EndDate. It starts from a fixed late baseline and keeps the
    ''' earliest of the three non-null query results, so the end date narrows to the smallest value
    ''' the database reports.
    ''' </summary>
    Public Sub UpdateMaxDate()
        Try

            Dim bis As Object = CDate(CallerVerifier.GetString2(-1144841779))
            Dim _bis As Object

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144841764)
            _bis = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not _bis Is DBNull.Value Then
                ' Late-bound < comparison. The stored value is replaced only by a strictly earlier
                ' date, so equal values leave it unchanged.
                If _bis < bis Then
                    bis = _bis
                End If
            End If

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142287282)
            _bis = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not _bis Is DBNull.Value Then
                If _bis < bis Then
                    bis = _bis
                End If
            End If

            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142286899)
            _bis = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Not _bis Is DBNull.Value Then
                If _bis < bis Then
                    bis = _bis
                End If
            End If

            ' AliceBlue means the baseline survived all three queries. Azure means one of them
            ' narrowed it.
            If bis = CDate(CallerVerifier.GetString2(-1144841779)) Then
                EndDate.BackColor = Color.AliceBlue
            Else
                EndDate.BackColor = Color.Azure
            End If
            EndDate.EditValue = bis

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Builds the initial state of the form. It checks the feature licence, fills both dates, sets
    ''' the default sort, chooses the DetailsButton mode, binds the lookup and the three checked
    ''' lists, and decides whether the custom-layout group is shown. The Finally step translates the
    ''' form whatever happened before it.
    ''' </summary>
    Private Sub ReportParametersForm6_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' Feature 109 is tested first. The splash screen is closed before the error box, so
            ' the box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(109, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 109 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            'Zeitraum Abfrage prüfen ob vom formular uebergeben
            If Not ZeitraumVonDate Is Nothing Then
                ' The editor passed as von fills EndDate, and the one passed as Bis fills
                ' StartDate. Only when an editor is missing is that date read from the database.
                EndDate.EditValue = ZeitraumVonDate.EditValue
            Else
                UpdateMaxDate()
            End If

            If Not ZeitraumBisDate Is Nothing Then
                StartDate.EditValue = ZeitraumBisDate.EditValue
            Else
                UpdateMinDate()
            End If

            ' SecondCombo is the main sort key and gets a translated default. FirstCombo and
            ' ThirdCombo start empty, so GetOrderBy sorts by the main column alone until the user
            ' picks more.
            SecondCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
            FirstCombo.EditValue = String.Empty
            ThirdCombo.EditValue = String.Empty

            ' Restricted mode: the Tag gets the passed-in ids and TabIndex 1 tells every query
            ' builder to add the restriction clause.
            If _Requestfrom.Length > 0 Then
                DetailsButton.Tag = _Requestfrom
                DetailsButton.TabIndex = 1
                DetailsButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)))
            Else
                ' Unrestricted mode: the Tag is cleared and TabIndex 0 makes every builder leave
                ' out the restriction. The caption shows the count returned by the scalar query,
                ' and that count is also kept in salesorder.
                DataAccess.BaseUrl = CallerVerifier.GetString2(-1142289288)
                salesorder = DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl)
                DetailsButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)), salesorder)
                DetailsButton.Tag = String.Empty
                DetailsButton.TabIndex = 0
            End If

            ' The report path is saved in AppHelper.LastReportPath as shared state and also in
            ' LookupEdit.Tag, which BindLookUpFromFile then reads as its source.
            AppHelper.LastReportPath = CallerVerifier.GetString2(-1142287026)
            LookupEdit.Tag = AppHelper.LastReportPath
            GridHelper.BindLookUpFromFile(LookupEdit, CStr(LookupEdit.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144118279), String.Empty, False, 12)

            Dim AuswahlR As String = String.Empty
            ' And (not AndAlso) evaluates both registry reads even when the flag is False. The
            ' list is used only when the flag is set and the stored text is not empty. Semicolons
            ' become commas so the value can go straight into the SQL list.
            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                AuswahlR = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The query is stored in the Tag so the bound list can be refreshed from the same text
            ' later. The extra clause is added only when the registry supplied a selection.
            CodeCombo.Tag = CallerVerifier.GetString2(-1142196832) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841677) &
                IIf(AuswahlR.Length > 0, CallerVerifier.GetString2(-1144841228) & AuswahlR & CallerVerifier.GetString2(-1144051193), String.Empty) &
                CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(CodeCombo, CStr(CodeCombo.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' Every entry starts checked. For RegionCombo this makes AllRegionsChecked True, so
            ' the region clauses are left out of the queries by default.
            CodeCombo.CheckAll()

            Dim AuswahlE As String = String.Empty
            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143215112), False) And DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString.Length > 0 Then
                AuswahlE = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' Same pattern as CodeCombo, driven by a second pair of registry keys.
            ListCombo.Tag = CallerVerifier.GetString2(-1142235417) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1142235447)) & CallerVerifier.GetString2(-1142235479) &
                IIf(AuswahlE.Length > 0, CallerVerifier.GetString2(-1142235526) & AuswahlE & CallerVerifier.GetString2(-1144051193), String.Empty) &
                CallerVerifier.GetString2(-1142235608)
            GridHelper.BindCheckedComboBoxToQuery(ListCombo, CStr(ListCombo.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            ListCombo.CheckAll()

            RegionCombo.Tag = CallerVerifier.GetString2(-1142196855)
            GridHelper.BindCheckedComboBoxToQuery(RegionCombo, CStr(RegionCombo.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144246832))
            RegionCombo.CheckAll()

            'auslesen der Vorlage und anzeigen des Vorlagennamens
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = CallerVerifier.GetString2(-1144101506) Then
                SearchText.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142196968))
            Else
                FilterGroup.Visible = False
            End If
        Catch ex As Exception
            ' Errors during setup show a timed alert for 10000 ms and do not close the form, so it
            ' can open partly filled.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the report built from GetDatendbData. When the custom-layout condition holds, it loads
    ''' the layout file named in SearchText. Otherwise it uses DesignedReport4. The report
    ''' parameters get both dates, the report is translated, previewed, and a log entry of type 11
    ''' is written.
    ''' </summary>
    Private Sub MinDateButton_Click(sender As Object, e As EventArgs) Handles MinDateButton.Click

        Try
            ' The Finally block resets the cursor, including on the early Exit Sub paths after the
            ' warnings.
            Me.Cursor = Cursors.WaitCursor

            ' Restricted mode without any ids would produce an empty restriction, so the user is
            ' warned and nothing is built.
            If DetailsButton.Tag.ToString.Length = 0 And DetailsButton.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144919539)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' At least one region must be checked. An empty EditValue means no region was chosen.
            If RegionCombo.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = CallerVerifier.GetString2(-1144101506) Then
                Dim xtr As XtraReport
                ' The second argument is False here, while PreviewButton_Click passes True with a
                ' fixed layout name.
                xtr = GridHelper.LoadReportLayout(SearchText.Text, False)

                If Not xtr Is Nothing Then
                    ' The report parameters are set before DataSource is assigned, so both are in
                    ' place before the preview renders.
                    xtr.Parameters(CallerVerifier.GetString2(-1144180139)).Value = EndDate.EditValue
                    xtr.Parameters(CallerVerifier.GetString2(-1144179718)).Value = StartDate.EditValue
                    xtr.DataSource = GetDatendbData()
                    TranslationModule.TranslateReport(xtr)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xtr)
                    MainMenuHelper.WriteLog(11, TranslationModule.Translate(CallerVerifier.GetString2(-1142196493)))
                End If
            Else
                Dim rpt As New DesignedReport4
                rpt.Parameters(CallerVerifier.GetString2(-1144180139)).Value = EndDate.EditValue
                rpt.Parameters(CallerVerifier.GetString2(-1144179718)).Value = StartDate.EditValue
                rpt.DataSource = GetDatendbData()
                TranslationModule.TranslateReport(rpt)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(rpt)
                MainMenuHelper.WriteLog(11, TranslationModule.Translate(CallerVerifier.GetString2(-1142196493)))
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds the four-table DataSet for the grouped preview. The main table comes from
    ''' GetSQLSTRING, then the tables from GetAUSW2, GetAUSW3 and GetAUSW5. One adapter is reused by
    ''' swapping CommandText, so all four queries run on the same connection in this order. The
    ''' tables are then chained main to second to third to fourth with DataRelations. Returns
    ''' Nothing after showing the error, except that OperationCanceledException passes through to
    ''' the caller.
    ''' </summary>
    Private Function GetAuftragsSpalten() As DataSet

        Try
            DB = New DataSet()

            ' Local mode uses SqlClient with ConnectionString3 after reopening it. Otherwise OleDb
            ' runs on the shared connection. Both branches fill the same table names, so the code
            ' after the If does not care which one ran.
            If DataAccess.IsLocalMode Then
                Dim sqlConnection2 As SqlClient.SqlDataAdapter

                sqlConnection2 = Nothing
                DataAccess.ReopenConnection(DataAccess.ConnectionString3)
                sqlConnection2 = New SqlClient.SqlDataAdapter(GetSQLSTRING(), DataAccess.ConnectionString3)
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144368560))
                sqlConnection2.SelectCommand.CommandText = GetAUSW2()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144746991))
                sqlConnection2.SelectCommand.CommandText = GetAUSW3()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1142196578))
                sqlConnection2.SelectCommand.CommandText = GetAUSW5()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1142196629))

            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim sqlConnection2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(GetSQLSTRING(), DataAccess2.SharedConnection)
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144368560))
                sqlConnection2.SelectCommand.CommandText = GetAUSW2()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144746991))
                sqlConnection2.SelectCommand.CommandText = GetAUSW3()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1142196578))
                sqlConnection2.SelectCommand.CommandText = GetAUSW5()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1142196629))

            End If

            ' The two-column key on the second table makes its rows unique per pair. It has to be
            ' in place before JoinColumnValues and the relations below use the table.
            DB.Tables(CallerVerifier.GetString2(-1144746991)).PrimaryKey = {DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1142051124))}

            ' When IncludeRangeCheck is ticked the main table is left unfiltered. Otherwise its
            ' default view only shows rows whose key value also appears in the second table.
            If IncludeRangeCheck.Checked = False Then

                ' Gathers the key column of the second table into one string for the RowFilter. If
                ' the second table is empty the string is empty and no filter is set, so all main
                ' rows stay visible.
                Dim SetfilterAuftragsdaten As String = DataAccess2.JoinColumnValues(DB.Tables(CallerVerifier.GetString2(-1144746991)), CallerVerifier.GetString2(-1144456678))

                If SetfilterAuftragsdaten.Length > 0 Then
                    'nur wenn was bei der Abfrage _auswahl vorhanden auftragsdaten anpassen
                    DB.Tables(CallerVerifier.GetString2(-1144368560)).DefaultView.RowFilter = CallerVerifier.GetString2(-1142235144) & SetfilterAuftragsdaten
                End If
            End If

            Dim parentcolumn_eintrag() As DataColumn
            Dim childcolumn_eintrag() As DataColumn
            Dim rel_eintrag As DataRelation

            parentcolumn_eintrag = {DB.Tables(CallerVerifier.GetString2(-1144368560)).Columns(CallerVerifier.GetString2(-1144456678))}
            childcolumn_eintrag = {DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1144456678))}
            ' This constructor creates constraints by default. The parent key column must then be
            ' unique, and every child value must exist in the parent, or Relations.Add throws and
            ' the method returns Nothing.
            rel_eintrag = New DataRelation(CallerVerifier.GetString2(-1142196635), parentcolumn_eintrag, childcolumn_eintrag)
            DB.Relations.Add(rel_eintrag)

            parentcolumn_eintrag = {DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1142051124))}
            childcolumn_eintrag = {DB.Tables(CallerVerifier.GetString2(-1142196578)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1142196578)).Columns(CallerVerifier.GetString2(-1142051124))}
            ' The False argument skips constraint creation, so second-table rows with no match in
            ' the third table (or the reverse) are allowed.
            rel_eintrag = New DataRelation(CallerVerifier.GetString2(-1142196620), parentcolumn_eintrag, childcolumn_eintrag, False)
            DB.Relations.Add(rel_eintrag)

            ' The third-to-fourth link uses three columns: the two key columns plus one more.
            parentcolumn_eintrag = {DB.Tables(CallerVerifier.GetString2(-1142196578)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1142196578)).Columns(CallerVerifier.GetString2(-1142051124)), DB.Tables(CallerVerifier.GetString2(-1142196578)).Columns(CallerVerifier.GetString2(-1144506837))}
            childcolumn_eintrag = {DB.Tables(CallerVerifier.GetString2(-1142196629)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1142196629)).Columns(CallerVerifier.GetString2(-1142051124)), DB.Tables(CallerVerifier.GetString2(-1142196629)).Columns(CallerVerifier.GetString2(-1144506837))}
            rel_eintrag = New DataRelation(CallerVerifier.GetString2(-1142196666), parentcolumn_eintrag, childcolumn_eintrag, False)
            DB.Relations.Add(rel_eintrag)

            'Immer als Letzte Datatable hinzufügen "Columns"
            DB.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)
            Return DB

        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Lighter DataSet for the detail report and the grid. It has three tables (GetSQLSTRING,
    ''' GetAUSW2, GetAUSW5), skips GetAUSW3, and links main to second and second to fourth. Unlike
    ''' GetAuftragsSpalten, the main-table filter is always applied, with no IncludeRangeCheck
    ''' switch.
    ''' </summary>
    Private Function GetDatendbData() As DataSet

        Try
            DB = New DataSet()

            If DataAccess.IsLocalMode Then
                Dim sqlConnection2 As SqlClient.SqlDataAdapter

                sqlConnection2 = Nothing
                DataAccess.ReopenConnection(DataAccess.ConnectionString3)
                sqlConnection2 = New SqlClient.SqlDataAdapter(GetSQLSTRING(), DataAccess.ConnectionString3)
                ' The table names match those used in GetAuftragsSpalten, so report layouts and
                ' DataGridForm2 can bind to either DataSet by the same names.
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144368560))
                sqlConnection2.SelectCommand.CommandText = GetAUSW2()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144746991))
                sqlConnection2.SelectCommand.CommandText = GetAUSW5()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1142196629))

            Else
                DataAccess2.EnsureOpen(DataAccess2.SharedConnection)
                Dim sqlConnection2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(GetSQLSTRING(), DataAccess2.SharedConnection)
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144368560))
                sqlConnection2.SelectCommand.CommandText = GetAUSW2()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1144746991))
                sqlConnection2.SelectCommand.CommandText = GetAUSW5()
                sqlConnection2.Fill(DB, CallerVerifier.GetString2(-1142196629))

            End If

            DB.Tables(CallerVerifier.GetString2(-1144746991)).PrimaryKey = {DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1142051124))}

            Dim SetfilterAuftragsdaten As String = DataAccess2.JoinColumnValues(DB.Tables(CallerVerifier.GetString2(-1144746991)), CallerVerifier.GetString2(-1144456678))

            If SetfilterAuftragsdaten.Length > 0 Then
                'nur wenn was bei der Abfrage _auswahl vorhanden auftragsdaten anpassen
                DB.Tables(CallerVerifier.GetString2(-1144368560)).DefaultView.RowFilter = CallerVerifier.GetString2(-1142235144) & SetfilterAuftragsdaten
            End If

            Dim Kunden() As DataColumn
            Dim Artikelnummer() As DataColumn
            Dim rel As DataRelation

            Kunden = {DB.Tables(CallerVerifier.GetString2(-1144368560)).Columns(CallerVerifier.GetString2(-1144456678))}
            Artikelnummer = {DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1144456678))}
            ' As above, this default constructor creates constraints, so duplicate parent keys or
            ' orphan child keys make Add throw.
            rel = New DataRelation(CallerVerifier.GetString2(-1142196635), Kunden, Artikelnummer)
            DB.Relations.Add(rel)

            Kunden = {DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1144746991)).Columns(CallerVerifier.GetString2(-1142051124))}
            Artikelnummer = {DB.Tables(CallerVerifier.GetString2(-1142196629)).Columns(CallerVerifier.GetString2(-1144113049)), DB.Tables(CallerVerifier.GetString2(-1142196629)).Columns(CallerVerifier.GetString2(-1142051124))}
            ' This two-column relation uses the same key pair as the second table's primary key
            ' and skips constraints, so fourth-table rows need no matching second-table row.
            rel = New DataRelation(CallerVerifier.GetString2(-1142196666), Kunden, Artikelnummer, False)
            DB.Relations.Add(rel)

            'Immer als Letzte Datatable hinzufügen "Columns"
            DB.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

            Return DB
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Opens the data as an editable grid window rather than a report. It applies the same two
    ''' checks as the report buttons, then builds the column lists that DataGridForm2 uses and opens
    ''' it without blocking this form.
    ''' </summary>
    Private Sub MaxDateButton_Click(sender As Object, e As EventArgs) Handles MaxDateButton.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            If DetailsButton.Tag.ToString.Length = 0 And DetailsButton.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144919539)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If RegionCombo.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' auswahl and auswahlDBS are filled in lockstep, so the entry at each index in one
            ' list pairs with the same index in the other. Three pairs are added.
            Dim auswahl As List(Of String) = New List(Of String)()
            Dim auswahlDBS As List(Of String) = New List(Of String)()
            Dim auswahlSearch As List(Of String) = New List(Of String)()

            auswahl.Add(CallerVerifier.GetString2(-1144456678))
            auswahlDBS.Add(CallerVerifier.GetString2(-1144101327))
            auswahl.Add(CallerVerifier.GetString2(-1144124964))
            auswahlDBS.Add(CallerVerifier.GetString2(-1144212439))
            auswahl.Add(CallerVerifier.GetString2(-1144123753))
            auswahlDBS.Add(CallerVerifier.GetString2(-1144250686))

            'selectet Spalte, Rdisplayfer , Search Filter (DB)
            auswahlSearch.Add(CallerVerifier.GetString2(-1144789137))
            auswahlSearch.Add(CallerVerifier.GetString2(-1142196651))
            auswahlSearch.Add(CallerVerifier.GetString2(-1144113049))
            auswahlSearch.Add(CallerVerifier.GetString2(-1144212385))
            auswahlSearch.Add(CallerVerifier.GetString2(-1144368536))
            auswahlSearch.Add(CallerVerifier.GetString2(-1144046671))
            auswahlSearch.Add(CallerVerifier.GetString2(-1144216835))

            ' When ActivateOwnedForm returns False, a new grid window is created. The data is
            ' built only in that case.
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1142196704)) Then
                ' The three table names passed match those filled by GetDatendbData. 1024 and 728
                ' are the window width and height, and the ten True flags are passed straight to
                ' DataGridForm2.
                Dim myXtraForm As New DataGridForm2(GetDatendbData(), CallerVerifier.GetString2(-1144368560), CallerVerifier.GetString2(-1144746991), CallerVerifier.GetString2(-1142196629), TranslationModule.Translate(CallerVerifier.GetString2(-1142276411)), 1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, True, auswahl, auswahlDBS, auswahlSearch)
                ' Registering the grid as an owned form lets ActivateOwnedForm find it on the next
                ' click.
                AddOwnedForm(myXtraForm)
                myXtraForm.Show()
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Builds the main-table query. Each BuildDisplayText call adds a column fragment that depends
    ''' on a feature flag, with separator fragments between them. The restriction clause (the raw
    ''' ids in DetailsButton.Tag) is added only when TabIndex is not 0, and GetOrderBy is appended
    ''' last. Because GetOrderBy can throw OperationCanceledException, any build that starts here
    ''' can be cancelled at this point.
    ''' </summary>
    Private Function GetSQLSTRING() As String

        Return CallerVerifier.GetString2(-1142250986) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144367957), CallerVerifier.GetString2(-1144105735), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316631), CallerVerifier.GetString2(-1144106143), MainMenuHelper.FeatureSevenEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317358), CallerVerifier.GetString2(-1144118336), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316990), CallerVerifier.GetString2(-1144234784), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144317130), CallerVerifier.GetString2(-1144118350), MainMenuHelper.FeatureThreeEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316650), CallerVerifier.GetString2(-1142277134), MainMenuHelper.FeatureFourEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316245), CallerVerifier.GetString2(-1144316228), MainMenuHelper.FeatureFourEnabled, String.Empty) & CallerVerifier.GetString2(-1144120393) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316305), CallerVerifier.GetString2(-1142276952), MainMenuHelper.FeatureFiveEnabled, String.Empty) & CallerVerifier.GetString2(-1144066343) &
            MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1144316300), CallerVerifier.GetString2(-1144328669), MainMenuHelper.FeatureSixEnabled, String.Empty) & CallerVerifier.GetString2(-1142250607) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143850921) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            GetOrderBy()

    End Function

    ''' <summary>
    ''' Builds the selection query over the chosen codes, lists, regions, date range and optional
    ''' ids. The region clause appears three times and each copy is dropped when all regions are
    ''' checked. The text of EndDate comes before that of StartDate in the date clauses.
    ''' </summary>
    Private Function GetAUSW() As String

        ' BeiBe is cleared first because it is a field shared with GetAUSW2 and GetAUSW_eintrag.
        BeiBe.Clear()
        BeiBe.Add(CStr(CodeCombo.EditValue))
        BeiBe.Add(CStr(ListCombo.EditValue))

        ' IncludeSubCheck adds one fixed value to the list of values, next to the checked codes
        ' and lists.
        If IncludeSubCheck.Checked Then
            BeiBe.Add(CallerVerifier.GetString2(-1144806644))
        End If

        ' IIf evaluates both branches, so RegionCombo.EditValue is read even when all regions are
        ' checked. Only the chosen result goes into the query.
        Return CallerVerifier.GetString2(-1142196733) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142195576) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142195360) & CallerVerifier.GetString2(-1142194781) &
            CallerVerifier.GetString2(-1143232503) & CallerVerifier.GetString2(-1142194466) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142194686) &
            CallerVerifier.GetString2(-1142210205) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142209937) & CallerVerifier.GetString2(-1142209739) & CallerVerifier.GetString2(-1142209306) & CallerVerifier.GetString2(-1142209292) &
            CallerVerifier.GetString2(-1142208937) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142208685) & CallerVerifier.GetString2(-1142208007) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142208086) &
            CallerVerifier.GetString2(-1142207863) & CallerVerifier.GetString2(-1142207914) &
            AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(BeiBe))) &
            CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(EndDate.Text) &
            CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(StartDate.Text) &
            CallerVerifier.GetString2(-1144100262) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142245698) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1142207945)

    End Function

    ''' <summary>
    ''' Second-table query. Local mode returns GetAUSW_eintrag's text for SqlClient. Otherwise an
    ''' OleDb form is built here from the same inputs: the value list, the three region clauses,
    ''' both dates and the optional id restriction.
    ''' </summary>
    Private Function GetAUSW2() As String

        If DataAccess.IsLocalMode Then
            Return GetAUSW_eintrag()
        Else
            ' Only this branch needs its own BeiBe refill. GetAUSW_eintrag refills the list itself
            ' in the local branch.
            BeiBe.Clear()
            BeiBe.Add(CStr(CodeCombo.EditValue))
            BeiBe.Add(CStr(ListCombo.EditValue))

            If IncludeSubCheck.Checked Then
                BeiBe.Add(CallerVerifier.GetString2(-1144806644))
            End If

            ' The first column fragment follows FeatureOneEnabled through BuildDisplayText, the
            ' same flag GetSQLSTRING uses for its first column.
            Return CallerVerifier.GetString2(-1142257450) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142257647), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1142207984) &
                IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1142206967) & CallerVerifier.GetString2(-1142206664) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142206351) &
                CallerVerifier.GetString2(-1142205824) & CallerVerifier.GetString2(-1143232503) & CallerVerifier.GetString2(-1142205551) & CallerVerifier.GetString2(-1144960889) &
                CallerVerifier.GetString2(-1142205267) & CallerVerifier.GetString2(-1142205154) & CallerVerifier.GetString2(-1142210205) &
                IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1142204537) & CallerVerifier.GetString2(-1142204247) & CallerVerifier.GetString2(-1142209739) & CallerVerifier.GetString2(-1142203964) &
                CallerVerifier.GetString2(-1142203990) & CallerVerifier.GetString2(-1142203899) & CallerVerifier.GetString2(-1142208937) &
                IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1142204537) & CallerVerifier.GetString2(-1142203256) & CallerVerifier.GetString2(-1142208007) & CallerVerifier.GetString2(-1144960889) &
                CallerVerifier.GetString2(-1142202949) & CallerVerifier.GetString2(-1142202761) & CallerVerifier.GetString2(-1142207914) &
                AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(BeiBe))) &
                CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(EndDate.Text) &
                CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(StartDate.Text) &
                CallerVerifier.GetString2(-1144100262) &
                IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142245698) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1144219520)
        End If

    End Function

    ''' <summary>
    ''' Local-mode (SqlClient) version of the second-table query. It uses the same controls and
    ''' clauses as the OleDb branch of GetAUSW2 with different fixed fragments, and it appends one
    ''' extra closing fragment.
    ''' </summary>
    Private Function GetAUSW_eintrag() As String

        BeiBe.Clear()
        BeiBe.Add(CStr(CodeCombo.EditValue))
        BeiBe.Add(CStr(ListCombo.EditValue))

        If IncludeSubCheck.Checked Then
            BeiBe.Add(CallerVerifier.GetString2(-1144806644))
        End If

        ' The region clause is built the same way in all the builders, so checking every region
        ' removes the filter in each query at once.
        Return CallerVerifier.GetString2(-1142252215) & MainMenuHelper.BuildDisplayText(CallerVerifier.GetString2(-1142257647), CallerVerifier.GetString2(-1144046671), MainMenuHelper.FeatureOneEnabled, String.Empty) & CallerVerifier.GetString2(-1142202880) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142217771) & CallerVerifier.GetString2(-1142206664) & CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142217516) &
            CallerVerifier.GetString2(-1142216998) & CallerVerifier.GetString2(-1142217207) & CallerVerifier.GetString2(-1143232503) & CallerVerifier.GetString2(-1142216926) &
            CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142216584) & CallerVerifier.GetString2(-1142216099) & CallerVerifier.GetString2(-1142215821) &
            CallerVerifier.GetString2(-1142210205) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142215556) & CallerVerifier.GetString2(-1142204247) & CallerVerifier.GetString2(-1142209739) & CallerVerifier.GetString2(-1142203964) &
            CallerVerifier.GetString2(-1142215276) & CallerVerifier.GetString2(-1142214722) & CallerVerifier.GetString2(-1142214401) & CallerVerifier.GetString2(-1142214638) &
            CallerVerifier.GetString2(-1142208937) &
            IIf(AllRegionsChecked(), String.Empty, CallerVerifier.GetString2(-1142195492) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
            CallerVerifier.GetString2(-1142214382) & CallerVerifier.GetString2(-1142203256) & CallerVerifier.GetString2(-1142208007) & CallerVerifier.GetString2(-1144960889) &
            CallerVerifier.GetString2(-1142202949) & CallerVerifier.GetString2(-1142214092) & CallerVerifier.GetString2(-1142207914) &
            AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(BeiBe))) &
            CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(EndDate.Text) &
            CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(StartDate.Text) &
            CallerVerifier.GetString2(-1144100262) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142245698) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1142214138)

    End Function

    ''' <summary>
    ''' Third-table query, used only by GetAuftragsSpalten. It has two blocks, each with the date
    ''' range, the optional id restriction and the checked codes. Neither block uses the region,
    ''' list or IncludeSubCheck selections.
    ''' </summary>
    Private Function GetAUSW3() As String

        Return CallerVerifier.GetString2(-1142213705) & AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144155616) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143713832) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1142213538) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1142213600) &
            AppHelper.QuoteCommaSeparatedValues(CStr(CodeCombo.EditValue)) & CallerVerifier.GetString2(-1144155616) &
            CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142213581) & CallerVerifier.GetString2(-1142213342) & CallerVerifier.GetString2(-1142212951) &
            AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144155616) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143713832) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1142213538) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1142213600) &
            AppHelper.QuoteCommaSeparatedValues(CStr(CodeCombo.EditValue)) & CallerVerifier.GetString2(-1144155616) &
            CallerVerifier.GetString2(-1142212985)

    End Function

    ''' <summary>
    ''' Fourth-table query. The local and OleDb branches differ only in some fixed fragments.
    ''' FormLauncher.ColorSchemeIndex is inserted twice. The first block filters by codes, the
    ''' second by lists. When all regions are checked, a fixed fragment replaces the region clause
    ''' here instead of an empty string.
    ''' </summary>
    Private Function GetAUSW5() As String

        If DataAccess.IsLocalMode Then
            Return CallerVerifier.GetString2(-1142213018) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142212106) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142212313) &
                AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144155616) &
                IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143713832) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1142211792) & AppHelper.QuoteCommaSeparatedValues(CStr(CodeCombo.EditValue)) & CallerVerifier.GetString2(-1144155616) &
                IIf(AllRegionsChecked(), CallerVerifier.GetString2(-1144118488), CallerVerifier.GetString2(-1142211383) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142211414) & CallerVerifier.GetString2(-1142210857) & CallerVerifier.GetString2(-1142210564) &
                AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144155616) &
                IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142210608) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1142210677) & AppHelper.QuoteCommaSeparatedValues(CStr(ListCombo.EditValue)) & CallerVerifier.GetString2(-1144155616) &
                CallerVerifier.GetString2(-1144927951)
        Else
            Return CallerVerifier.GetString2(-1142210750) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142212106) & FormLauncher.ColorSchemeIndex & CallerVerifier.GetString2(-1142212313) &
                AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1144790694) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144155616) &
                IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1143713832) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1142226231) & AppHelper.QuoteCommaSeparatedValues(CStr(CodeCombo.EditValue)) & CallerVerifier.GetString2(-1144155616) &
                IIf(AllRegionsChecked(), CallerVerifier.GetString2(-1144118488), CallerVerifier.GetString2(-1142211383) & RegionCombo.EditValue & CallerVerifier.GetString2(-1144155616)) &
                CallerVerifier.GetString2(-1144960889) & CallerVerifier.GetString2(-1142226253) & CallerVerifier.GetString2(-1142210857) & CallerVerifier.GetString2(-1142210564) &
                AppHelper.FormatQuotedDate(EndDate.Text) & CallerVerifier.GetString2(-1143711903) & AppHelper.FormatQuotedDate(StartDate.Text) & CallerVerifier.GetString2(-1144155616) &
                IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1142210608) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
                CallerVerifier.GetString2(-1142225707) & AppHelper.QuoteCommaSeparatedValues(CStr(ListCombo.EditValue)) & CallerVerifier.GetString2(-1144155616) &
                CallerVerifier.GetString2(-1144927951)
        End If

    End Function

    ''' <summary>
    ''' Maps the translated caption chosen in a sort combo to its database column. Comparing against
    ''' the translated text makes the mapping work in whatever language the UI shows. An empty or
    ''' unknown selection returns an empty string, which GetOrderBy treats as no sort key.
    ''' </summary>
    Private Function GetDateColumn(ByVal combo As ComboBoxEdit) As String

        ' Select Case on the Object EditValue compares it with each translated string in turn, and
        ' the first match wins.
        Select Case combo.EditValue
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144246835))
                Return CallerVerifier.GetString2(-1144921618)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144105735))
                Return CallerVerifier.GetString2(-1144367957)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144106143))
                Return CallerVerifier.GetString2(-1144316631)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144118336))
                Return CallerVerifier.GetString2(-1144921616)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144234784))
                Return CallerVerifier.GetString2(-1144489844)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144118350))
                Return CallerVerifier.GetString2(-1144489863)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144921918))
                Return CallerVerifier.GetString2(-1144316650)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144265920))
                Return CallerVerifier.GetString2(-1144316245)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144328669))
                Return CallerVerifier.GetString2(-1144921638)
            Case Else
                Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' Builds the ORDER BY text from three combos: SecondCombo is the main key, then FirstCombo,
    ''' then ThirdCombo. Each key's direction comes from its own check box. A key may only be set
    ''' when every key before it is set, otherwise the user sees an error and the build is
    ''' cancelled.
    ''' </summary>
    Private Function GetOrderBy() As String

        Try
            Dim sortFirst As String
            Dim sortSecond As String
            Dim orderBy As String
            Dim sortMain As String = String.Empty
            sortFirst = String.Empty
            sortSecond = String.Empty

            sortMain = GetDateColumn(SecondCombo)
            sortFirst = GetDateColumn(FirstCombo)
            sortSecond = GetDateColumn(ThirdCombo)

            ' Example: the main key is empty but FirstCombo maps to a column. This shows the error
            ' and throws, so no partial ORDER BY is ever built.
            If (sortFirst.Length > 0 Or sortSecond.Length > 0) And sortMain.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' OperationCanceledException is thrown on purpose after the message. The When
                ' filters in the DataSet builders let it through to the click handlers, which end
                ' quietly.
                Throw New OperationCanceledException()
            End If

            ' Rejects a third key without a second key, such as main and ThirdCombo set while
            ' FirstCombo is empty.
            If sortSecond.Length > 0 And sortFirst.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            ' With no main key nothing is sorted and an empty string is returned. With it, the
            ' prefix, the column and an ascending or descending fragment chosen by SecondCheck are
            ' added.
            If sortMain.Length > 0 Then
                orderBy = CallerVerifier.GetString2(-1144148638) & sortMain & IIf(SecondCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                Return String.Empty
            End If

            If sortFirst.Length > 0 Then
                ' Example: main M with SecondCheck ticked and FirstCombo F unticked gives prefix +
                ' M + dir1 + separator + F + dir2. ThirdCombo adds a third part the same way.
                orderBy = orderBy + (CallerVerifier.GetString2(-1144066343) & sortFirst & IIf(FirstCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            End If

            If sortSecond.Length > 0 Then
                orderBy = orderBy + (CallerVerifier.GetString2(-1144066343) & sortSecond & IIf(ThirdCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            End If

            Return orderBy
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try

    End Function

    Private Sub SecondCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondCheck.EditValueChanged
        ' Refreshes the check box's label after its direction changes.
        AppHelper.UpdateCheckLabel(SecondCheck)
    End Sub

    Private Sub FirstCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstCheck)
    End Sub

    Private Sub ThirdCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ThirdCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdCheck)
    End Sub

    ''' <summary>
    ''' Resets the selection: reads both dates from the database again (even when editors were
    ''' passed in), checks every entry in the three lists, and restores the DetailsButton mode as in
    ''' Load.
    ''' </summary>
    Private Sub ComposeFilterButton_Click(sender As Object, e As EventArgs) Handles ComposeFilterButton.Click

        UpdateMaxDate()
        UpdateMinDate()

        CodeCombo.CheckAll()
        ListCombo.CheckAll()
        RegionCombo.CheckAll()
        If _Requestfrom.Length > 0 Then
            DetailsButton.Tag = _Requestfrom
            DetailsButton.TabIndex = 1
            DetailsButton.Text = String.Format(CallerVerifier.GetString2(-1142289298), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)))
        Else
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142289288)
            ' The count is shown in the caption only. salesorder keeps the value read in Load,
            ' which LookupEdit_EditValueChanged still uses.
            DetailsButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)), DataAccess2.ExecuteScalarInt(DataAccess.BaseUrl))
            DetailsButton.Tag = String.Empty
            DetailsButton.TabIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows how many codes are checked by counting the comma-separated parts of EditValue.
    ''' Example: "a, b, c" gives 3, and an empty value gives 0.
    ''' </summary>
    Private Sub CodeCombo_EditValueChanged(sender As Object, e As EventArgs) Handles CodeCombo.EditValueChanged
        Try
            ' Short holds at most 32767. A larger count throws, the empty Catch swallows it, and
            ' the label keeps its old text.
            Dim BestellungCount As Short
            If CodeCombo.EditValue = String.Empty Then
                BestellungCount = 0
            Else
                BestellungCount = CodeCombo.EditValue.ToString.Split(","c).Length
            End If
            CodeCountLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)) & CallerVerifier.GetString2(-1144066716) & BestellungCount.ToString & CallerVerifier.GetString2(-1144100262)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same count logic as CodeCombo_EditValueChanged, applied to ListCombo and its label.
    ''' </summary>
    Private Sub ListCombo_EditValueChanged(sender As Object, e As EventArgs) Handles ListCombo.EditValueChanged
        Try
            Dim RechnungCount As Short
            If ListCombo.EditValue = String.Empty Then
                RechnungCount = 0
            Else
                RechnungCount = ListCombo.EditValue.ToString.Split(","c).Length
            End If
            ListCountLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1143360576)) & CallerVerifier.GetString2(-1144066716) & RechnungCount.ToString & CallerVerifier.GetString2(-1144100262)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Besides updating the label, this stores the checked count in availableAktions.
    ''' AllRegionsChecked depends on it, so this handler must run after every change to the region
    ''' selection.
    ''' </summary>
    Private Sub RegionCombo_EditValueChanged(sender As Object, e As EventArgs) Handles RegionCombo.EditValueChanged
        Try
            Dim BestellungCount As Integer
            If RegionCombo.EditValue = String.Empty Then
                BestellungCount = 0
            Else
                BestellungCount = RegionCombo.EditValue.ToString.Split(","c).Length
            End If
            ' Example: with 5 regions listed and all 5 checked this becomes 5 and
            ' AllRegionsChecked returns True. Unchecking one makes it 4, and the region clauses
            ' come back into the queries.
            availableAktions = BestellungCount
            RegionCountLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)) & CallerVerifier.GetString2(-1144066716) & BestellungCount.ToString & CallerVerifier.GetString2(-1144100262)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True when the number of checked regions equals the number of items. The query builders then
    ''' drop the region filter instead of listing every region.
    ''' </summary>
    Private Function AllRegionsChecked() As Boolean
        If RegionCombo.Properties.Items.Count = availableAktions Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Opens the id picker as a modal dialog. It passes DetailsButton itself, the control whose Tag
    ''' and TabIndex every query builder reads for the id restriction.
    ''' </summary>
    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles DetailsButton.Click

        Dim myXtraForm As SelectionForm3

        myXtraForm = New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, DetailsButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144921873)), Nothing)

        AddOwnedForm(myXtraForm)

        ' ShowDialog blocks until the picker closes, so any change it makes to DetailsButton is in
        ' place before the next button press.
        myXtraForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens a modal picker that gets RegionCombo, giving another way to set the region selection
    ''' that AllRegionsChecked and the queries use.
    ''' </summary>
    Private Sub OptionsButton_Click(sender As Object, e As EventArgs) Handles OptionsButton.Click
        Dim myXtraForm As PageSelectorForm

        myXtraForm = New PageSelectorForm(String.Empty, 1024, 728, String.Empty, RegionCombo, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty)
        AddOwnedForm(myXtraForm)

        myXtraForm.ShowDialog()

    End Sub

    ''' <summary>
    ''' Shows the grouped preview from the four-table DataSet. It uses the same two checks as the
    ''' other buttons, then either a custom layout (fixed name, True flag) or GroupedDetailReport.
    ''' No log entry is written on this path.
    ''' </summary>
    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try

            Me.Cursor = Cursors.WaitCursor

            If DetailsButton.Tag.ToString.Length = 0 And DetailsButton.TabIndex = 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144919539)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            If RegionCombo.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The result is stored in the DB field. GetAuftragsSpalten returns Nothing after it
            ' has shown its own error box, so this simply stops.
            DB = GetAuftragsSpalten()
            If DB Is Nothing Then
                Exit Sub
            End If

            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = CallerVerifier.GetString2(-1144101506) Then

                Dim xtr As XtraReport
                ' A layout that cannot be loaded returns Nothing, and then no preview is shown and
                ' no message is raised.
                xtr = GridHelper.LoadReportLayout(CallerVerifier.GetString2(-1142225763), True)

                If Not xtr Is Nothing Then

                    xtr.Parameters(CallerVerifier.GetString2(-1144180139)).Value = EndDate.EditValue
                    xtr.Parameters(CallerVerifier.GetString2(-1144179718)).Value = StartDate.EditValue
                    xtr.DataSource = DB
                    TranslationModule.TranslateReport(xtr)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(xtr)
                End If
            Else
                ' Built-in fallback when the custom-layout condition in Load does not hold.
                Dim rpt As New GroupedDetailReport
                rpt.Parameters(CallerVerifier.GetString2(-1144180139)).Value = EndDate.EditValue
                rpt.Parameters(CallerVerifier.GetString2(-1144179718)).Value = StartDate.EditValue
                rpt.DataSource = DB
                TranslationModule.TranslateReport(rpt)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(rpt)
            End If

        Catch ex As OperationCanceledException
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub ClearButton_Click(sender As Object, e As EventArgs) Handles ClearButton.Click
        ' Lets the user pick a layout file. The result overwrites SearchText, which
        ' MinDateButton_Click then uses as the layout path.
        SearchText.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), SearchText.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    Private Sub LookupEdit_EditValueChanged(sender As Object, e As EventArgs) Handles LookupEdit.EditValueChanged
        ' Passes the lookup, DetailsButton and the count from Load to UpdateCountButton each time
        ' the lookup value changes.
        MainMenuHelper.UpdateCountButton(LookupEdit, DetailsButton, salesorder)
    End Sub

End Class
