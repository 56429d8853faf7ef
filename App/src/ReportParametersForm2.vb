' Collects a date range, phase and processing selections, and up to three chained message filters,
' then turns them into SQL text against STORICOMESSAGGITB. The SQL text is used in three places: a
' DevExpress report preview, an export preview, and a details window. The Load handler must run
' first, because it fills the dates, binds the checked combos and sets up AdvancedFilterButton. On
' AdvancedFilterButton, Tag holds an extra WHERE fragment and TabIndex 1 means that fragment is
' appended. Every query builder rebuilds the shared _ListLav list. Several of them use
' DataAccess.ControlTypeName to hold the query text before running it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportParametersForm2
    ''' <summary>
    ''' Filter text passed in by the caller; an empty string means no grid filter, and Load and
    ''' Reset then fall back to the default processing code.
    ''' </summary>
    Private _FilterFromGrid As String
    ''' <summary>
    ''' Optional editors from the calling form; when set, Load copies their EditValue instead of
    ''' reading the boundary timestamps from the database.
    ''' </summary>
    Private _DataDal As DateEdit
    Private _DataAl As DateEdit
    Private _CRMIdRapp As Integer
    ''' <summary>
    ''' Scratch list cleared and refilled by each query builder, so its contents only reflect the
    ''' most recent call.
    ''' </summary>
    Private _ListLav As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Switches the form into the compact details-only layout applied by SetCreaFromVisibility.
    ''' </summary>
    Private _OnlySelectionFromGrid As Boolean
    ''' <summary>
    ''' Set only in Load's no-grid-filter branch, so it stays 0 when a grid filter was passed in.
    ''' </summary>
    Private _DefaultLavorazione As Integer
    ''' <summary>
    ''' Only stores the arguments; nothing is read from the editors until Load.
    ''' </summary>
    Public Sub New(Optional fromgrid As String = "", Optional DaIn As DateEdit = Nothing, Optional AIn As DateEdit = Nothing, Optional OnlySelected As Boolean = False)
        InitializeComponent()
        'RIPRENDE IL FILTRO IN CASO PROVENGA DA UN FORM
        _FilterFromGrid = fromgrid
        'PRENDE IL FILTRO DI UN'EVENTUALE RICERCA FATTA SULLA GRIGLIA
        _DataDal = DaIn
        _DataAl = AIn
        _OnlySelectionFromGrid = OnlySelected
    End Sub
#Region "Calendari"
    ''' <summary>
    ''' Sets EndDateEdit to the latest of three timestamps returned by ExecuteScalarObject, with the
    ''' floor date as the starting value. For example, if two queries return dates and the third
    ''' returns DBNull, the later of the two wins. Any exception leaves the editor unchanged.
    ''' </summary>
    Public Sub UpdateEndDate()
        Try
            Dim NowBouch As Object = CDate("1970-01-01")
            ' The query name goes through the shared DataAccess.ControlTypeName property before
            ' each call, so its value changes every time this runs.
            DataAccess.ControlTypeName = "DittaslTimestamp"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > NowBouch Then
                    NowBouch = value
                End If
            End If
            DataAccess.ControlTypeName = "LavorazionidetTimeStamp"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > NowBouch Then
                    NowBouch = value
                End If
            End If
            DataAccess.ControlTypeName = "FasidetTimestamp"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > NowBouch Then
                    NowBouch = value
                End If
            End If
            ' If the value is still the floor date, no query returned a usable value; AliceBlue
            ' marks that case and Azure marks a real date.
            If NowBouch = CDate("1970-01-01") Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            EndDateEdit.EditValue = NowBouch
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of UpdateEndDate: it starts from a far-future date and keeps the earliest non-DBNull
    ''' timestamp for StartDateEdit.
    ''' </summary>
    Public Sub UpdateStartDate()
        Try
            Dim NowBouch As Object = CDate("2100-01-01")
            DataAccess.ControlTypeName = "DittaslTimestamp"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < NowBouch Then
                    NowBouch = value
                End If
            End If
            DataAccess.ControlTypeName = "LavorazionidetTimeStamp"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < NowBouch Then
                    NowBouch = value
                End If
            End If
            DataAccess.ControlTypeName = "FasidetTimestamp"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < NowBouch Then
                    NowBouch = value
                End If
            End If
            ' If the value is still the starting date, every query returned DBNull or something
            ' later.
            If NowBouch = CDate("2100-01-01") Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = NowBouch
        Catch
        End Try
    End Sub
#End Region
#Region "FormsEvents"
    ''' <summary>
    ''' Prepares the form in this order: permission check, dates, filter combos, the advanced-filter
    ''' state, the template list, the two bound checked combos, then the footer.
    ''' </summary>
    Private Sub HandlerFornEvents(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Feature 107 gates the report commands; a denied user gets the error with the
            ' application key and the form is closed.
            If MainMenuHelper.IsFeatureAllowed(107, "'Esporta', 'Leggi filtri', 'Prepara filtro', 'Scrivi filtri', 'Selezione le colonne', 'Anteprima report'") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Utente non abilitato ai comandi nel menu" & vbCr & vbCr & "Cod. errore : ") & CStr(107) & vbCr & "ApplKey : " & AppHelper.AppInfo, TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Dates passed in by the caller win; otherwise the database boundary timestamps are
            ' used.
            If _DataDal IsNot Nothing Then
                StartDateEdit.EditValue = _DataDal.EditValue
            Else
                UpdateStartDate()
            End If
            If _DataAl IsNot Nothing Then
                EndDateEdit.EditValue = _DataAl.EditValue
            Else
                UpdateEndDate()
            End If
            ' Starting filter values: StartFilterCombo holds <TUTTE> and the other two are blank.
            ' CreaStringaSqlBis reads these to build the MESSAGGIO/DESTINATARIO clauses.
            IncludeAllCheck.Checked = False
            StartFilterCombo.EditValue = "<TUTTE>"
            SecondFilterCombo.EditValue = String.Empty
            ThirdFilterCombo.EditValue = String.Empty
            ' With a grid filter, Tag carries that WHERE fragment and TabIndex 1 turns it on.
            ' Without one, Tag is emptied, TabIndex 0 turns it off, and the caption shows the
            ' CodId looked up for code STA.
            If _FilterFromGrid.Length > 0 Then
                AdvancedFilterButton.Tag = _FilterFromGrid
                AdvancedFilterButton.TabIndex = 1
                AdvancedFilterButton.Text = String.Format("{0}", TranslationModule.Translate("Selezionate <PARAMETER>0</PARAMETER> lavorazioni"))
            Else
                DataAccess.ControlTypeName = "Select CodId from LavorazioniTb Where Codice = 'STA'"
                _DefaultLavorazione = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)
                AdvancedFilterButton.Text = String.Format("{0} (Default impostato su : {1})", TranslationModule.Translate("Selezionate <PARAMETER>0</PARAMETER> lavorazioni"), _DefaultLavorazione)
                AdvancedFilterButton.Tag = String.Empty
                AdvancedFilterButton.TabIndex = 0
            End If
            ' LastReportPath is overwritten here and then reused as the file source for the
            ' template lookup.
            AppHelper.LastReportPath = "Stampato da"
            TemplateLookUp.Tag = AppHelper.LastReportPath
            GridHelper.BindLookUpFromFile(TemplateLookUp, CStr(TemplateLookUp.Tag), "SolName", "SolName", String.Empty, False, 12)
            Dim BySelected As String = String.Empty
            ' The stored setting uses semicolons between values; it is inserted as-is into an IN
            ' list after turning each semicolon into a comma (A;B becomes A,B). The list is only
            ' applied when the enable flag is on and the text is non-empty.
            If DataAccess.SettingsKey.GetValue("FltrAbilBS", False) And DataAccess.SettingsKey.GetValue("FltrAbilBSText", String.Empty).ToString.Length > 0 Then
                BySelected = DataAccess.SettingsKey.GetValue("FltrAbilBSText", String.Empty).ToString().Replace(";"c, ","c)
            End If
            ' The query is kept in Tag so the binding helper receives it from the control; an
            ' empty BySelected leaves out the WHERE clause and lists all phases.
            ProjectCheckedCombo.Tag = "Select A.FaseCodice + ' ' + A.FaseDescrizione as Descri from " & DataAccess.BuildQuotedValue("FasiTb") & " AS A" & IIf(BySelected.Length > 0, " Where A.FaseCodice In (" & BySelected & ")", String.Empty) & " Order by Descri"
            GridHelper.BindCheckedComboBoxToQuery(ProjectCheckedCombo, CStr(ProjectCheckedCombo.Tag), "Descri", "Fasi")
            ' Every bound item starts checked, so by default the selection covers everything
            ' returned.
            ProjectCheckedCombo.CheckAll()
            Dim ByAbilLavo As String = String.Empty
            If DataAccess.SettingsKey.GetValue("AbilBoToKind", False) And DataAccess.SettingsKey.GetValue("AbilBoToKindText", String.Empty).ToString.Length > 0 Then
                ByAbilLavo = DataAccess.SettingsKey.GetValue("AbilBoToKindText", String.Empty).ToString().Replace(";"c, ","c)
            End If
            SiteCheckedCombo.Tag = "SELECT A.LavCod + ' ' + A.LavDesc + ' ' + SubStr(A.FaseCod, 1, 10) as Descri from " & DataAccess.BuildQuotedValue("LavorazioniTb") & " AS A" & IIf(ByAbilLavo.Length > 0, " Where A.FaseCod In (" & ByAbilLavo & ")", String.Empty) & " Order by Descri"
            GridHelper.BindCheckedComboBoxToQuery(SiteCheckedCombo, CStr(SiteCheckedCombo.Tag), "Descri", "Lavorazioni")
            SiteCheckedCombo.CheckAll()
            ' The saved-layout path is offered only when SentinelValue and CodeChars entry 5 match
            ' the values tested here; otherwise the footer with the template path is hidden.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Zucchetti" Then
                TitleEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "Report")
            Else
                FooterGroup.Visible = False
            End If
        Catch ex As Exception
            ' Load errors are shown in a 10-second timed alert instead of a modal box, and the
            ' form stays open.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even after an error. Its FooterGroup setting is applied after the one in the
            ' Try block.
            SetCreaFromVisibility()
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub
    ''' <summary>
    ''' Two layouts: selection-only mode shows just the details button and compact check, and
    ''' shrinks the form to 303 pixels high; the normal mode shows options, footer, preview and
    ''' export.
    ''' </summary>
    Private Sub SetCreaFromVisibility()
        Try
            Me.DetailsButton.Visible = _OnlySelectionFromGrid
            Me.OptionsGroup.Visible = Not _OnlySelectionFromGrid
            Me.FooterGroup.Visible = Not _OnlySelectionFromGrid
            Me.PreviewButton.Visible = Not _OnlySelectionFromGrid
            Me.ExportButton.Visible = Not _OnlySelectionFromGrid
            Me.CompactModeCheck.Visible = _OnlySelectionFromGrid
            If _OnlySelectionFromGrid = True Then
                Me.Height = 303
            End If
        Catch
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Builds a two-table DataSet (Corpo for rows, Elenco for the settings summary) and shows it in
    ''' either a saved layout or ListingReport7.
    ''' </summary>
    Private Sub ButtonPreview_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' TabIndex 1 with an empty Tag means a grid filter was expected but none is present.
            ' The preview stops there; the Finally block still restores the cursor.
            If AdvancedFilterButton.Tag.ToString.Length = 0 And AdvancedFilterButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Non esistono lavorazioni valide"), TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim tb As DataTable = New DataTable
            ' CreaStringaSql can throw OperationCanceledException after it has already shown its
            ' own message. The empty handler for that exception below ends the preview without a
            ' second dialog.
            tb = DataAccess2.FillDataTable(CreaStringaSql(), "Corpo")
            Dim dst As DataSet = New DataSet()
            dst.Tables.Add(tb.Copy())
            ' The tables are copied before being added, so each belongs only to this DataSet.
            dst.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Elenco").Copy())

            Dim DidoReport As New XtraReport()
            ' Uses the same condition as Load, so the layout file in TitleEdit is used only where
            ' the footer was shown. A Nothing result skips the preview.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "Zucchetti" Then
                DidoReport = GridHelper.LoadReportLayout(TitleEdit.Text, False)
            Else
                DidoReport = New ListingReport7
            End If
            If DidoReport IsNot Nothing Then
                ' The report layout must define both parameters; they receive the raw editor
                ' values, not the formatted text used in the SQL.
                DidoReport.Parameters("ParImport").Value = StartDateEdit.EditValue
                DidoReport.Parameters("ParDaOdiern").Value = EndDateEdit.EditValue
                DidoReport.DataSource = dst
                ' Binds the report to Corpo, the first table added.
                DidoReport.DataMember = dst.Tables(0).TableName
                TranslationModule.TranslateReport(DidoReport)
                DidoReport.ShowPreview()
                MainMenuHelper.WriteLog(11, TranslationModule.Translate("Preview report"))
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' DataAccess.IsDirty selects the alternate builder. Otherwise this builds the joined query
    ''' from the selected items, the date range, the optional grid fragment and the chained message
    ''' filters.
    ''' </summary>
    Private Function CreaStringaSql() As String
        If DataAccess.IsDirty Then
            Return CreaStringaSqlResize()
        Else
            _ListLav.Clear()
            _ListLav.Add(CStr(ProjectCheckedCombo.EditValue))
            _ListLav.Add(CStr(SiteCheckedCombo.EditValue))
            ' The extra MAR value is added to the OGGETTO list only when IncludeAllCheck is on.
            If IncludeAllCheck.Checked Then
                _ListLav.Add("MAR")
            End If
            ' Dates are compared using the editors' display text after AppHelper.FormatQuotedDate.
            ' The grid fragment is appended only when TabIndex is nonzero.
            Return "SELECT * from " & MainMenuHelper.BuildDisplayText("STORICOMESSAGGITB", "", MainMenuHelper.DisplayFlag, String.Empty) & " INNER JOIN ANAGRAFECLIFOTB ON ID_CLIFO = CODICE_CLIFO where OGGETTO IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_ListLav))) & ") AND INSTIMESTAMP >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND INSTIMESTAMP <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "" & IIf(AdvancedFilterButton.TabIndex = 0, String.Empty, " AND(" & AdvancedFilterButton.Tag & ")") & " " & CreaStringaSqlBis()
        End If
    End Function

    ''' <summary>
    ''' Same base query as CreaStringaSql. It adds an always-true AND 1 = 1 term and takes its
    ''' message filters from CreaStringaSqlTer.
    ''' </summary>
    Private Function CreaStringaSqlResize() As String
        _ListLav.Clear()
        _ListLav.Add(CStr(ProjectCheckedCombo.EditValue))
        _ListLav.Add(CStr(SiteCheckedCombo.EditValue))
        If IncludeAllCheck.Checked Then
            _ListLav.Add("MAR")
        End If
        ' CreaStringaSqlTer returns either an empty string or text starting with AND, so the
        ' result always ends in a complete condition.
        Return "Select * from " & MainMenuHelper.BuildDisplayText("STORICOMESSAGGITB", "", MainMenuHelper.DisplayFlag, String.Empty) & " INNER JOIN ANAGRAFECLIFOTB ON ID_CLIFO = CODICE_CLIFO where OGGETTO IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_ListLav))) & ") AND INSTIMESTAMP >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND INSTIMESTAMP <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "" & IIf(AdvancedFilterButton.TabIndex = 0, String.Empty, " AND(" & AdvancedFilterButton.Tag & ")") & " " & " AND 1 = 1" & CreaStringaSqlTer()
    End Function

    ''' <summary>
    ''' Builds the details query used when DataAccess.IsDirty is set. In this variant, compact mode
    ''' drops TESTO only.
    ''' </summary>
    Private Function CreaStringaLinkResize() As String
        _ListLav.Clear()
        _ListLav.Add(CStr(ProjectCheckedCombo.EditValue))
        _ListLav.Add(CStr(SiteCheckedCombo.EditValue))
        If IncludeAllCheck.Checked Then
            _ListLav.Add("MAR")
        End If
        ' The query text is assembled directly in the shared DataAccess.ControlTypeName and then
        ' returned, so that property holds it afterwards.
        DataAccess.ControlTypeName = "SELECT ID_CLIFO, OGGETTO, INSTIMESTAMP"
        If Not CompactModeCheck.Checked Then
            DataAccess.ControlTypeName += ", TESTO"
        End If
        ' No join with the client table here; rows come back newest first by INSTIMESTAMP.
        DataAccess.ControlTypeName += " FROM STORICOMESSAGGITB where OGGETTO IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_ListLav))) & ") AND INSTIMESTAMP >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND INSTIMESTAMP <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "" & IIf(AdvancedFilterButton.TabIndex = 0, String.Empty, " AND(" & AdvancedFilterButton.Tag & ")") & " " & " ORDER BY INSTIMESTAMP" & " DESC"
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Query for the details window. Compact mode drops both TESTO and ALLEGATI so that only
    ''' ID_CLIFO, OGGETTO and INSTIMESTAMP are selected.
    ''' </summary>
    Private Function CreaStringaLink() As String
        If DataAccess.IsDirty Then
            Return CreaStringaLinkResize()
        Else
            _ListLav.Clear()
            _ListLav.Add(CStr(ProjectCheckedCombo.EditValue))
            _ListLav.Add(CStr(SiteCheckedCombo.EditValue))
            If IncludeAllCheck.Checked Then
                _ListLav.Add("MAR")
            End If
            DataAccess.ControlTypeName = "Select ID_CLIFO, OGGETTO, INSTIMESTAMP"
            If Not CompactModeCheck.Checked Then
                DataAccess.ControlTypeName += ", TESTO, ALLEGATI"
            End If
            DataAccess.ControlTypeName += " from STORICOMESSAGGITB where OGGETTO IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_ListLav))) & ") AND INSTIMESTAMP >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND INSTIMESTAMP <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "" & IIf(AdvancedFilterButton.TabIndex = 0, String.Empty, " AND(" & AdvancedFilterButton.Tag & ")") & " " & " Order by INSTIMESTAMP" & " Desc"
            Return DataAccess.ControlTypeName
        End If
    End Function

    ''' <summary>
    ''' Turns the three filter combos into AND clauses. It returns an empty string when the first
    ''' combo is blank or an unexpected error occurs, and throws OperationCanceledException when the
    ''' combos are filled out of order.
    ''' </summary>
    Private Function CreaStringaSqlBis() As String
        Try
            Dim ByBlocchi As String = String.Empty
            Dim ByRegistro As String = String.Empty
            Dim ByFonte As String = String.Empty
            ByBlocchi = CStr(StartFilterCombo.EditValue)
            ByRegistro = CStr(SecondFilterCombo.EditValue)
            ByFonte = CStr(ThirdFilterCombo.EditValue)
            ' Removes the translated dealerPOINT text and doubles single quotes before each value
            ' is placed in quotes; for example, A'B becomes A''B.
            ByBlocchi = ByBlocchi.Replace(TranslationModule.Translate("dealerPOINT"), "").Replace("'", "''")
            ByRegistro = ByRegistro.Replace(TranslationModule.Translate("dealerPOINT"), "").Replace("'", "''")
            ByFonte = ByFonte.Replace(TranslationModule.Translate("dealerPOINT"), "").Replace("'", "''")
            ' Order rule: the second or third filter requires the first. For example, blank, X,
            ' blank is rejected here.
            If (ByRegistro.Length > 0 Or ByFonte.Length > 0) And ByBlocchi.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Impostare i filtri nell'ordine indicato"), TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            ' The third filter also requires the second. For example, X, blank, Y passes the first
            ' check but is rejected here.
            If ByFonte.Length > 0 And ByRegistro.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Impostare i filtri nell'ordine indicato"), TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            Dim ByText As String
            If ByBlocchi.Length > 0 Then
                ' Each checked box next to a filter adds SPEDITO = 1 to that filter's clause.
                ByText = " AND MESSAGGIO = '" & ByBlocchi & IIf(StartFilterCheck.Checked, "' AND SPEDITO = 1", "'")
            Else
                Return String.Empty
            End If
            ' Second and third filters both become DESTINATARIO equality terms joined with AND.
            If ByRegistro.Length > 0 Then
                ByText += " AND DESTINATARIO = '" & ByRegistro & IIf(FromDateCheck.Checked, "' AND SPEDITO = 1", "'")
            End If
            If ByFonte.Length > 0 Then
                ByText += " AND DESTINATARIO = '" & ByFonte & IIf(SecondFilterCheck.Checked, "' AND SPEDITO = 1", "'")
            End If
            Return ByText
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Builds the same clauses with the same order rules as CreaStringaSqlBis; it is called only
    ''' from CreaStringaSqlResize.
    ''' </summary>
    Private Function CreaStringaSqlTer() As String
        Try
            Dim ByBlocchi As String = String.Empty
            Dim ByRegistro As String = String.Empty
            Dim ByFonte As String = String.Empty
            ByBlocchi = CStr(StartFilterCombo.EditValue)
            ByRegistro = CStr(SecondFilterCombo.EditValue)
            ByFonte = CStr(ThirdFilterCombo.EditValue)
            ByBlocchi = ByBlocchi.Replace(TranslationModule.Translate("dealerPOINT"), "").Replace("'", "''")
            ByRegistro = ByRegistro.Replace(TranslationModule.Translate("dealerPOINT"), "").Replace("'", "''")
            ByFonte = ByFonte.Replace(TranslationModule.Translate("dealerPOINT"), "").Replace("'", "''")
            If (ByRegistro.Length > 0 Or ByFonte.Length > 0) And ByBlocchi.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Impostare i filtri nell'ordine indicato"), TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            If ByFonte.Length > 0 And ByRegistro.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate("Impostare i filtri nell'ordine indicato"), TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            Dim ByText As String
            If ByBlocchi.Length > 0 Then
                ByText = " AND MESSAGGIO = '" & ByBlocchi & IIf(StartFilterCheck.Checked, "' AND SPEDITO = 1", "'")
            Else
                Return String.Empty
            End If
            If ByRegistro.Length > 0 Then
                ByText += " AND DESTINATARIO = '" & ByRegistro & IIf(FromDateCheck.Checked, "' AND SPEDITO = 1", "'")
            End If
            If ByFonte.Length > 0 Then
                ByText += " AND DESTINATARIO = '" & ByFonte & IIf(SecondFilterCheck.Checked, "' AND SPEDITO = 1", "'")
            End If
            Return ByText
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Sends the base query to FormLauncher.ShowReportPreview2 for export. This query does not
    ''' include the three message filters and does not go through BuildDisplayText.
    ''' </summary>
    Private Sub ButtonExport_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Same missing-grid-filter guard as the preview.
            If AdvancedFilterButton.Tag.ToString.Length = 0 And AdvancedFilterButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("Non esistono lavorazioni valide"), TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            _ListLav.Clear()
            _ListLav.Add(CStr(ProjectCheckedCombo.EditValue))
            _ListLav.Add(CStr(SiteCheckedCombo.EditValue))
            If IncludeAllCheck.Checked Then
                _ListLav.Add("MAR")
            End If

            ' The query string is built inline here rather than through CreaStringaSql, so the
            ' combo order rules are not checked for export.
            FormLauncher.ShowReportPreview2(Me, "SELECT * from STORICOMESSAGGITB INNER JOIN ANAGRAFECLIFOTB ON ID_CLIFO = CODICE_CLIFO where OGGETTO IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_ListLav))) & ") AND INSTIMESTAMP >= " & AppHelper.FormatQuotedDate(StartDateEdit.Text) & " AND INSTIMESTAMP <= " & AppHelper.FormatQuotedDate(EndDateEdit.Text) & "" & IIf(AdvancedFilterButton.TabIndex = 0, String.Empty, " AND(" & AdvancedFilterButton.Tag & ")"), "Esportazione messaggi", String.Empty)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Each of the three checkbox handlers passes its own checkbox to AppHelper.UpdateCheckLabel
    ''' whenever the value changes.
    ''' </summary>
    Private Sub StartFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles StartFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(StartFilterCheck)
    End Sub

    Private Sub FromDateCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FromDateCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FromDateCheck)
    End Sub

    Private Sub SecondFilterCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    ''' <summary>
    ''' Restores the form's starting selections, but always takes the dates from the database, even
    ''' when the caller passed date editors.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ' Each call writes its query name to DataAccess.ControlTypeName, so the property is
        ' overwritten twice here.
        UpdateStartDate()
        UpdateEndDate()
        IncludeAllCheck.CheckState = CheckState.Unchecked
        ProjectCheckedCombo.CheckAll()
        SiteCheckedCombo.CheckAll()
        ' Repeats Load's advanced-filter setup; in the default branch the STA lookup only updates
        ' the caption and leaves _DefaultLavorazione unchanged.
        If _FilterFromGrid.Length > 0 Then
            AdvancedFilterButton.Tag = _FilterFromGrid
            AdvancedFilterButton.TabIndex = 1
            AdvancedFilterButton.Text = String.Format("{0}", TranslationModule.Translate("Selezionate <PARAMETER>0</PARAMETER> lavorazioni"))
        Else
            DataAccess.ControlTypeName = "Select CodId from LavorazioniTb Where Codice = 'STA'"
            AdvancedFilterButton.Text = String.Format("{0} (Default impostato su : {1})", TranslationModule.Translate("Selezionate <PARAMETER>0</PARAMETER> lavorazioni"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            AdvancedFilterButton.Tag = String.Empty
            AdvancedFilterButton.TabIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Shows how many phases are checked by counting the comma-separated parts of EditValue. For
    ''' example, A, B, C gives 3. Errors leave the label unchanged.
    ''' </summary>
    Private Sub ProjectCheckedCombo_EditValueChanged(sender As Object, e As EventArgs) Handles ProjectCheckedCombo.EditValueChanged
        Try
            Dim ByCount As Int16
            ' An empty EditValue would split into one empty part, so it is treated as 0
            ' explicitly.
            If ProjectCheckedCombo.EditValue = String.Empty Then
                ByCount = 0
            Else
                ByCount = ProjectCheckedCombo.EditValue.ToString().Split(","c).Length
            End If
            Me.ProjectCountLabel.Text = TranslationModule.Translate("Selezionate fasi") & " " & ByCount.ToString & ""
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same counting as the phase combo, written to SiteCountLabel.
    ''' </summary>
    Private Sub SiteCheckedCombo_EditValueChanged(sender As Object, e As EventArgs) Handles SiteCheckedCombo.EditValueChanged
        Try
            Dim ByCount As Int16
            If SiteCheckedCombo.EditValue = String.Empty Then
                ByCount = 0
            Else
                ByCount = SiteCheckedCombo.EditValue.ToString().Split(","c).Length
            End If
            Me.SiteCountLabel.Text = TranslationModule.Translate("Selezionate  5 ditte") & " " & ByCount.ToString & ""
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens SelectionForm3 as a modal dialog owned by this form, passing in AdvancedFilterButton
    ''' and the same caption text used by Load.
    ''' </summary>
    Private Sub AdvancedFilterButton_Click(sender As Object, e As EventArgs) Handles AdvancedFilterButton.Click
        Dim Fd As SelectionForm3 = New SelectionForm3(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, AdvancedFilterButton, TranslationModule.Translate("Selezionate <PARAMETER>0</PARAMETER> lavorazioni"), Nothing)
        Me.AddOwnedForm(Fd)
        Fd.ShowDialog()
    End Sub
    ''' <summary>
    ''' The chosen .repx path goes into TitleEdit, which the preview passes to
    ''' GridHelper.LoadReportLayout.
    ''' </summary>
    Private Sub TitleEditButton_Click(sender As Object, e As EventArgs) Handles TitleEditButton.Click
        TitleEdit.Text = AppHelper.BrowseForFilteredFile("Seleziona il report", TitleEdit.Text, False, "Report (*.repx)|*.repx", String.Empty)
    End Sub
    ''' <summary>
    ''' Opens the details window non-modally, or brings an existing owned PageLinkForm to the front
    ''' instead of creating a second one.
    ''' </summary>
    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles DetailsButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "PageLinkForm") Then
                ' The query is built once, when the window is created; reactivating an open window
                ' does not rebuild it.
                Dim Pl As PageLinkForm = New PageLinkForm(CreaStringaLink(), "Messaggi", TranslationModule.Translate("Dettaglio messaggi"))
                Me.AddOwnedForm(Pl)
                Pl.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Errore imprevisto"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the template lookup, the filter button and _DefaultLavorazione to
    ''' MainMenuHelper.UpdateCountButton. _DefaultLavorazione is 0 when a grid filter was supplied.
    ''' </summary>
    Private Sub TemplateLookUp_EditValueChanged(sender As Object, e As EventArgs) Handles TemplateLookUp.EditValueChanged
        MainMenuHelper.UpdateCountButton(TemplateLookUp, AdvancedFilterButton, _DefaultLavorazione)
    End Sub
End Class
