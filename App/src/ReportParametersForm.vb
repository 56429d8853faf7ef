' Collects a date range, page, category and product selections and up to three field filters for a
' report, and turns them into query text for a report preview, a document preview or a shared
' link. On load, the date editors are either copied from editors the caller passed in or filled by
' querying the database for the earliest and latest dates. The checked combo boxes are then bound
' to queries whose text is kept in each combo's Tag. The query builders all refill the shared
' filterValues list and depend on checkedPagesCount, which only the pages combo's change handler
' keeps current. A constructor flag switches the form between a report layout and a company-filter
' layout that offers the share button.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public Class ReportParametersForm
#Region "Dichiarazioni"
    ''' <summary>
    ''' Comma-separated page list applied to PagesComboBox on load. Load reads its Length, so the
    ''' constructor's empty default leads to every page being checked.
    ''' </summary>
    Dim selectedPages As String
    ''' <summary>
    ''' Editors owned by the caller. When they are set, Load copies their values; when they are
    ''' Nothing, the dates come from the database instead.
    ''' </summary>
    Dim minDateSource As DateEdit
    Dim maxDateSource As DateEdit
    ''' <summary>
    ''' Number of checked pages, recomputed from the combo's comma-separated EditValue.
    ''' AllPagesSelected compares it with the item count.
    ''' </summary>
    Dim checkedPagesCount As Integer
    ''' <summary>
    ''' Scratch list that each query builder clears and refills with the category values, the
    ''' product values and, when IncludeAllCheck is checked, one extra value.
    ''' </summary>
    Private filterValues As New List(Of String)
    ''' <summary>
    ''' Chooses the layout that ApplyAnalysisMode applies at the end of Load.
    ''' </summary>
    Private companyFilterMode As Boolean

#End Region

    ''' <summary>
    ''' Only stores the arguments. No database or UI work happens until Load.
    ''' </summary>
    Public Sub New(Optional pages As String = "", Optional minDate As DateEdit = Nothing, Optional maxDate As DateEdit = Nothing, Optional FILTRO_AZIENDE As Boolean = False)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        selectedPages = pages
        minDateSource = minDate
        maxDateSource = maxDate
        companyFilterMode = FILTRO_AZIENDE
    End Sub


#Region "Control"

    ''' <summary>
    ''' Starts from a parsed baseline date, runs three scalar queries and keeps the largest non-null
    ''' result, so the editor ends up with max(baseline, results). Example: the queries return null,
    ''' D1 and D2 with D2 &lt; D1 and D1 &gt; baseline; the result is D1. Each query's text passes
    ''' through the shared DataAccess.ControlTypeName field before it is executed.
    ''' </summary>
    Public Sub RefreshMaxDate()

        Try
            Dim datA_MIN As Object = CDate(CallerVerifier.GetString2(-1144842496))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491622)
            Dim result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                ' result and datA_MIN are both Object, so this comparison is resolved at run time
                ' on the actual date values.
                If result > datA_MIN Then
                    datA_MIN = result
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368720)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result > datA_MIN Then
                    datA_MIN = result
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368325)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result > datA_MIN Then
                    datA_MIN = result
                End If
            End If
            ' AliceBlue means no query beat the baseline and Azure means the database supplied the
            ' date, so the colour shows where the value came from.
            If datA_MIN = CDate(CallerVerifier.GetString2(-1144842496)) Then
                MaxDateEdit.BackColor = Color.AliceBlue
            Else
                MaxDateEdit.BackColor = Color.Azure
            End If
            Me.MaxDateEdit.EditValue = datA_MIN
        Catch ex As Exception
            ' Errors are reported in a timed alert, and the editor keeps whatever value it had.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of RefreshMaxDate: it starts from another baseline and keeps the smallest non-null
    ''' result of three scalar queries, then colours MinDateEdit the same way. Unlike
    ''' RefreshMaxDate, any error is ignored silently and the editor keeps its previous value.
    ''' </summary>
    Public Sub RefreshMinDate()
        Dim datA_MASSIMA
        Try
            datA_MASSIMA = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1143491799)
            Dim result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result < datA_MASSIMA Then
                    datA_MASSIMA = result
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368464)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result < datA_MASSIMA Then
                    datA_MASSIMA = result
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142368069)
            result = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not result Is DBNull.Value Then
                If result < datA_MASSIMA Then
                    datA_MASSIMA = result
                End If
            End If
            If datA_MASSIMA = CDate(CallerVerifier.GetString2(-1144841779)) Then
                MinDateEdit.BackColor = Color.AliceBlue
            Else
                MinDateEdit.BackColor = Color.Azure
            End If
            Me.MinDateEdit.EditValue = datA_MASSIMA
        Catch
        End Try
    End Sub

    Private Sub ReportParametersForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            ' Feature check with id 117. When it fails, the splash screen is closed so the error
            ' message is not hidden behind it.
            If Not MainMenuHelper.IsFeatureAllowed(117, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 117 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Dates supplied by the caller take precedence over the database lookups.
            If minDateSource IsNot Nothing Then
                Me.MinDateEdit.EditValue = minDateSource.EditValue
            Else
                RefreshMinDate()
            End If
            If maxDateSource IsNot Nothing Then
                Me.MaxDateEdit.EditValue = maxDateSource.EditValue
            Else
                RefreshMaxDate()
            End If
            Me.IncludeAllCheck.Checked = False
            ' The first field combo gets a translated default, while the second and third start
            ' empty. BuildFieldFilter therefore produces at most the first clause until the user
            ' fills the others.
            Me.cboAzClientiTemp.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144099425))
            Me.SecondFieldCombo.EditValue = String.Empty
            Me.ThirdFieldCombo.EditValue = String.Empty

            ' The query text is kept in Tag so that the binding helper, and any later rebinding,
            ' can read it from the control itself.
            Me.PagesComboBox.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(Me.PagesComboBox, Me.PagesComboBox.Tag, CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            Dim schedeItem = String.Empty
            ' Both settings are needed: the stored list is used only when the flag is set and the
            ' list is non-empty. Semicolons become commas, so "A;B" is spliced in as "A,B". And
            ' does not short-circuit, so both settings are always read.
            If DataAccess.SettingsKey.GetValue("foz_istituzioneSchedeAperte", CObj(False)) And DataAccess.SettingsKey.GetValue("foz_FiltrodiLavoro", CObj(String.Empty)).ToString().Length > 0 Then
                schedeItem = DataAccess.SettingsKey.GetValue("foz_FiltrodiLavoro", CObj(String.Empty)).ToString().Replace(";"c, ","c)
            End If
            ' The category query gets an extra IN-style segment only when schedeItem is non-empty.
            ' IIf evaluates both branches, but both branches here are plain string concatenations.
            Me.CategoryFilterCombo.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue("OrdineConsegnaStato") & CallerVerifier.GetString2(-1144841418) & IIf(schedeItem.Length > 0, CallerVerifier.GetString2(-1144841013) & schedeItem & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(Me.CategoryFilterCombo, Me.CategoryFilterCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' Every category starts checked, so by default the filter includes all of them.
            Me.CategoryFilterCombo.CheckAll()
            Dim coNsegnA = String.Empty
            ' Same pattern as for categories, using the delivery setting keys for the product
            ' combo.
            If DataAccess.SettingsKey.GetValue("foz_istituzioneConsegnaSchedeAperte", CObj(False)) And DataAccess.SettingsKey.GetValue("foz_FiltrodiConsegna", CObj(String.Empty)).ToString().Length > 0 Then
                coNsegnA = DataAccess.SettingsKey.GetValue("foz_FiltrodiConsegna", CObj(String.Empty)).ToString().Replace(";"c, ","c)
            End If
            Me.ProductFilterCombo.Tag = CallerVerifier.GetString2(-1142383311) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1142383334)) & CallerVerifier.GetString2(-1142382876) & IIf(coNsegnA.Length > 0, CallerVerifier.GetString2(-1143704174) & coNsegnA & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1143704254)
            GridHelper.BindCheckedComboBoxToQuery(Me.ProductFilterCombo, Me.ProductFilterCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            Me.ProductFilterCombo.CheckAll()

            ' Pages are applied after binding so that the preselected list can match items that
            ' are already loaded.
            If selectedPages.Length > 0 Then
                Me.PagesComboBox.EditValue = selectedPages
            Else
                Me.PagesComboBox.CheckAll()
            End If
            ' The same condition in PreviewButton_Click decides between a user layout file and the
            ' built-in report. When it fails, the layout controls in FooterGroup are hidden here.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                Me.ReportNameEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142299488))
            Else
                Me.FooterGroup.Visible = False

            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs even if loading failed. ApplyAnalysisMode runs last, so the FooterGroup
            ' visibility it sets replaces the one chosen earlier in Load.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ApplyAnalysisMode()
        End Try
    End Sub
    ''' <summary>
    ''' Configura la UI per tipo analisi
    ''' </summary>
    Private Sub ApplyAnalysisMode()
        ' Company-filter mode shows the share controls, hides the options, footer, preview and
        ' document-preview controls, and shrinks the form to 303. Report mode leaves the height
        ' unchanged.
        Try
            ShareButton.Visible = companyFilterMode
            AllPagesCheck.Visible = companyFilterMode
            OptionsGroup.Visible = Not companyFilterMode
            FooterGroup.Visible = Not companyFilterMode
            PreviewButton.Visible = Not companyFilterMode
            SimpleButton2.Visible = Not companyFilterMode
            If companyFilterMode Then
                Me.Height = 303
            End If
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Refuses to run with no pages checked. Otherwise it loads the rows from BuildReportQuery and
    ''' a settings summary into one DataSet, and previews either a user layout or SummaryReport5.
    ''' Both paths bind table 0 as the data member and pass the two dates as report parameters.
    ''' </summary>
    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.PagesComboBox.EditValue.ToString().Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Dim report As DevExpress.XtraReports.UI.XtraReport
                Dim ordiniTable As New DataTable
                ordiniTable = DataAccess2.FillDataTable(BuildReportQuery(), CallerVerifier.GetString2(-1144192324))
                Dim dsAnalsi As New DataSet
                ' A DataTable can belong to only one DataSet at a time, so copies are added rather
                ' than the returned tables.
                dsAnalsi.Tables.Add(ordiniTable.Copy)
                dsAnalsi.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)


                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                    report = GridHelper.LoadReportLayout(Me.ReportNameEdit.Text, False)
                    ' When the layout file cannot be loaded, nothing is shown and no message
                    ' appears.
                    If Not report Is Nothing Then
                        report.Parameters(CallerVerifier.GetString2(-1144180139)).Value = Me.MinDateEdit.EditValue
                        report.Parameters(CallerVerifier.GetString2(-1144179718)).Value = Me.MaxDateEdit.EditValue
                        report.DataSource = dsAnalsi
                        report.DataMember = dsAnalsi.Tables(0).TableName
                        TranslationModule.TranslateReport(report)
                        report.ShowPreview()
                    End If
                Else
                    Dim report2 As New SummaryReport5
                    report2.Parameters(CallerVerifier.GetString2(-1144180139)).Value = Me.MinDateEdit.EditValue
                    report2.Parameters(CallerVerifier.GetString2(-1144179718)).Value = Me.MaxDateEdit.EditValue
                    report2.DataSource = dsAnalsi
                    report2.DataMember = dsAnalsi.Tables(0).TableName
                    TranslationModule.TranslateReport(report2)
                    report2.ShowPreview()
                End If



            End If
        Catch ex As Exception
            ' This also catches the InvalidOperationException from BuildFieldFilter, so its
            ' validation text reaches the user here.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Used instead of BuildReportQuery when DataAccess.IsDirty is set. It has the same structure
    ''' but a different leading segment. The filter values are joined without blanks and quoted, the
    ''' dates are quoted from the editors' Text, and the pages clause is left out when every page is
    ''' checked.
    ''' </summary>
    Private Function BuildAlternateQuery() As String

        filterValues.Clear()
        filterValues.Add(Me.CategoryFilterCombo.EditValue)
        filterValues.Add(Me.ProductFilterCombo.EditValue)
        If Me.IncludeAllCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1142299507) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(Me.MinDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.MaxDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllPagesSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PagesComboBox.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) & BuildFieldFilter()

    End Function
    ''' <summary>
    ''' The query structure is: leading text, quoted filter list, date range, optional page list,
    ''' then the field filter. Example: categories "1,2", product "7" and IncludeAll unchecked give
    ''' a list built from "1,2" and "7".
    ''' </summary>
    Private Function BuildReportQuery() As String
        If DataAccess.IsDirty Then
            Return BuildAlternateQuery()
        End If
        filterValues.Clear()
        filterValues.Add(Me.CategoryFilterCombo.EditValue)
        filterValues.Add(Me.ProductFilterCombo.EditValue)
        If Me.IncludeAllCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1142294964) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(Me.MinDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.MaxDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllPagesSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PagesComboBox.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) & BuildFieldFilter()

    End Function
    ''' <summary>
    ''' Builds the text directly in the shared DataAccess.ControlTypeName and returns it. An extra
    ''' segment is inserted when AllPagesCheck is unchecked. Instead of the field filter, two fixed
    ''' trailing segments are appended.
    ''' </summary>
    Private Function BuildShareQuery() As String
        If DataAccess.IsDirty Then
            Return BuildAlternateShareQuery()
        End If
        filterValues.Clear()
        filterValues.Add(Me.CategoryFilterCombo.EditValue)
        filterValues.Add(Me.ProductFilterCombo.EditValue)
        If Me.IncludeAllCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142306581)
        If Not Me.AllPagesCheck.Checked Then DataAccess.ControlTypeName += CallerVerifier.GetString2(-1142305635)
        DataAccess.ControlTypeName += CallerVerifier.GetString2(-1142302617) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(Me.MinDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.MaxDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllPagesSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PagesComboBox.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1145026684) & CallerVerifier.GetString2(-1145026311)
        Return DataAccess.ControlTypeName
    End Function
    ''' <summary>
    ''' Variant of BuildShareQuery for when DataAccess.IsDirty is set. It differs only in the fixed
    ''' segments it uses.
    ''' </summary>
    Private Function BuildAlternateShareQuery() As String
        filterValues.Clear()
        filterValues.Add(Me.CategoryFilterCombo.EditValue)
        filterValues.Add(Me.ProductFilterCombo.EditValue)
        If Me.IncludeAllCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142301965)
        If Not Me.AllPagesCheck.Checked Then DataAccess.ControlTypeName += CallerVerifier.GetString2(-1142300696)
        DataAccess.ControlTypeName += CallerVerifier.GetString2(-1142314122) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(Me.MinDateEdit.Text) & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(Me.MaxDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllPagesSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PagesComboBox.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) & CallerVerifier.GetString2(-1145022524) & CallerVerifier.GetString2(-1145022663)
        Return DataAccess.ControlTypeName
    End Function
    ''' <summary>
    ''' Combines the three field combos in order. The second needs the first, and the third needs
    ''' the second. Example: first "X", second empty, third "Y" fails the check at the second If.
    ''' Each checkbox chooses between two suffixes for its clause.
    ''' </summary>
    Private Function BuildFieldFilter() As String
        Try
            Dim AzCliente = String.Empty
            Dim AzCliTemp = String.Empty
            Dim AzSchede = String.Empty
            AzCliente = Me.cboAzClientiTemp.EditValue
            AzCliTemp = Me.SecondFieldCombo.EditValue
            AzSchede = Me.ThirdFieldCombo.EditValue
            ' Each value has a translated token replaced by a fixed string before it is tested and
            ' concatenated.
            AzCliente = AzCliente.Replace(TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), CallerVerifier.GetString2(-1144102471))
            AzCliTemp = AzCliTemp.Replace(TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), CallerVerifier.GetString2(-1144102471))
            AzSchede = AzSchede.Replace(TranslationModule.Translate(CallerVerifier.GetString2(-1144105735)), CallerVerifier.GetString2(-1144102471))
            ' Validation errors are thrown as InvalidOperationException, which the When filter
            ' below lets through to the caller.
            If (AzCliTemp.Length > 0 Or AzSchede.Length > 0) And AzCliente.Length = 0 Then
                Throw New InvalidOperationException(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
            End If
            If AzSchede.Length > 0 And AzCliTemp.Length = 0 Then
                Throw New InvalidOperationException(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
            End If
            Dim result As String

            If AzCliente.Length > 0 Then
                result = CallerVerifier.GetString2(-1144148638) & AzCliente & IIf(Me.cmbAzClienteTemp.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            Else
                ' With no first field there is no filter clause at all, whatever the other two
                ' combos contain.
                Return String.Empty
            End If
            If AzCliTemp.Length > 0 Then
                result += CallerVerifier.GetString2(-1144066343) & AzCliTemp & IIf(Me.SecondFieldCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If
            If AzSchede.Length > 0 Then
                result += CallerVerifier.GetString2(-1144066343) & AzSchede & IIf(Me.ThirdFieldCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
            End If


            Return result
        Catch ex As Exception When Not TypeOf ex Is InvalidOperationException
            Return String.Empty
        End Try

    End Function
    ''' <summary>
    ''' Counts the checked pages by splitting EditValue on commas, so "3,5,9" gives 3 and an empty
    ''' value gives 0. On error the previous count is kept.
    ''' </summary>
    Private Sub PagesComboBox_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles PagesComboBox.EditValueChanged
        Try

            Dim cntSchede = If(Me.PagesComboBox.EditValue = String.Empty, 0, Me.PagesComboBox.EditValue.ToString().Split(","c).Length)
            checkedPagesCount = cntSchede
            Me.PagesCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), cntSchede)
            Me.PagesComboBox.RefreshEditValue()
        Catch


        End Try
    End Sub

    ''' <summary>
    ''' True when the checked count equals the item count, for example 12 of 12. The query builders
    ''' then leave out the page list entirely.
    ''' </summary>
    Private Function AllPagesSelected() As Boolean
        Return (Me.PagesComboBox.Properties.Items.Count = checkedPagesCount)
    End Function
    ''' <summary>
    ''' Document preview: it uses the same filter list, dates and optional page list as the report
    ''' query, but with its own segments and without the field filter.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton2.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.PagesComboBox.EditValue.ToString().Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                filterValues.Clear()
                filterValues.Add(Me.CategoryFilterCombo.EditValue)
                filterValues.Add(Me.ProductFilterCombo.EditValue)
                If Me.IncludeAllCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
                ' FormLauncher receives the built filter text together with a fixed name argument
                ' and an empty last argument.
                FormLauncher.ShowDocumentPreview(Me, CallerVerifier.GetString2(-1144807845) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) & CallerVerifier.GetString2(-1144807901) & AppHelper.FormatQuotedDate(Me.MinDateEdit.Text) & CallerVerifier.GetString2(-1144807920) & AppHelper.FormatQuotedDate(Me.MaxDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllPagesSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & Me.PagesComboBox.EditValue & CallerVerifier.GetString2(-1144051193)), CallerVerifier.GetString2(-1143534029), String.Empty)
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' These three handlers refresh the label of their include/exclude checkbox, whose state
    ''' BuildFieldFilter uses to pick each clause's suffix.
    ''' </summary>
    Private Sub cmbAzClienteTemp_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbAzClienteTemp.EditValueChanged
        AppHelper.UpdateCheckLabel(cmbAzClienteTemp)
    End Sub
    Private Sub SecondFieldCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondFieldCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFieldCheck)
    End Sub
    Private Sub ThirdFieldCheck_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ThirdFieldCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdFieldCheck)
    End Sub
    ''' <summary>
    ''' Re-queries both dates from the database even when the caller supplied editors. It unchecks
    ''' IncludeAll and checks every item again. The three field combos are left as they are.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        RefreshMinDate()
        RefreshMaxDate()
        Me.IncludeAllCheck.CheckState = CheckState.Unchecked
        Me.PagesComboBox.CheckAll()
        Me.CategoryFilterCombo.CheckAll()
        Me.ProductFilterCombo.CheckAll()
    End Sub

    ''' <summary>
    ''' Shows how many categories are checked. The count is converted with CShort.
    ''' </summary>
    Private Sub CategoryFilterCombo_EditValueChanged(sender As Object, e As EventArgs) Handles CategoryFilterCombo.EditValueChanged
        Try
            Dim cnTx As Short
            If Me.CategoryFilterCombo.EditValue = String.Empty Then cnTx = 0 Else cnTx = CShort(Me.CategoryFilterCombo.EditValue.ToString().Split(","c).Length)
            Me.TextEdit7.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), cnTx)
        Catch


        End Try
    End Sub

    ''' <summary>
    ''' Shows how many products are checked, using the same counting as the category handler.
    ''' </summary>
    Private Sub ProductFilterCombo_EditValueChanged(sender As Object, e As EventArgs) Handles ProductFilterCombo.EditValueChanged
        Try
            Dim cnTx As Short
            If Me.ProductFilterCombo.EditValue = String.Empty Then cnTx = 0 Else cnTx = CShort(Me.ProductFilterCombo.EditValue.ToString().Split(","c).Length)
            Me.ProductCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143359409)), cnTx)
        Catch


        End Try
    End Sub

    ''' <summary>
    ''' The picker receives PagesComboBox itself, so a selection made there reaches the combo and
    ''' its change handler. Using disposes the dialog once ShowDialog returns.
    ''' </summary>
    Private Sub PagesDialogButton_Click(sender As Object, e As EventArgs) Handles PagesDialogButton.Click
        Using lista = New RowPickerForm2(String.Empty, 1024, 728, String.Empty, Me.PagesComboBox, String.Empty, True, True, True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
            Me.AddOwnedForm(lista)
            lista.ShowDialog()
        End Using
    End Sub
    ''' <summary>
    ''' The current path is passed as the starting value, and the returned value replaces the text
    ''' in ReportNameEdit.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click
        Me.ReportNameEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), Me.ReportNameEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub
    ''' <summary>
    ''' Reuses an already open owned form when ActivateOwnedForm finds one. Otherwise it opens a
    ''' non-modal PageLinkForm built from the share query, owned by this form.
    ''' </summary>
    Private Sub ShareButton_Click(sender As Object, e As EventArgs) Handles ShareButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144310698)) Then
                Dim frm = New PageLinkForm(BuildShareQuery(), CallerVerifier.GetString2(-1144797814), TranslationModule.Translate(CallerVerifier.GetString2(-1142313964)))
                Me.AddOwnedForm(frm)
                frm.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
