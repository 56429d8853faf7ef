' Collects a date range, two checked-list filters, a customer/supplier/product combo chain and
' display options, then either previews a report filled from a built query or passes an equivalent
' filter string to FormLauncher.ShowLicensedReport. The date bounds come from ApplyStartDateBounds
' and ApplyEndDateBounds, which take the earliest and latest of three scalar query results, unless
' the constructor received DateEdit controls to copy from. Load binds the checked combos and sets
' the DetailsButton Tag and TabIndex, which the query builders and the send path read later, so
' Load must run before any click. The shared filterValues list is cleared and refilled each time
' before it is joined.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class DateRangeForm
    Private callerName As String
    Private startDateSource As DateEdit
    Private endDateSource As DateEdit
    Private selectedCount As Integer
    ''' <summary>
    ''' Scratch list rebuilt by SendButton_Click and by every query builder: the brand EditValue,
    ''' the product EditValue and, when ShowAllCheck is on, one extra fixed token, joined with
    ''' AppHelper.JoinNonBlank before quoting.
    ''' </summary>
    Private filterValues As New List(Of String)
    ''' <summary>
    ''' Both DateEdit arguments are optional; when one is Nothing, Load falls back to the matching
    ''' bounds method instead of copying that control's EditValue. Only the control references are
    ''' stored, so their values are read at Load time.
    ''' </summary>
    Public Sub New(Optional caller As String = "", Optional startDate As DateEdit = Nothing, Optional endDate As DateEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        callerName = caller
        startDateSource = startDate
        endDateSource = endDate
    End Sub
    ''' <summary>
    ''' Starts from a fixed date and raises it to the latest of three scalar query results, skipping
    ''' DBNull ones. The comparisons are late-bound on Object, so each result must be comparable
    ''' with a Date. Example: if the results are DBNull, a date after the starting date and a date
    ''' before it, the middle one wins. If no result beats the starting date, the edit turns
    ''' AliceBlue, otherwise Azure. Any exception is swallowed; one thrown before the last line
    ''' leaves EditValue as it was.
    ''' </summary>
    Public Sub ApplyEndDateBounds()
        Try
            Dim boundDate As Object = CDate(CallerVerifier.GetString2(-1144842496))
            ' Each query text is stored in the shared DataAccess.ControlTypeName before it runs,
            ' so every step overwrites the previous text.
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842473)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > boundDate Then
                    boundDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144842126)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > boundDate Then
                    boundDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793094)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value > boundDate Then
                    boundDate = value
                End If
            End If
            ' The colour shows whether any stored date replaced the fixed starting date.
            If boundDate = CDate(CallerVerifier.GetString2(-1144842496)) Then
                EndDateEdit.BackColor = Color.AliceBlue
            Else
                EndDateEdit.BackColor = Color.Azure
            End If
            EndDateEdit.EditValue = boundDate
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ApplyEndDateBounds: starts from a fixed date and lowers it to the earliest
    ''' non-DBNull result of three other scalar queries. The same colour rule marks whether the
    ''' starting date survived, and exceptions are swallowed in the same way.
    ''' </summary>
    Public Sub ApplyStartDateBounds()
        Try
            Dim boundDate As Object = CDate(CallerVerifier.GetString2(-1144841779))
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841764)
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < boundDate Then
                    boundDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841921)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < boundDate Then
                    boundDate = value
                End If
            End If
            DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144793255)
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then
                If value < boundDate Then
                    boundDate = value
                End If
            End If
            If boundDate = CDate(CallerVerifier.GetString2(-1144841779)) Then
                StartDateEdit.BackColor = Color.AliceBlue
            Else
                StartDateEdit.BackColor = Color.Azure
            End If
            StartDateEdit.EditValue = boundDate
        Catch
        End Try
    End Sub


    Private Sub DateRangeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Try
                ' Feature 127 must be allowed; otherwise the splash screen is closed, an error
                ' with the feature number and AppHelper.AppInfo is shown and the form is closed.
                ' The rest of this handler still runs after Close.
                If Not MainMenuHelper.IsFeatureAllowed(127, CallerVerifier.GetString2(-1144247508)) Then
                    SplashScreenManager.CloseForm(False)
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & 127 & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
                ' Same sentinel test as the custom layout path, but on code character 7; when it
                ' matches, an error is shown and the form is closed.
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = CallerVerifier.GetString2(-1144101506) Then
                    XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                End If
                ' Runs before any query builder, all of which read MainMenuHelper.EditionName.
                MainMenuHelper.GetEditionName()
                ' A date taken from the caller's control wins; the bounds methods only run for a
                ' date the caller did not supply.
                If startDateSource IsNot Nothing Then
                    StartDateEdit.EditValue = startDateSource.EditValue
                Else
                    ApplyStartDateBounds()
                End If
                If endDateSource IsNot Nothing Then
                    EndDateEdit.EditValue = endDateSource.EditValue
                Else
                    ApplyEndDateBounds()
                End If

                ' The customer combo starts on the caption that GetComboFilterValue maps to its
                ' first token, so BuildComboFilter sees a customer value by default; supplier and
                ' product start empty, which keeps the chain valid.
                ShowAllCheck.Checked = False
                CustomerCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144250686))
                SupplierCombo.EditValue = String.Empty
                ProductCombo.EditValue = String.Empty
                ' The button caption shows a label plus a count from a scalar query. Tag and
                ' TabIndex act as state: the builders and the send path add the Tag clause only
                ' when TabIndex is not 0, and Preview and Send refuse to run when TabIndex is 1
                ' with an empty Tag. Here both start in the no-selection state.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841593)
                DetailsButton.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
                DetailsButton.Tag = String.Empty
                DetailsButton.TabIndex = 0

                Dim PaidSelect As String = String.Empty
                ' The stored list is used only when its flag setting is true and its text setting
                ' is non-empty. Semicolons become commas, so "a;b" turns into "a,b" before being
                ' spliced between two fixed parts of the query.
                If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517578), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Length > 0) Then
                    PaidSelect = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144517585), String.Empty).ToString.Replace(";"c, ","c)
                End If
                ' The Tag keeps the full item query, which BindCheckedComboBoxToQuery runs to fill
                ' the list.
                BrandsCheckedCombo.Tag = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841677) & IIf(PaidSelect.Length > 0, CallerVerifier.GetString2(-1144841228) & PaidSelect & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841308)
                GridHelper.BindCheckedComboBoxToQuery(BrandsCheckedCombo, BrandsCheckedCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))

                Dim InvoiceSelect As String = String.Empty
                ' Same two-setting rule as the brands list, with its own pair of setting names.
                If CBool(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Length > 0) Then
                    InvoiceSelect = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
                End If
                ProductsCheckedCombo.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841418) & IIf(InvoiceSelect.Length > 0, CallerVerifier.GetString2(-1144841013) & InvoiceSelect & CallerVerifier.GetString2(-1144051193), String.Empty) & CallerVerifier.GetString2(-1144841051)
                GridHelper.BindCheckedComboBoxToQuery(ProductsCheckedCombo, ProductsCheckedCombo.Tag, CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
                ' A second query, sharing the list query's leading part, yields the values to
                ' pre-check; ConcatenateColumn joins them with a fixed separator into EditValue,
                ' and RefreshEditValue makes the displayed checks follow it.
                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841649) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841647)) & CallerVerifier.GetString2(-1144841069)
                BrandsCheckedCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
                BrandsCheckedCombo.RefreshEditValue()

                DataAccess.ControlTypeName = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue(CallerVerifier.GetString2(-1144841430)) & CallerVerifier.GetString2(-1144841172)
                ProductsCheckedCombo.EditValue = DataAccess2.ConcatenateColumn(DataAccess.ControlTypeName, CallerVerifier.GetString2(-1144066343), False)
                ProductsCheckedCombo.RefreshEditValue()

                ' The sentinel value and code character 5 decide whether the custom layout path is
                ' offered. When they match, the layout box gets a default path built from the user
                ' name; otherwise the whole group is hidden. PreviewButton_Click applies the same
                ' test.
                If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                    SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1145031395))
                Else
                    ActionGroup.Visible = False
                End If
            Catch ex As Exception
                ' Any setup error is shown as a timed alert for 10000 ms, about ten seconds, and
                ' the form stays open.
                GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
            End Try
        Finally
            ' Runs even after an error, so the form is always translated.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    Private Sub PreviewButton_Click(sender As Object, e As EventArgs) Handles PreviewButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' TabIndex 1 with an empty Tag means a detail filter was requested but holds nothing,
            ' so the user is warned and no query runs; Finally still restores the cursor.
            If DetailsButton.Tag.ToString.Length = 0 And (DetailsButton.TabIndex = 1) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            Dim dt1 As New DataTable
            Dim stringQuery As String
            ' GroupByDateCheck picks the grouped or plain builder, and each builder switches to
            ' its local variant when DataAccess.IsDirty is set.
            If GroupByDateCheck.Checked Then
                stringQuery = BuildGroupedQuery()
            Else
                stringQuery = BuildQuery()
            End If

            dt1 = DataAccess2.FillDataTable(stringQuery, CallerVerifier.GetString2(-1144192324))

            ' The result table goes in first and the settings summary second; DataMember names
            ' table 0, so swapping these Adds would bind the report to the summary.
            Dim dss As New DataSet
            dss.Tables.Add(dt1.Copy)
            dss.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)

            ' Custom layout path: the layout at SearchTextEdit's path is loaded, and a Nothing
            ' result ends the preview with no message.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = CallerVerifier.GetString2(-1144101506) Then
                Dim rpt0 = GridHelper.LoadReportLayout(SearchTextEdit.Text, False)
                If rpt0 IsNot Nothing Then
                    ' These parameter names must exist in the layout. The group check's current
                    ' caption, set by GroupByDateCheck_CheckedChanged, is passed as the third
                    ' parameter.
                    rpt0.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                    rpt0.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                    rpt0.Parameters(CallerVerifier.GetString2(-1144125052)).Value = GroupByDateCheck.Text
                    rpt0.DataSource = dss
                    rpt0.DataMember = dss.Tables(0).TableName

                    ' Hiding the detail band and the group header leaves a summary-only report.
                    ' A band the layout lacks is skipped.
                    If ShowDetailCheck.Checked = False Then
                        Dim dtb As New DetailBand
                        dtb = rpt0.Report.Bands.GetBandByType(GetType(DetailBand))
                        If dtb IsNot Nothing Then dtb.Visible = False
                        Dim CatGroupHd As New GroupHeaderBand
                        CatGroupHd = rpt0.Report.Bands.Item(BandKind.GroupHeader)
                        If CatGroupHd IsNot Nothing Then CatGroupHd.Visible = False
                    End If

                    TranslationModule.TranslateReport(rpt0)

                    XtraReportPreviewExtensions.ShowPreview(rpt0)
                End If
            Else
                ' Built-in report path. Its bands are hidden without Nothing checks, so this
                ' branch relies on GroupedListReport3 having both a detail band and a group
                ' header.
                Dim rpt0 = New GroupedListReport3()
                rpt0.Parameters(CallerVerifier.GetString2(-1144180139)).Value = StartDateEdit.EditValue
                rpt0.Parameters(CallerVerifier.GetString2(-1144179718)).Value = EndDateEdit.EditValue
                rpt0.Parameters(CallerVerifier.GetString2(-1144125052)).Value = GroupByDateCheck.Text
                rpt0.DataSource = dss
                rpt0.DataMember = dss.Tables(0).TableName

                If ShowDetailCheck.Checked = False Then
                    Dim dtb As New DetailBand
                    dtb = rpt0.Report.Bands.GetBandByType(GetType(DetailBand))
                    dtb.Visible = False
                    Dim CatGroupHd As New GroupHeaderBand
                    CatGroupHd = rpt0.Report.Bands.Item(BandKind.GroupHeader)
                    CatGroupHd.Visible = False
                End If

                TranslationModule.TranslateReport(rpt0)

                XtraReportPreviewExtensions.ShowPreview(rpt0)
            End If
        Catch ex As Exception
            ' This also shows the combo-chain error thrown by BuildComboFilter, so a broken chain
            ' produces no report.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub SendButton_Click(sender As Object, e As EventArgs) Handles SendButton.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If DetailsButton.Tag.ToString.Length = 0 And (DetailsButton.TabIndex = 1) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144010352)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' The list is rebuilt here because the send path does not go through a query builder.
            filterValues.Clear()
            filterValues.Add(BrandsCheckedCombo.EditValue)
            filterValues.Add(ProductsCheckedCombo.EditValue)
            If ShowAllCheck.Checked = True Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
            ' The filter string repeats the builders' shape: the quoted joined filter list, both
            ' dates formatted by FormatQuotedDate, and the detail Tag clause only when TabIndex is
            ' not 0. It carries neither the edition name nor the combo-chain filter.
            FormLauncher.ShowLicensedReport(Me, CallerVerifier.GetString2(-1144807845) & AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) & CallerVerifier.GetString2(-1144807901) & AppHelper.FormatQuotedDate(StartDateEdit.Text) & CallerVerifier.GetString2(-1144807920) & AppHelper.FormatQuotedDate(EndDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                     IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144807487) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)),
                     CallerVerifier.GetString2(-1144195291), String.Empty)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub


    ''' <summary>
    ''' Returns BuildLocalQuery instead when DataAccess.IsDirty is set. The text is concatenated in
    ''' a fixed order: the edition name three times, the quoted filter list, both dates, the
    ''' optional detail Tag clause and then BuildComboFilter. A chain error thrown from that last
    ''' call aborts the whole build.
    ''' </summary>
    Private Function BuildQuery() As String
        If DataAccess.IsDirty Then
            Return BuildLocalQuery()
        End If
        filterValues.Clear()
        filterValues.Add(BrandsCheckedCombo.EditValue)
        filterValues.Add(ProductsCheckedCombo.EditValue)
        If ShowAllCheck.Checked = True Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1145030966) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1144803770) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1144803454) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1144812459) &
            AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) &
            CallerVerifier.GetString2(-1144802807) &
            AppHelper.FormatQuotedDate(StartDateEdit.Text) &
            CallerVerifier.GetString2(-1144802318) &
            AppHelper.FormatQuotedDate(EndDateEdit.Text) &
            CallerVerifier.GetString2(-1144100262) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) &
            BuildComboFilter()
    End Function
    ''' <summary>
    ''' Same shape as BuildQuery with different fixed parts around the edition name. It shares the
    ''' date, detail and combo-filter parts with the other three builders, so a change to any shared
    ''' part has to be made in all four.
    ''' </summary>
    Private Function BuildGroupedQuery() As String
        If DataAccess.IsDirty Then
            Return BuildLocalGroupedQuery()
        End If
        filterValues.Clear()
        filterValues.Add(BrandsCheckedCombo.EditValue)
        filterValues.Add(ProductsCheckedCombo.EditValue)
        If ShowAllCheck.Checked = True Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1145043945) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1145040012) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1145039735) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1145039386) &
            AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) &
            CallerVerifier.GetString2(-1144802807) &
            AppHelper.FormatQuotedDate(StartDateEdit.Text) &
            CallerVerifier.GetString2(-1144802318) &
            AppHelper.FormatQuotedDate(EndDateEdit.Text) &
            CallerVerifier.GetString2(-1144100262) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) &
            BuildComboFilter()
    End Function
    ''' <summary>
    ''' Local grouped variant chosen by BuildGroupedQuery when DataAccess.IsDirty is set. It differs
    ''' from the grouped builder only in its first and fourth fixed parts.
    ''' </summary>
    Private Function BuildLocalGroupedQuery() As String
        filterValues.Clear()
        filterValues.Add(BrandsCheckedCombo.EditValue)
        filterValues.Add(ProductsCheckedCombo.EditValue)
        If ShowAllCheck.Checked = True Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1145039298) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1145040012) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1145039735) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1144985916) &
            AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) &
            CallerVerifier.GetString2(-1144802807) &
            AppHelper.FormatQuotedDate(StartDateEdit.Text) &
            CallerVerifier.GetString2(-1144802318) &
            AppHelper.FormatQuotedDate(EndDateEdit.Text) &
            CallerVerifier.GetString2(-1144100262) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) &
            BuildComboFilter()
    End Function
    ''' <summary>
    ''' Local plain variant chosen by BuildQuery when DataAccess.IsDirty is set. It differs from
    ''' BuildQuery only in its first and fourth fixed parts.
    ''' </summary>
    Private Function BuildLocalQuery() As String
        filterValues.Clear()
        filterValues.Add(BrandsCheckedCombo.EditValue)
        filterValues.Add(ProductsCheckedCombo.EditValue)
        If ShowAllCheck.Checked = True Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1144985823) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1144803770) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1144803454) &
            MainMenuHelper.EditionName &
            CallerVerifier.GetString2(-1144808336) &
            AppHelper.QuoteCommaSeparatedValues(AppHelper.JoinNonBlank(filterValues)) &
            CallerVerifier.GetString2(-1144802807) &
            AppHelper.FormatQuotedDate(StartDateEdit.Text) &
            CallerVerifier.GetString2(-1144802318) &
            AppHelper.FormatQuotedDate(EndDateEdit.Text) &
            CallerVerifier.GetString2(-1144100262) &
            IIf(DetailsButton.TabIndex = 0, String.Empty, CallerVerifier.GetString2(-1144802399) & DetailsButton.Tag & CallerVerifier.GetString2(-1144051193)) &
            CallerVerifier.GetString2(-1144219520) &
            BuildComboFilter()
    End Function

    ''' <summary>
    ''' The three combos form a chain: supplier or product needs a customer value, and product also
    ''' needs a supplier value. A broken chain, like any exception, is passed on to the caller, which
    ''' shows the error and runs no query.
    ''' </summary>
    Private Function BuildComboFilter() As String
        Dim xJanamit As String
        Dim xArang As String
        Dim xQueryKandal As String
        xJanamit = String.Empty
        xArang = String.Empty
        xQueryKandal = String.Empty
        xJanamit = GetComboFilterValue(CustomerCombo)
        xArang = GetComboFilterValue(SupplierCombo)
        xQueryKandal = GetComboFilterValue(ProductCombo)
        ' Example: customer and product set but supplier empty passes the first test and fails the
        ' second, because a product value also needs a supplier value.
        If (xArang.Length > 0 Or xQueryKandal.Length > 0) And (xJanamit.Length = 0) Then
            Throw New Exception(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
        ElseIf (xQueryKandal.Length > 0 And xArang.Length = 0) Then
            Throw New Exception(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)))
        End If

        Dim xResult As String
        ' Reaching here with no customer value means the chain checks have already forced supplier
        ' and product to be empty, so returning an empty string drops no filter.
        If xJanamit.Length > 0 Then
            ' Each present value gets one of two fixed suffixes, chosen by its own check box.
            ' Supplier and product values follow a fixed separator, so customer plus supplier
            ' yields prefix, customer token, suffix, separator, supplier token, suffix.
            xResult = CallerVerifier.GetString2(-1144148638) & xJanamit & IIf(CustomerCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
        Else
            Return String.Empty
        End If
        If xArang.Length > 0 Then
            xResult += CallerVerifier.GetString2(-1144066343) & xArang & IIf(SupplierCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
        End If
        If xQueryKandal.Length > 0 Then
            xResult += CallerVerifier.GetString2(-1144066343) & xQueryKandal & IIf(ProductCheck.Checked, CallerVerifier.GetString2(-1144148623), CallerVerifier.GetString2(-1144148659))
        End If
        Return xResult
    End Function
    ''' <summary>
    ''' Compares the combo's value with five translated captions and maps each match to a fixed
    ''' token. The third caption maps back to its own untranslated source. A value that matches none
    ''' of them returns an empty string, which BuildComboFilter treats as unset. The comparison is
    ''' late-bound on Object.
    ''' </summary>
    Private Function GetComboFilterValue(ByVal combo As ComboBoxEdit) As String
        Dim selectedValue As Object = combo.EditValue
        If selectedValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144250686)) Then
            Return CallerVerifier.GetString2(-1144798663)
        ElseIf selectedValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144212439)) Then
            Return CallerVerifier.GetString2(-1144798656)
        ElseIf selectedValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144838959)) Then
            Return CallerVerifier.GetString2(-1144838959)
        ElseIf selectedValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144281934)) Then
            Return CallerVerifier.GetString2(-1144223305)
        ElseIf selectedValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144106731)) Then
            Return CallerVerifier.GetString2(-1144099841)
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Each of the three check boxes relabels itself through UpdateCheckLabel when its value
    ''' changes. BuildComboFilter reads the Checked state to pick that combo's suffix.
    ''' </summary>
    Private Sub CustomerCheck_EditValueChanged(sender As Object, e As EventArgs) Handles CustomerCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(CustomerCheck)
    End Sub

    Private Sub SupplierCheck_EditValueChanged(sender As Object, e As EventArgs) Handles SupplierCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(SupplierCheck)
    End Sub
    Private Sub ProductCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ProductCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ProductCheck)
    End Sub
    ''' <summary>
    ''' Re-reads both date bounds from the data, checks every item in both lists and turns
    ''' ShowAllCheck on, whereas Load leaves it off. The next query therefore includes the extra
    ''' token.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        ApplyStartDateBounds()
        ApplyEndDateBounds()
        BrandsCheckedCombo.CheckAll()
        ProductsCheckedCombo.CheckAll()
        ShowAllCheck.Checked = True
    End Sub
    ''' <summary>
    ''' Counts checked items by splitting EditValue on commas: "x, y, z" gives 3 and an empty value
    ''' gives 0. CShort caps the count at 32767, and any error such as overflow is swallowed,
    ''' leaving the label unchanged.
    ''' </summary>
    Private Sub BrandsCheckedCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BrandsCheckedCombo.EditValueChanged
        Try
            Dim itemCount As Short
            If BrandsCheckedCombo.EditValue = String.Empty Then
                itemCount = 0
            Else
                itemCount = CShort(BrandsCheckedCombo.EditValue.ToString.Split(","c).Length)
            End If
            BrandsCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144842721)), itemCount)
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Same comma-split count as the brands label, shown with the products caption.
    ''' </summary>
    Private Sub ProductsCheckedCombo_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ProductsCheckedCombo.EditValueChanged
        Try
            Dim itemCount As Short
            If ProductsCheckedCombo.EditValue = String.Empty Then
                itemCount = 0
            Else
                itemCount = CShort(ProductsCheckedCombo.EditValue.ToString.Split(","c).Length)
            End If
            ProductsCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), itemCount)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Opens PageSelectorForm modally with DetailsButton passed in. Within this class, only Load
    ''' sets the Tag and TabIndex that the builders read. Dispose is called because a form shown
    ''' with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub DetailsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DetailsButton.Click
        Dim xGrowLimit As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, DetailsButton, TranslationModule.Translate(CallerVerifier.GetString2(-1144147420)))
        Me.AddOwnedForm(xGrowLimit)
        xGrowLimit.ShowDialog()
        xGrowLimit.Dispose()
    End Sub

    ''' <summary>
    ''' The file picked in the browse dialog replaces SearchTextEdit's text, which the custom
    ''' preview path loads as its layout. The current text is passed in as the starting value.
    ''' </summary>
    Private Sub ClearSearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearSearchButton.Click
        SearchTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), SearchTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' The caption switches between two translated texts, and the preview passes the current
    ''' caption to the report as a parameter.
    ''' </summary>
    Private Sub GroupByDateCheck_CheckedChanged(sender As Object, e As EventArgs) Handles GroupByDateCheck.CheckedChanged
        If GroupByDateCheck.Checked Then
            GroupByDateCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144232585))
        Else
            GroupByDateCheck.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144229655))
        End If
    End Sub
End Class
