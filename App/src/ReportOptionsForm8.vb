' Collects options for a date-ranged report and then either previews it or hands it to the
' licensed report launcher. On load the form fills the date range from caller editors or from
' database extremes, binds two checked code lists and sets the three filter combos to defaults.
' Preview picks one of four command builders from TitleCheck and DataAccess.IsDirty, and every
' builder appends BuildFilterClause. It then binds the rows plus a settings summary table to
' either a layout file or GroupedReport2. TitleEditButton carries state between handlers: TabIndex
' 0 means no title condition, and Tag holds the selection text.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportOptionsForm8

    Private _filtriApplicati As String

    ''' <summary>
    ''' Optional editor supplied by the caller; when present its value seeds the start date at load
    ''' instead of ApplyMinDate.
    ''' </summary>
    Private ReadOnly DatoDa As DateEdit
    ''' <summary>
    ''' Optional editor supplied by the caller; when present its value seeds the end date at load
    ''' instead of ApplyMaxDate.
    ''' </summary>
    Private ReadOnly DtAl As DateEdit
    Private _NRRecord As Integer

    ''' <summary>
    ''' Shared scratch list of code selections, rebuilt from scratch by every query builder and by
    ''' EmailButton_Click: upper combo value, lower combo value, then the extra fixed code only when
    ''' ExtraOptionCheck is ticked.
    ''' </summary>
    Private _LISTACODICI As New List(Of String)


    ''' <summary>
    ''' Every argument is optional; passing Nothing for either editor makes the load handler fall
    ''' back to the database lookup for that end of the range.
    ''' </summary>
    Public Sub New(Optional ByVal FiltriApplicati As String = "",
                   Optional ByVal dadata As DateEdit = Nothing,
                   Optional ByVal alData As DateEdit = Nothing)


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _filtriApplicati = FiltriApplicati

        DatoDa = dadata
        DtAl = alData

    End Sub

    ''' <summary>
    ''' Starts from a fixed baseline date, runs three scalar commands and keeps the latest non-null
    ''' result. For example, with results null, D1 above the baseline and D2 below D1, the end date
    ''' becomes D1. The colour then shows whether any result beat the baseline: Azure if one did,
    ''' AliceBlue if not.
    ''' </summary>
    Public Sub ApplyMaxDate()
        Try

            Dim maxdate As Object = CDate(CallerVerifier.GetString2(-1144842496))

            ' The shared DataAccess.ControlTypeName is overwritten before each call, so after this
            ' method it holds the last command text run here.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                ' Both operands are Object, so the comparison is late-bound; a scalar that cannot
                ' compare to a date throws and the empty Catch leaves the editor as it was.
                If value > maxdate Then maxdate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842126)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxdate Then maxdate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793094)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value > maxdate Then maxdate = value
            End If

            ' A freshly parsed baseline is compared, so the AliceBlue colour marks that none of
            ' the three commands returned a later date.
            If maxdate = CDate(CallerVerifier.GetString2(-1144842496)) Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            EndDateEdit.EditValue = maxdate
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ApplyMaxDate: starts from its own baseline, keeps the earliest non-null result of
    ''' three scalar commands, and colours the start editor Azure only when a result moved the date
    ''' below the baseline.
    ''' </summary>
    Public Sub ApplyMinDate()
        Try
            Dim minDate As Object = CDate(CallerVerifier.GetString2(-1144841779))

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841921)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then minDate = value
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793255)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If Not value Is DBNull.Value Then
                If value < minDate Then minDate = value
            End If

            If minDate = CDate(CallerVerifier.GetString2(-1144841779)) Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = minDate

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Runs the two access checks first and then seeds every control. Any exception goes to a timed
    ''' alert, and the Finally translates the form even after a failure.
    ''' </summary>
    Private Sub FrmFiltriElenco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' Feature 127 must be allowed; otherwise the splash is closed and an error naming the
            ' feature number and app info is shown before the close request.
            If Not MainMenuHelper.IsFeatureAllowed(127, CallerVerifier.GetString2(-1144247508)) Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(127) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If


            ' A second gate on MainMenuHelper.SentinelValue and the character at index 7 of
            ' FormLauncher.CodeChars shows a translated error and requests a close.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If

            ' Runs before any builder concatenates MainMenuHelper.EditionName into command text.
            MainMenuHelper.GetEditionName()

            ' Caller editors take precedence; only a missing editor triggers the database lookup
            ' for that end of the range.
            If Not DatoDa Is Nothing Then StartDateEdit.EditValue = DatoDa.EditValue Else ApplyMinDate()
            If Not DtAl Is Nothing Then EndDateEdit.EditValue = DtAl.EditValue Else ApplyMaxDate()

            ' Unticked by default, so the extra fixed code is left out of _LISTACODICI until the
            ' user ticks it or presses CheckAllButton.
            ExtraOptionCheck.Checked = False


            ' The default equals the translated text of the first case in GetFilterSubquery, so by
            ' default BuildFilterClause produces exactly one condition from the first combo.
            FirstFilterCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144250686))

            SecondFilterCombo.EditValue = String.Empty
            ThirdFilterCombo.EditValue = String.Empty

            ' The caption shows a translated label plus a scalar count. TabIndex 0 tells the
            ' builders and the email handler to omit the title condition, and an empty Tag passes
            ' the preview check while TabIndex stays 0.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
            TitleEditButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            TitleEditButton.Tag = String.Empty
            TitleEditButton.TabIndex = 0

            Dim FILTROCLC As String = String.Empty
            ' The saved code list is used only when its flag setting is true and the list text is
            ' non-empty; `And` is not short-circuit, so both settings are read. Semicolons become
            ' commas, so "A;B" becomes "A,B".
            If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0) Then
                FILTROCLC = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
            End If

            ' The combo's Tag keeps the list-source command, and the restricting fragment is
            ' inserted only when FILTROCLC is non-empty; BindCheckedComboBoxToQuery then reads it
            ' back from Tag.
            UpperCheckedCombo.Tag = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841677) & IIf(FILTROCLC.Length > 0, CallerVerifier.GetString2(-1144841228) & FILTROCLC & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
            GridHelper.BindCheckedComboBoxToQuery(UpperCheckedCombo, CStr(UpperCheckedCombo.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            ' Same flag-plus-list rule as above, using a separate pair of settings for the lower
            ' combo.
            Dim fILTROFRN As String = String.Empty
            If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0) Then
                fILTROFRN = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
            End If

            LowerCheckedCombo.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841418) & IIf(fILTROFRN.Length > 0, CallerVerifier.GetString2(-1144841013) & fILTROFRN & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(LowerCheckedCombo, CStr(LowerCheckedCombo.Tag), CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

            ' The initial checked values come from a separate command that shares the list prefix
            ' but not the settings restriction. Its single column is concatenated with the same
            ' separator fragment used between filter conditions. RefreshEditValue then syncs the
            ' displayed selection.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841069)
            UpperCheckedCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            UpperCheckedCombo.RefreshEditValue()

            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841172)
            LowerCheckedCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
            LowerCheckedCombo.RefreshEditValue()

            ' This condition is repeated in PreviewButton_Click, so the layout-file path is used
            ' only when the footer group is visible. The default path is built from the user name
            ' and a fixed segment.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                FooterTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1144981362))
            Else
                FooterGroup.Visible = False
            End If

        Catch ex As Exception
            ' Load failures are reported without closing the form; the second argument is the
            ' alert's display duration.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the title selection, builds the command, and then shows either the layout from
    ''' FooterTextEdit or GroupedReport2 bound to a two-table DataSet.
    ''' </summary>
    Private Sub PreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewButton.Click
        Try
            Cursor = Cursors.WaitCursor

            ' TabIndex 1 with an empty Tag stops the preview with a warning; Exit Sub inside Try
            ' still runs Finally, so the cursor is restored.
            If TitleEditButton.Tag.ToString.Length = 0 And TitleEditButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            End If

            Dim dt As New DataTable
            Dim command As String

            ' A ticked TitleCheck selects the grouped command; either builder can raise
            ' OperationCanceledException from BuildFilterClause, which is caught silently below
            ' because the message was already shown.
            If TitleCheck.Checked Then
                command = BuildGroupedQuery()
            Else
                command = BuildDetailQuery()
            End If


            ' Copies are added so the DataSet owns its tables, because DataTableCollection.Add
            ' rejects a table that already belongs to another DataSet.
            dt = DataAccess2.FillDataTable(command, CallerVerifier.GetString2(-1144192324))
            Dim ds As New DataSet
            ds.Tables.Add(dt.Copy)
            ' Table 1 is a settings summary; DataMember points at table 0, so table 1 stays
            ' reachable only through the DataSource.
            ds.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

            ' Uses the layout file named in FooterTextEdit; if LoadReportLayout returns Nothing,
            ' nothing is shown and no message appears.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                Dim report As XtraReport = GridHelper.LoadReportLayout(FooterTextEdit.Text, False)
                If Not report Is Nothing Then
                    ' Both dates pass the editors' EditValue, while the third parameter gets
                    ' TitleCheck's caption, which TitleCheck_CheckedChanged switches between two
                    ' translated texts.
                    report.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                    report.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                    report.Parameters(CallerVerifier.GetString2(-1144125052)).Value = TitleCheck.Text
                    report.DataSource = ds
                    report.DataMember = ds.Tables(0).TableName
                    ' Unticking DetailBandCheck hides the detail band and the group header; the
                    ' layout may lack either, hence the Nothing checks.
                    If Not DetailBandCheck.Checked Then
                        Dim detailband As New DetailBand
                        detailband = report.Report.Bands.GetBandByType(GetType(DetailBand))
                        If detailband IsNot Nothing Then detailband.Visible = False
                        Dim gruppo As New GroupHeaderBand
                        gruppo = report.Report.Bands(BandKind.GroupHeader)
                        If gruppo IsNot Nothing Then gruppo.Visible = False
                    End If
                    TranslationModule.TranslateReport(report)
                    report.ShowPreview()
                End If

            Else


                ' Built-in report class used whenever the layout-file condition fails, with the
                ' same parameters and the same data binding as the layout path.
                Dim rp As New GroupedReport2
                rp.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                rp.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                rp.Parameters(CallerVerifier.GetString2(-1144125052)).Value = TitleCheck.Text
                rp.DataSource = ds


                rp.DataMember = ds.Tables(0).TableName


                ' Same band hiding as the layout path, applied to the built-in report.
                If Not DetailBandCheck.Checked Then
                    Dim detailband As New DetailBand
                    detailband = rp.Report.Bands.GetBandByType(GetType(DetailBand))
                    detailband.Visible = False
                    Dim gruppo As New GroupHeaderBand
                    gruppo = rp.Report.Bands(BandKind.GroupHeader)
                    gruppo.Visible = False
                End If
                TranslationModule.TranslateReport(rp)
                rp.ShowPreview()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Passes a condition text to FormLauncher.ShowLicensedReport rather than filling a DataSet. It
    ''' uses the codes, the two dates and the optional title, but neither BuildFilterClause nor the
    ''' TitleCheck choice.
    ''' </summary>
    Private Sub EmailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailButton.Click
        Try
            Cursor = Cursors.WaitCursor

            ' Same title-selection check as the preview; Finally still restores the cursor after
            ' Exit Sub.
            If TitleEditButton.Tag.ToString.Length = 0 And TitleEditButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub

            End If

            ' Cleared first so repeated clicks do not pile up codes from earlier runs.
            _LISTACODICI.Clear()
            _LISTACODICI.Add(CStr(UpperCheckedCombo.EditValue))
            _LISTACODICI.Add(CStr(LowerCheckedCombo.EditValue))
            If ExtraOptionCheck.Checked Then _LISTACODICI.Add(CallerVerifier.GetString2(-1144806644))
            ' Dates come from the editors' Text, so they follow the display format, not EditValue.
            ' IIf evaluates both branches, so the Tag concatenation runs even when TabIndex is 0.
            FormLauncher.ShowLicensedReport(Me, CStr(CallerVerifier.GetString2(-1144807845) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_LISTACODICI))) _
                     & CallerVerifier.GetString2(-1144807901) & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
                     & CallerVerifier.GetString2(-1144807920) & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
                     & CallerVerifier.GetString2(-1144100262) _
                     & IIf(TitleEditButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144807487) & TitleEditButton.Tag & CallerVerifier.GetString2(-1144051193))),
                     CallerVerifier.GetString2(-1144195291), String.Empty)

        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

#Region "Funzioni/Sub varie"

    ''' <summary>
    ''' DataAccess.IsDirty routes to BuildDetailQueryAlternate, which differs only in the opening
    ''' fragment and the fragment before the code list. The date, title and filter tail is shared
    ''' with all four builders, and BuildFilterClause may add nothing.
    ''' </summary>
    Private Function BuildDetailQuery() As String
        If DataAccess.IsDirty Then
            Return BuildDetailQueryAlternate()
        Else
            _LISTACODICI.Clear()
            _LISTACODICI.Add(CStr(UpperCheckedCombo.EditValue))
            _LISTACODICI.Add(CStr(LowerCheckedCombo.EditValue))
            If ExtraOptionCheck.Checked Then _LISTACODICI.Add(CallerVerifier.GetString2(-1144806644))

            Return CStr(CallerVerifier.GetString2(-1144981385) & MainMenuHelper.EditionName _
                  & CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName _
                  & CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName _
                  & CallerVerifier.GetString2(-1144812459) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_LISTACODICI))) _
                  & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
                  & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
                  & CallerVerifier.GetString2(-1144100262) _
                  & IIf(TitleEditButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & TitleEditButton.Tag & CallerVerifier.GetString2(-1144051193)) _
                  & CallerVerifier.GetString2(-1144219520) _
                  & BuildFilterClause())
        End If
    End Function

    ''' <summary>
    ''' Grouped twin of BuildDetailQuery with its own first, second, third and pre-list fragments;
    ''' the shared tail from the start-date fragment onward is identical.
    ''' </summary>
    Private Function BuildGroupedQuery() As String
        If DataAccess.IsDirty Then
            Return BuildGroupedQueryAlternate()
        Else
            _LISTACODICI.Clear()
            _LISTACODICI.Add(CStr(UpperCheckedCombo.EditValue))
            _LISTACODICI.Add(CStr(LowerCheckedCombo.EditValue))
            If ExtraOptionCheck.Checked Then _LISTACODICI.Add(CallerVerifier.GetString2(-1144806644))

            Return CStr(CallerVerifier.GetString2(-1144993904) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1145040012) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1145039735) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1145039386) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_LISTACODICI))) _
                & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
                & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
                & CallerVerifier.GetString2(-1144100262) _
                & IIf(TitleEditButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & TitleEditButton.Tag & CallerVerifier.GetString2(-1144051193)) _
                & CallerVerifier.GetString2(-1144219520) _
                & BuildFilterClause())
        End If
    End Function

    ''' <summary>
    ''' IsDirty variant of the grouped command; it shares the grouped second and third fragments but
    ''' has its own opening and pre-list fragments.
    ''' </summary>
    Private Function BuildGroupedQueryAlternate() As String
        _LISTACODICI.Clear()
        _LISTACODICI.Add(CStr(UpperCheckedCombo.EditValue))
        _LISTACODICI.Add(CStr(LowerCheckedCombo.EditValue))
        If ExtraOptionCheck.Checked Then _LISTACODICI.Add(CallerVerifier.GetString2(-1144806644))

        Return CStr(CallerVerifier.GetString2(-1145039298) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1145040012) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1145039735) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1144985916) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_LISTACODICI))) _
                & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
                & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
                & CallerVerifier.GetString2(-1144100262) _
                & IIf(TitleEditButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & TitleEditButton.Tag & CallerVerifier.GetString2(-1144051193)) _
                & CallerVerifier.GetString2(-1144219520) _
                & BuildFilterClause())
    End Function

    ''' <summary>
    ''' IsDirty variant of the detail command; it shares the detail second and third fragments but
    ''' has its own opening and pre-list fragments.
    ''' </summary>
    Private Function BuildDetailQueryAlternate() As String
        _LISTACODICI.Clear()
        _LISTACODICI.Add(CStr(UpperCheckedCombo.EditValue))
        _LISTACODICI.Add(CStr(LowerCheckedCombo.EditValue))
        If ExtraOptionCheck.Checked Then _LISTACODICI.Add(CallerVerifier.GetString2(-1144806644))

        Return CStr(CallerVerifier.GetString2(-1144990005) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1144803770) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1144803454) & MainMenuHelper.EditionName _
                & CallerVerifier.GetString2(-1144808336) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(_LISTACODICI))) _
                & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(StartDateEdit.Text) _
                & CallerVerifier.GetString2(-1144802318) & AppHelper.FormatQuotedDate(EndDateEdit.Text) _
                & CallerVerifier.GetString2(-1144100262) _
                & IIf(TitleEditButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & TitleEditButton.Tag & CallerVerifier.GetString2(-1144051193)) _
                & CallerVerifier.GetString2(-1144219520) _
                & BuildFilterClause())
    End Function


    ''' <summary>
    ''' Combines the three filter combos into one clause, and they must be filled in order. For
    ''' example, First and Third set with Second empty fails the second rule: an error is shown and
    ''' OperationCanceledException is raised. Any other exception is caught and yields an empty
    ''' clause.
    ''' </summary>
    Private Function BuildFilterClause() As String
        Try
            Dim whereColST, whereColTG, WHEREFINALE As String
            Dim whereColCF As String = String.Empty
            whereColST = String.Empty
            whereColTG = String.Empty

            whereColCF = GetFilterSubquery(FirstFilterCombo)
            whereColST = GetFilterSubquery(SecondFilterCombo)
            whereColTG = GetFilterSubquery(ThirdFilterCombo)

            ' Second or third without the first is rejected; `Or` and `And` are not short-circuit,
            ' but all operands are plain length tests.
            If (whereColST.Length > 0 Or whereColTG.Length > 0) And whereColCF.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            If whereColTG.Length > 0 And whereColST.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If

            ' With no first condition the clause is empty, since the rules above already forced
            ' the second and third to be empty too.
            If whereColCF.Length > 0 Then
                ' Each condition is followed by one of two fragments chosen by its own check box;
                ' later conditions are joined with the same separator fragment.
                WHEREFINALE = CStr(CallerVerifier.GetString2(-1144148638) & whereColCF & IIf(FirstFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659)))
            Else
                Return String.Empty
            End If

            If whereColST.Length > 0 Then
                WHEREFINALE = CStr(WHEREFINALE + (CallerVerifier.GetString2(-1144066343) & whereColST & IIf(SecondFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))))
            End If

            If whereColTG.Length > 0 Then
                WHEREFINALE = CStr(WHEREFINALE + (CallerVerifier.GetString2(-1144066343) & whereColTG & IIf(ThirdFilterCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))))
            End If

            Return WHEREFINALE
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Maps the combo's translated display text back to an untranslated fragment. The first
    ''' matching case wins, and Nothing or unmatched text returns an empty string, which counts as
    ''' no filter.
    ''' </summary>
    Private Function GetFilterSubquery(ByVal controllo As ComboBoxEdit) As String
        Select Case controllo.EditValue
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144250686))
                Return CallerVerifier.GetString2(-1144798663)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144212439))
                Return CallerVerifier.GetString2(-1144798656)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144838959))
                ' This case returns its own untranslated key as the fragment.
                Return CallerVerifier.GetString2(-1144838959)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144281934))
                Return CallerVerifier.GetString2(-1144223305)
            Case TranslationModule.Translate(CallerVerifier.GetString2(-1144106731))
                Return CallerVerifier.GetString2(-1144099841)
            Case Else
                Return String.Empty
        End Select
    End Function
#End Region


#Region "eventi dei controlli"
    Private Sub FirstFilterCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(FirstFilterCheck)
    End Sub


    Private Sub SecondFilterCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SecondFilterCheck)
    End Sub

    Private Sub ThirdFilterCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ThirdFilterCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ThirdFilterCheck)
    End Sub

    ''' <summary>
    ''' Resets both dates from the database even when caller editors were given, checks every code
    ''' and ticks the extra option; the filter combos and the title stay as they are.
    ''' </summary>
    Private Sub CheckAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllButton.Click
        ApplyMinDate()
        ApplyMaxDate()

        UpperCheckedCombo.CheckAll()
        LowerCheckedCombo.CheckAll()
        ExtraOptionCheck.Checked = True

    End Sub


    ''' <summary>
    ''' Counts the checked codes by splitting EditValue on commas, so "A, B, C" gives 3. Nothing
    ''' compares equal to String.Empty in Visual Basic, so it gives 0. A count above the Int16 range
    ''' throws, and the empty Catch leaves the label unchanged.
    ''' </summary>
    Private Sub UpperCheckedCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpperCheckedCombo.EditValueChanged
        Try
            Dim totalnumbertag As Int16
            If UpperCheckedCombo.EditValue = String.Empty Then
                totalnumbertag = 0
            Else
                totalnumbertag = CShort(UpperCheckedCombo.EditValue.ToString.Split(","c).Length)
            End If
            UpperCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), totalnumbertag)

        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same comma count as the upper combo, shown with its own translated label.
    ''' </summary>
    Private Sub LowerCheckedCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowerCheckedCombo.EditValueChanged

        Try
            Dim totalnumbertag As Int16
            If LowerCheckedCombo.EditValue = String.Empty Then
                totalnumbertag = 0
            Else
                totalnumbertag = CShort(LowerCheckedCombo.EditValue.ToString.Split(","c).Length)
            End If
            LowerCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), totalnumbertag)

        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Opens the title selector modally and passes TitleEditButton itself, the button whose Tag and
    ''' TabIndex the builders and the preview check read.
    ''' </summary>
    Private Sub TitleEditButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleEditButton.Click
        Dim filtri As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, TitleEditButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
        AddOwnedForm(filtri)
        filtri.ShowDialog()
    End Sub

    ''' <summary>
    ''' The current path is passed as the starting value, and whatever the browser returns replaces
    ''' FooterTextEdit.Text.
    ''' </summary>
    Private Sub FooterBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FooterBrowseButton.Click
        FooterTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), FooterTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' The caption is also sent to the report as a parameter, so changing these texts changes what
    ''' the report receives.
    ''' </summary>
    Private Sub TitleCheck_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TitleCheck.CheckedChanged
        If TitleCheck.Checked Then
            TitleCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144232585))
        Else
            TitleCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144229655))
        End If
    End Sub


#End Region

End Class
