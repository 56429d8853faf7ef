' Collects report filters (a date range, three checked value lists, an include flag and up to
' three chained product conditions) and turns them into query text for a report preview, a mail
' preview or a chart window. Load checks feature access, fills the two dates from the editors
' given to the constructor or from scalar queries, binds and checks the three lists, then applies
' the view-only layout. Every query builder first clears and refills the shared attr_listaString,
' so its contents hold only for the builder that last ran. The chart builders and the date
' updaters all write their query text into DataAccess.BaseUrl.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ReportFilterForm2
    ''' <summary>
    ''' Product value from the constructor; when non-empty, Load puts it into PageSelector instead
    ''' of checking every item.
    ''' </summary>
    Private attr_Prodotto As String
    ''' <summary>
    ''' Editor whose value seeds StartDateEdit; when Nothing, Load calls UpdateStartDate instead.
    ''' </summary>
    Private attr_DataScadenza As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Editor whose value seeds EndDateEdit; when Nothing, Load calls UpdateEndDate instead.
    ''' </summary>
    Private attr_DataSottoScadenza As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Count of checked PageSelector items, kept by PageSelector_EditValueChanged and read by
    ''' AllItemsSelected.
    ''' </summary>
    Private attr_Elemnts As Integer
    ''' <summary>
    ''' Scratch list that each builder clears and refills: GroupList value, TypeList value, and "NO"
    ''' when IncludeCheck is checked.
    ''' </summary>
    Private attr_listaString As New List(Of String)
    ''' <summary>
    ''' When True, ck_Rettifica_Change shows only the chart path and hides the filter and report
    ''' controls.
    ''' </summary>
    Private attrOnlyView As Boolean


    ''' <summary>
    ''' Only stores the arguments; none are read until Load runs, so they can be passed before the
    ''' form is shown.
    ''' </summary>
    Public Sub New(Optional ByVal Prodotto As String = "" _
                   , Optional ByVal DataScadenza As DevExpress.XtraEditors.DateEdit = Nothing _
                   , Optional ByVal DataSottoScadenza As DevExpress.XtraEditors.DateEdit = Nothing _
                   , Optional ByVal OnlyView As Boolean = False)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungi le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().
        attr_Prodotto = Prodotto
        attr_DataScadenza = DataScadenza
        attr_DataSottoScadenza = DataSottoScadenza
        attrOnlyView = OnlyView

    End Sub

    ''' <summary>
    ''' Starts from the CDate("20780101") default and raises it to any later result of three scalar
    ''' queries, so the end date is the latest of the four. For example, results of DBNull, a date
    ''' past the default and an earlier date leave the date past the default.
    ''' </summary>
    Public Sub UpdateEndDate()
        Try
            Dim SicePresent_Maximum As Object = CDate("20780101")
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144842473)
            Dim Risultato As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            ' A DBNull result is skipped and keeps the current maximum; the comparison on Object
            ' values is resolved at run time.
            If Risultato IsNot DBNull.Value AndAlso Risultato > SicePresent_Maximum Then SicePresent_Maximum = Risultato
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142287550)
            Risultato = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Risultato IsNot DBNull.Value AndAlso Risultato > SicePresent_Maximum Then SicePresent_Maximum = Risultato
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142287167)
            Risultato = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Risultato IsNot DBNull.Value AndAlso Risultato > SicePresent_Maximum Then SicePresent_Maximum = Risultato
            ' AliceBlue marks that no query beat the default, Azure that one did; a result equal
            ' to the default still gives AliceBlue.
            If SicePresent_Maximum = CDate("20780101") Then EndDateEdit.BackColor = Color.AliceBlue Else EndDateEdit.BackColor = Color.Azure
            EndDateEdit.EditValue = SicePresent_Maximum
        Catch ex As Exception
            ' The editor is assigned only after all three queries, so any failure leaves its
            ' previous value and shows a timed alert.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of UpdateEndDate: starts from the CDate("20200101") default and lowers it to the
    ''' earliest non-null result of three scalar queries.
    ''' </summary>
    Public Sub UpdateStartDate()
        Try
            Dim SicePresent_Minimum As Object = CDate("20200101")
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1144841764)
            Dim Risultato As Object = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Risultato IsNot DBNull.Value AndAlso Risultato < SicePresent_Minimum Then SicePresent_Minimum = Risultato
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142287282)
            Risultato = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Risultato IsNot DBNull.Value AndAlso Risultato < SicePresent_Minimum Then SicePresent_Minimum = Risultato
            DataAccess.BaseUrl = CallerVerifier.GetString2(-1142286899)
            Risultato = DataAccess2.ExecuteScalarObject(DataAccess.BaseUrl)
            If Risultato IsNot DBNull.Value AndAlso Risultato < SicePresent_Minimum Then SicePresent_Minimum = Risultato
            ' Same colour rule as the end date: AliceBlue when the default was kept.
            If SicePresent_Minimum = CDate("20200101") Then StartDateEdit.BackColor = Color.AliceBlue Else StartDateEdit.BackColor = Color.Azure
            StartDateEdit.EditValue = SicePresent_Minimum
        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try

    End Sub

    ''' <summary>
    ''' Order matters: access checks, dates, default filter values, list binding, then the product
    ''' preselection, which must follow PageSelector's binding.
    ''' </summary>
    Private Sub ReportFilterForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Feature 170 gates the form; on refusal the splash screen is closed before the error
            ' box so the box is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(170, CallerVerifier.GetString2(-1144247508)) Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("The Library ") & CStr(170) & " Not find. Call the Manager " & AppHelper.AppInfo, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(7)) = "AZURE" Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("It's not the Bluebird Customer."), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' A caller-supplied editor takes priority over the database lookup for the start date.
            If attr_DataScadenza IsNot Nothing Then
                StartDateEdit.EditValue = attr_DataScadenza.EditValue
            Else
                UpdateStartDate()
            End If


            If attr_DataSottoScadenza IsNot Nothing Then
                EndDateEdit.EditValue = attr_DataSottoScadenza.EditValue
            Else
                UpdateEndDate()
            End If

            ' The second and third combos start empty, which BuildProductFilter treats as absent
            ' conditions.
            IncludeCheck.Checked = False
            FirstCombo.EditValue = TranslationModule.Translate("SI")
            SecondCombo.EditValue = String.Empty
            ThirdCombo.EditValue = String.Empty

            ' The query text is kept in Tag and read back through CStr(Tag) for binding.
            PageSelector.Tag = "SELECT DISTINCT 'Stato modifica' AS Stato FROM _42_F_Produzione_Prodotto_Ordine"
            GridHelper.BindCheckedComboBoxToQuery(PageSelector, CStr(PageSelector.Tag), CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))

            Dim Cliente_Magazzino As String = String.Empty
            ' The warehouse list is read only when the AZUR04 flag is set and the stored list is
            ' non-empty; semicolons become commas, so "A;B" turns into "A,B" for the SQL list that
            ' the fetched fragment opens and ")" closes.
            If DataAccess.RegistryStore.GetValue("AZUR04", False) And DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0 Then
                Cliente_Magazzino = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' A fixed "GRUPPI" row is UNIONed with the rows of _33_Magazzini; UNION also drops
            ' duplicate rows.
            GroupList.Tag = "SELECT DISTINCT " & DataAccess.BuildQuotedValue("GRUPPI") & " AS Anagrafica, " & Chr(34) & "25" & Chr(34) & " AS Macro_gruppo, " & Chr(39) & "Magazzini" & Chr(39) & " AS Stato " & IIf(Cliente_Magazzino.Length > 0, CallerVerifier.GetString2(-1144841228) & Cliente_Magazzino & ")", String.Empty) & " UNION SELECT DISTINCT Nome as Anagrafica, Macro_gruppo as Macro_gruppo, Stato as Stato FROM _33_Magazzini"
            GridHelper.BindCheckedComboBoxToQuery(GroupList, CStr(GroupList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' Every group starts checked, so by default no group is excluded.
            GroupList.CheckAll()

            Dim Cliente_Prodotto As String = String.Empty
            ' Same registry pattern as the warehouse list, read from other keys, for the TypeList
            ' clause.
            If DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143215112), False) And DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString.Length > 0 Then
                Cliente_Prodotto = DataAccess.RegistryStore.GetValue(CallerVerifier.GetString2(-1143215168), String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The first row has an empty Anagrafica and Stato 'TUTTI'; the rest of the query comes
            ' from the fetched fragment.
            TypeList.Tag = "SELECT " & DataAccess.BuildQuotedValue("") & " AS Anagrafica, " & Chr(34) & "25" & Chr(34) & " AS Macro_gruppo, " & Chr(39) & "TUTTI" & Chr(39) & " AS Stato " & IIf(Cliente_Prodotto.Length > 0, CallerVerifier.GetString2(-1142235526) & Cliente_Prodotto & ")", String.Empty) & CallerVerifier.GetString2(-1142235608)
            GridHelper.BindCheckedComboBoxToQuery(TypeList, CStr(TypeList.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            TypeList.CheckAll()

            ' A passed product narrows PageSelector to that value; otherwise every page item is
            ' checked.
            If attr_Prodotto.Length > 0 Then PageSelector.EditValue = attr_Prodotto Else PageSelector.CheckAll()

            ' The same condition as in ReportButton_Click: StatusEdit gets the report layout path,
            ' otherwise the footer is hidden.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "AZURE" Then StatusEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142225521)) Else FooterGroup.Visible = False

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally, so translation and the view-only layout apply even after an error
            ' or a Close call.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ck_Rettifica_Change()
        End Try
    End Sub

    ''' <summary>
    ''' View-only mode swaps the visible controls (details button and header check shown; filters,
    ''' footer, report and mail buttons hidden) and shrinks the form to 303; errors are ignored.
    ''' </summary>
    Private Sub ck_Rettifica_Change()
        Try
            DetailsButton.Visible = attrOnlyView
            FilterGroup.Visible = Not attrOnlyView
            FooterGroup.Visible = Not attrOnlyView
            ReportButton.Visible = Not attrOnlyView
            MailButton.Visible = Not attrOnlyView
            HeaderCheck.Visible = attrOnlyView
            If attrOnlyView Then Me.Height = 303
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a two-table DataSet, the filtered data plus a settings summary, and previews it with
    ''' either a layout loaded from StatusEdit or ListingReport7.
    ''' </summary>
    Private Sub ReportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ReportButton.Click

        Try
            Me.Cursor = Cursors.WaitCursor

            ' An empty page selection stops here; Exit Sub inside Try still runs Finally, so the
            ' cursor is restored.
            If PageSelector.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("One total fields at least must be selected!"), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim td As New DataTable
            ' Testo_Query_Genera can throw from BuildProductFilter; the Catch below shows that
            ' message.
            td = DataAccess2.FillDataTable(Testo_Query_Genera(), CallerVerifier.GetString2(-1144192324))

            Dim Ds_Report As New DataSet

            ' Copy gives the DataSet its own table instances rather than the ones FillDataTable
            ' returned.
            Ds_Report.Tables.Add(td.Copy)
            Ds_Report.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)


            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.ActiveFilter(5)) = "AZURE" Then

                ' The layout comes from the path in StatusEdit; when it loads as Nothing, no
                ' preview appears and no message is shown.
                Dim Report As XtraReport = GridHelper.LoadReportLayout(StatusEdit.Text, False)

                If Report IsNot Nothing Then
                    Report.Parameters("par_Data_Da").Value = StartDateEdit.EditValue
                    Report.Parameters("par_Data_A").Value = EndDateEdit.EditValue
                    Report.DataSource = Ds_Report
                    ' The report binds to the first table, the filtered data; the summary table
                    ' stays reachable in the same DataSet.
                    Report.DataMember = Ds_Report.Tables(0).TableName
                    TranslationModule.TranslateReport(Report)
                    Report.ShowPreview()
                End If
            Else
                Dim Report As New ListingReport7()
                Report.Parameters("par_Data_Da").Value = StartDateEdit.EditValue
                Report.Parameters("par_Data_A").Value = EndDateEdit.EditValue
                Report.DataSource = Ds_Report
                Report.DataMember = Ds_Report.Tables(0).TableName
                TranslationModule.TranslateReport(Report)
                Report.ShowPreview()
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Local mode delegates to the _Cloud variant. Otherwise the text joins the quoted list values,
    ''' both dates, a page clause only when not every page is checked, and the product filter.
    ''' </summary>
    Private Function Testo_Query_Genera() As String

        If DataAccess.IsLocalMode Then Return Testo_Query_Genera_Cloud()

        attr_listaString.Clear()
        attr_listaString.Add(CStr(GroupList.EditValue))
        attr_listaString.Add(CStr(TypeList.EditValue))
        ' The list holds two entries, or three when IncludeCheck is checked.
        If IncludeCheck.Checked Then attr_listaString.Add("NO")

        ' IIf evaluates both arms, so AllItemsSelected and the PageSelector concatenation both run
        ' on every call.
        Return CallerVerifier.GetString2(-1142597282) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(attr_listaString))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1142245698) & PageSelector.EditValue & ")") & CallerVerifier.GetString2(-1144219520) & BuildProductFilter()
    End Function

    ''' <summary>
    ''' Same pieces as Testo_Query_Genera, with a different opening fragment and one more fragment
    ''' before the product filter.
    ''' </summary>
    Private Function Testo_Query_Genera_Cloud() As String

        attr_listaString.Clear()
        attr_listaString.Add(CStr(GroupList.EditValue))
        attr_listaString.Add(CStr(TypeList.EditValue))
        If IncludeCheck.Checked Then attr_listaString.Add("NO")
        Return CallerVerifier.GetString2(-1142609044) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(attr_listaString))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1142245698) & PageSelector.EditValue & ")") & CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1142166434) & BuildProductFilter()
    End Function

    ''' <summary>
    ''' The text is built directly in DataAccess.BaseUrl and returned from there, so the shared
    ''' property keeps this chart query afterwards.
    ''' </summary>
    Private Function BuildCloudChartQuery() As String
        attr_listaString.Clear()
        attr_listaString.Add(CStr(GroupList.EditValue))
        attr_listaString.Add(CStr(TypeList.EditValue))
        If IncludeCheck.Checked Then attr_listaString.Add("NO")
        DataAccess.BaseUrl = CallerVerifier.GetString2(-1142166488)
        ' Leaving HeaderCheck unchecked inserts an extra fragment right after the opening one.
        If Not HeaderCheck.Checked Then DataAccess.BaseUrl += CallerVerifier.GetString2(-1142165334)
        DataAccess.BaseUrl += CallerVerifier.GetString2(-1142162075) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(attr_listaString))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1142245698) & PageSelector.EditValue & ")") & CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1145022524) & CallerVerifier.GetString2(-1145022663)
        Return DataAccess.BaseUrl
    End Function

    ''' <summary>
    ''' Local mode delegates to BuildCloudChartQuery; otherwise it follows the same pattern with its
    ''' own fragments.
    ''' </summary>
    Private Function BuildChartQuery() As String
        If DataAccess.IsLocalMode Then Return BuildCloudChartQuery()

        attr_listaString.Clear()
        attr_listaString.Add(CStr(GroupList.EditValue))
        attr_listaString.Add(CStr(TypeList.EditValue))
        If IncludeCheck.Checked Then attr_listaString.Add("NO")
        DataAccess.BaseUrl = CallerVerifier.GetString2(-1142161914)
        If Not HeaderCheck.Checked Then DataAccess.BaseUrl += CallerVerifier.GetString2(-1142177100)
        DataAccess.BaseUrl += CallerVerifier.GetString2(-1142174136) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(attr_listaString))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1142245698) & PageSelector.EditValue & ")") & CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1145026684) & CallerVerifier.GetString2(-1145026311)
        Return DataAccess.BaseUrl
    End Function

    ''' <summary>
    ''' Conditions must be filled in order. A second or third without a first, or a third without a
    ''' second, throws a translated message, and all-empty returns "". For example, "SI", "" and "X"
    ''' throws, while "SI", "X" and "" gives the first fragment plus one joined condition.
    ''' </summary>
    Private Function BuildProductFilter() As String
        Dim FirstValue As String = String.Empty
        Dim SecondValue As String = String.Empty
        Dim ThirdValue As String = String.Empty
        FirstValue = CStr(FirstCombo.EditValue)
        SecondValue = CStr(SecondCombo.EditValue)
        ThirdValue = CStr(ThirdCombo.EditValue)
        ' "Non rettificato" is replaced before the emptiness checks, so the replaced text is what
        ' ends up in the filter.
        FirstValue = FirstValue.Replace("Non rettificato", CallerVerifier.GetString2(-1144046671))
        SecondValue = SecondValue.Replace("Non rettificato", CallerVerifier.GetString2(-1144046671))
        ThirdValue = ThirdValue.Replace("Non rettificato", CallerVerifier.GetString2(-1144046671))
        If (SecondValue.Length > 0 Or ThirdValue.Length > 0) And FirstValue.Length = 0 Then
            Throw New Exception(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
        End If
        If ThirdValue.Length > 0 And SecondValue.Length = 0 Then
            Throw New Exception(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
        End If
        Dim Filter As String
        If FirstValue.Length > 0 Then
            ' Each condition's check box picks one of two closing fragments for that value.
            Filter = CallerVerifier.GetString2(-1144148638) & FirstValue & IIf(FirstCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
        Else
            Return String.Empty
        End If
        If SecondValue.Length > 0 Then Filter += CallerVerifier.GetString2(-1144066343) & SecondValue & IIf(SecondCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
        If ThirdValue.Length > 0 Then Filter += CallerVerifier.GetString2(-1144066343) & ThirdValue & IIf(ThirdCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
        Return Filter
    End Function

    ''' <summary>
    ''' Counts checked items by splitting on commas: "A,B,C" gives 3 and empty gives 0. The count is
    ''' stored for AllItemsSelected, and errors are ignored.
    ''' </summary>
    Private Sub PageSelector_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PageSelector.EditValueChanged
        Try
            Dim Selected As Integer
            If PageSelector.EditValue = String.Empty Then
                Selected = 0
            Else
                Selected = PageSelector.EditValue.ToString.Split(","c).Length
            End If
            attr_Elemnts = Selected
            CountLabel.Text = TranslationModule.Translate("Validita Rettifica:") & " N°: " & Selected.ToString & CallerVerifier.GetString2(-1144100262)
            PageSelector.RefreshEditValue()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' True only when the checked count equals the item count, in which case the builders omit the
    ''' page clause altogether.
    ''' </summary>
    Private Function AllItemsSelected() As Boolean
        If PageSelector.Properties.Items.Count = attr_Elemnts Then Return True Else Return False
    End Function
    ''' <summary>
    ''' Applies the same empty-selection guard as the report, then passes its own query text to
    ''' ShowReportPreview2; this text has no product filter.
    ''' </summary>
    Private Sub MailButton_Click(sender As Object, e As EventArgs) Handles MailButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If PageSelector.EditValue.ToString.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("One total fields at least must be selected!"), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            attr_listaString.Clear()
            attr_listaString.Add(CStr(GroupList.EditValue))
            attr_listaString.Add(CStr(TypeList.EditValue))
            If IncludeCheck.Checked Then attr_listaString.Add("NO")
            FormLauncher.ShowReportPreview2(Me, CallerVerifier.GetString2(-1144807845) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(attr_listaString))) & CallerVerifier.GetString2(-1144807901) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144807920) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllItemsSelected(), String.Empty, CallerVerifier.GetString2(-1142245698) & PageSelector.EditValue & ")"), CallerVerifier.GetString2(-1144847381), String.Empty)


        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Each condition check box refreshes its own label through AppHelper.UpdateCheckLabel.
    ''' </summary>
    Private Sub FirstCheck_EditValueChanged(sender As Object, e As EventArgs) Handles FirstCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstCheck)
    End Sub

    Private Sub SecondCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SecondCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondCheck)
    End Sub
    Private Sub ThirdCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ThirdCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdCheck)
    End Sub


    ''' <summary>
    ''' Re-queries both dates even when the caller supplied editors, and checks every item in all
    ''' three lists, ignoring any passed product. The product combos are left as they are.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        UpdateStartDate()
        UpdateEndDate()
        IncludeCheck.CheckState = CheckState.Unchecked
        PageSelector.CheckAll()
        GroupList.CheckAll()
        TypeList.CheckAll()
    End Sub

    ''' <summary>
    ''' Same comma count as PageSelector, kept in a Short and shown only in the label.
    ''' </summary>
    Private Sub GroupList_EditValueChanged(sender As Object, e As EventArgs) Handles GroupList.EditValueChanged
        Try
            Dim Selected As Short
            If GroupList.EditValue = String.Empty Then
                Selected = 0
            Else
                Selected = GroupList.EditValue.ToString.Split(","c).Length
            End If
            GroupCountLabel.Text = String.Format("{0} N°: {1}", TranslationModule.Translate("Origine ordine"), Selected)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TypeList_EditValueChanged(sender As Object, e As EventArgs) Handles TypeList.EditValueChanged
        Try
            Dim Selected As Short
            If TypeList.EditValue = String.Empty Then
                Selected = 0
            Else
                Selected = TypeList.EditValue.ToString.Split(","c).Length
            End If
            TypeCountLabel.Text = String.Format("{0} N°: {1}", TranslationModule.Translate("Fornitori - Clienti"), Selected)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' PageSelector is handed to SelectionForm3, which is shown modally and disposed once it
    ''' closes.
    ''' </summary>
    Private Sub PickerButton_Click(sender As Object, e As EventArgs) Handles PickerButton.Click
        Dim frm As New SelectionForm3(String.Empty, 1024, 728, String.Empty, PageSelector, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(frm)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' The chosen file path becomes the layout path that ReportButton_Click loads.
    ''' </summary>
    Private Sub StatusClearButton_Click(sender As Object, e As EventArgs) Handles StatusClearButton.Click
        StatusEdit.Text = AppHelper.BrowseForFilteredFile("*", StatusEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' A new chart window is created only when ActivateOwnedForm finds no owned "View" form; it is
    ''' shown modelessly and owned by this form.
    ''' </summary>
    Private Sub DetailsButton_Click(sender As Object, e As EventArgs) Handles DetailsButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, "View") Then
                Dim Grafico As New PageLinkForm(BuildChartQuery(), CallerVerifier.GetString2(-1144797814), TranslationModule.Translate(";21;"))
                Me.AddOwnedForm(Grafico)
                Grafico.Show()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' F9 shows the library number checked at load.
    ''' </summary>
    Private Sub ReportFilterForm2_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F9 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("The Library ") & CStr(170), TranslationModule.Translate("Warning"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
