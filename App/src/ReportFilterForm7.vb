' Lets the user pick a date range, customer groups, branches, an unreleased flag, optional
' customers and up to three sort keys, then turns those choices into SQL text for an order-aging
' report. On load it checks feature access, fills the date editors from the caller's editors or
' from the database, and binds the two checked combos to group and branch queries. ShowReports
' gets its main query from CreateSelectionScripts, which picks a plain or payment-joined query and
' appends the ORDER BY from CreateSortScript. PrintReport builds only a WHERE clause for the
' licensed report launcher. Both query builders and PrintReport refill the shared filterValues
' list, and all of them read OpenPreviewButton's Tag (customer codes) and TabIndex (0 means no
' customer filter).
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportFilterForm7
    Private ctrlnames As String
    ''' <summary>
    ''' When supplied, InitForms copies this editor's value into FromDate instead of querying the
    ''' database for the earliest date.
    ''' </summary>
    Private dtpFroms As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' When supplied, InitForms copies this editor's value into ToDate instead of querying the
    ''' database for the latest date.
    ''' </summary>
    Private dtpTos As DevExpress.XtraEditors.DateEdit
    Private rowCount As Integer
    ''' <summary>
    ''' Scratch buffer that is cleared and refilled before each use: the checked group codes, the
    ''' checked branch codes and, if SelectAllCheck is on, "UNRELEASED".
    ''' </summary>
    Private filterValues As New List(Of String)

    ''' <summary>
    ''' All arguments are optional; a Nothing editor makes the load handler fall back to the
    ''' database-derived date.
    ''' </summary>
    Public Sub New(Optional ByVal ctrlname As String = "",
                        Optional ByVal dtpFrom As DevExpress.XtraEditors.DateEdit = Nothing,
                        Optional ByVal dtjTo As DevExpress.XtraEditors.DateEdit = Nothing)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ctrlnames = ctrlname
        dtpFroms = dtpFrom
        dtpTos = dtjTo

    End Sub
    ''' <summary>
    ''' Sets ToDate to the latest of three dates: the maximum order transaction date, order release
    ''' date and payment release date. Any exception is caught and ignored, which leaves ToDate
    ''' unchanged.
    ''' </summary>
    Public Sub ResetToDate()
        Try
            ' Floor value: a query result replaces it only if it is larger, so the final value is
            ' the maximum of the non-null results.
            Dim vx As Object = CDate("1900-01-01")
            ' The query text is stored in the shared DataAccess.ControlTypeName and then passed to
            ' the scalar call, so each step overwrites it.
            DataAccess.ControlTypeName = "SELECT MAX(TransDate) FROM SalesOrders"
            Dim vl As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' An empty table returns DBNull, which is skipped so it cannot lower the running
            ' maximum; the Object comparison is resolved at run time.
            If (vl Is DBNull.Value) = False Then If vl > vx Then vx = vl
            DataAccess.ControlTypeName = "SELECT MAX(ReleaseDate) FROM SalesOrders"
            vl = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If (vl Is DBNull.Value) = False Then If vl > vx Then vx = vl
            DataAccess.ControlTypeName = "SELECT MAX(ReleaseDate) FROM Payments"
            vl = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If (vl Is DBNull.Value) = False Then If vl > vx Then vx = vl
            ' The floor is still in place only if all three queries returned DBNull; AliceBlue
            ' marks "no data found" and Azure marks a real date.
            If vx = CDate("1900-01-01") Then
                ToDate.BackColor = Color.AliceBlue
            Else
                ToDate.BackColor = Color.Azure
            End If
            ToDate.EditValue = vx
        Catch : End Try
    End Sub
    ''' <summary>
    ''' Mirror of ResetToDate: sets FromDate to the earliest order or payment date, starting from a
    ''' ceiling that only smaller non-null results replace.
    ''' </summary>
    Public Sub ResetFromDate()
        Try
            Dim vx As Object = CDate("9999-12-31")
            DataAccess.ControlTypeName = "SELECT MIN(TransDate) FROM SalesOrders"
            Dim vl As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If (vl Is DBNull.Value) = False Then If vl < vx Then vx = vl
            DataAccess.ControlTypeName = "SELECT MIN(ReleaseDate) FROM SalesOrders"
            vl = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If (vl Is DBNull.Value) = False Then If vl < vx Then vx = vl
            DataAccess.ControlTypeName = "SELECT MIN(ReleaseDate) FROM Payments"
            vl = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If (vl Is DBNull.Value) = False Then If vl < vx Then vx = vl
            ' The ceiling survives only when every query returned DBNull, and the colour then
            ' marks the field as having no data.
            If vx = CDate("9999-12-31") Then
                FromDate.BackColor = Color.AliceBlue
            Else
                FromDate.BackColor = Color.Azure
            End If
            FromDate.EditValue = vx
        Catch : End Try

    End Sub
    ''' <summary>
    ''' Load handler. It runs the access checks, seeds every filter control with a default and binds
    ''' the lookup combos. Any error is shown as a timed alert, and the form is translated in
    ''' Finally whether loading succeeded or not.
    ''' </summary>
    Private Sub InitForms(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Module 128 under the "AGING" feature must be allowed; if not, the splash screen is
            ' closed, an error is shown and the form is closed.
            If MainMenuHelper.IsFeatureAllowed(128, "AGING") = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate("Access denied for module ") & 128 & "." & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' When SentinelValue is 784512 and CodeChars entry 7 reads "BRANCH", an error asking
            ' for "MAIN" is shown and the form is closed.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(7)) = "BRANCH" Then
                XtraMessageBox.Show(TranslationModule.Translate("Initial branch is not allowed. Expecting ""MAIN""."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Called before any query text is built; the selection scripts prefix every table with
            ' MainMenuHelper.EditionName.
            MainMenuHelper.GetEditionName()
            ' Editors passed by the caller take priority; without them the dates come from the
            ' database minimum and maximum.
            If dtpFroms IsNot Nothing Then FromDate.EditValue = dtpFroms.EditValue Else Call ResetFromDate()
            If dtpTos IsNot Nothing Then ToDate.EditValue = dtpTos.EditValue Else Call ResetToDate()
            ' Checked means the extra "UNRELEASED" filter code is added to the FilterCode IN list.
            SelectAllCheck.Checked = True
            ' GetSortField matches these values against translated captions, so "Customer" gives
            ' c.CustomerName as the first sort key when the translation returns the same text; the
            ' empty second and third keys leave only one ORDER BY column.
            RegionCombo.EditValue = "Customer"
            CategoryCombo.EditValue = String.Empty
            ChannelCombo.EditValue = String.Empty
            DataAccess.ControlTypeName = "SELECT COUNT(*) FROM Customers"
            ' The caption shows the total customer count; the empty Tag and TabIndex 0 mean "all
            ' customers", so no CustomerCode clause is added.
            OpenPreviewButton.Text = String.Format("{0} ({1})", TranslationModule.Translate("Customer"), DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName))
            OpenPreviewButton.Tag = String.Empty
            OpenPreviewButton.TabIndex = 0
            Dim xs As String = String.Empty
            ' The group list is limited only when the setting flag is true and the stored list is
            ' not empty. Semicolons become commas so the list fits an IN clause, for example "A;B"
            ' gives "IN (A,B)", and the values are inserted as they are.
            If DataAccess.SettingsKey.GetValue("salesbycustomer", False) And DataAccess.SettingsKey.GetValue("salesbycustomer_group", String.Empty).ToString.Length > 0 Then
                xs = DataAccess.SettingsKey.GetValue("salesbycustomer_group", String.Empty).ToString.Replace(";"c, ","c)
            End If
            ' The query is kept in the combo's Tag and then passed to the binder, with Code as the
            ' value and Description as the text.
            RegionsCheckedCombo.Tag = "SELECT CGroupCode AS Code, " & DataAccess.BuildQuotedValue("CGroupName") & " AS Description FROM CustomerGroup" & IIf(xs.Length > 0, " WHERE CGroupCode IN (" & xs & ")", String.Empty) & " ORDER BY CGroupCode"
            GridHelper.BindCheckedComboBoxToQuery(RegionsCheckedCombo, CStr(RegionsCheckedCombo.Tag), "Code", "Description")
            Dim xx As String = String.Empty
            ' Same pattern for branches: the inventory_view flag and a non-empty
            ' inventory_branches list together limit which branches are offered.
            If DataAccess.SettingsKey.GetValue("inventory_view", False) And DataAccess.SettingsKey.GetValue("inventory_branches", String.Empty).ToString.Length > 0 Then
                xx = DataAccess.SettingsKey.GetValue("inventory_branches", String.Empty).ToString.Replace(";"c, ","c)
            End If
            ProductsCheckedCombo.Tag = "SELECT BranchCode AS Code, " & DataAccess.BuildQuotedValue("BranchName") & " AS Description FROM Branches" & IIf(xx.Length > 0, " WHERE BranchCode IN (" & xx & ")", String.Empty) & " ORDER BY BranchCode"
            GridHelper.BindCheckedComboBoxToQuery(ProductsCheckedCombo, CStr(ProductsCheckedCombo.Tag), "Code", "Description")
            ' Every group and branch starts out selected, so the first report covers them all.
            RegionsCheckedCombo.CheckAll() : ProductsCheckedCombo.CheckAll()
            ' This condition (with CodeChars entry 5) also selects the external-layout branch in
            ' ShowReports. Here it pre-fills that layout path under the user's name; otherwise the
            ' layout controls are hidden.
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "BRANCH" Then
                SearchTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "OrderAging.repx")
            Else
                ParametersGroup.Visible = False
            End If

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a DataSet from the selection query plus settings and company tables, then previews
    ''' either a .repx layout loaded from SearchTextEdit or the built-in GroupedItemsReport. Exit
    ''' Sub inside Try still runs Finally, so the cursor is always restored.
    ''' </summary>
    Private Sub ShowReports(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetDatesButton.Click
        Try
            Cursor = Cursors.WaitCursor
            ' TabIndex 1 with an empty Tag means customer filtering was chosen but no customer was
            ' picked.
            If OpenPreviewButton.Tag.ToString.Length = 0 And OpenPreviewButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("No customer selected."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim dataTables As New DataTable
            Dim dataSets As DataSet
            ' The main table is named "Customer"; the reports bind to it through DataMember below.
            dataTables = DataAccess2.FillDataTable(CreateSelectionScripts(), "Customer")
            dataSets = New DataSet
            ' Copies are added so that each table in the set is free of any other DataSet.
            dataSets.Tables.Add(dataTables.Copy)
            dataSets.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "AppConfig").Copy)
            dataSets.Tables.Add(DataAccess2.FillDataTable(ExportHelper.BuildLabelLine(String.Empty, String.Empty), "CompanyInfo").Copy)
            ' Links CompanyInfo.CompanyCode (parent) to Customer.CompCode under the name
            ' Prepared_By; AddRelation returns the set, which replaces the local reference.
            dataSets = DataAccess2.AddRelation(dataSets, dataSets.Tables("CompanyInfo"), dataSets.Tables("Customer"), "CompanyCode", "CompCode", False, "Prepared_By")
            Dim report As DevExpress.XtraReports.UI.XtraReport
            If MainMenuHelper.SentinelValue = 784512 And CStr(FormLauncher.CodeChars(5)) = "BRANCH" Then
                ' A Nothing result (for example, a layout that does not load) skips the preview
                ' silently.
                report = GridHelper.LoadReportLayout(SearchTextEdit.Text, False)

                If report IsNot Nothing Then
                    ' The layout must define parameters named v_from and v_to.
                    report.Parameters("v_from").Value = FromDate.EditValue
                    report.Parameters("v_to").Value = ToDate.EditValue
                    report.DataSource = dataSets
                    report.DataMember = dataSets.Tables("Customer").TableName
                    ' Hiding the detail band and the group header leaves a summary-only preview.
                    If ShowDetailCheck.Checked = False Then
                        Dim det As New DevExpress.XtraReports.UI.DetailBand
                        det = report.Report.Bands.GetBandByType(GetType(DevExpress.XtraReports.UI.DetailBand))
                        If det IsNot Nothing Then det.Visible = False
                        Dim hed As New DevExpress.XtraReports.UI.GroupHeaderBand
                        hed = report.Report.Bands(DevExpress.XtraReports.UI.BandKind.GroupHeader)
                        If hed IsNot Nothing Then hed.Visible = False
                    End If
                    TranslationModule.TranslateReport(report)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)
                End If
            Else
                ' Built-in report used when the external-layout condition does not hold; its group
                ' header is looked up by the name "GroupHeader1".
                Dim aging As New GroupedItemsReport
                aging.Parameters("v_from").Value = FromDate.EditValue
                aging.Parameters("v_to").Value = ToDate.EditValue
                aging.DataSource = dataSets
                aging.DataMember = dataSets.Tables("Customer").TableName
                If ShowDetailCheck.Checked = False Then
                    Dim det As New DevExpress.XtraReports.UI.DetailBand
                    det = aging.Report.Bands.GetBandByType(GetType(DevExpress.XtraReports.UI.DetailBand))
                    det.Visible = False
                    Dim hed As New DevExpress.XtraReports.UI.GroupHeaderBand
                    hed = aging.Report.Bands("GroupHeader1")
                    hed.Visible = False
                End If
                TranslationModule.TranslateReport(aging)
                DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(aging)
            End If
        Catch ex As Exception
            ' Errors include the sort-order exception thrown by CreateSortScript.
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Sends the filters to FormLauncher.ShowLicensedReport as a WHERE clause on unprefixed columns
    ''' (FilterCode, DocDate, CustomerCode) for the "OrderAging" report. It applies the same
    ''' customer guard as ShowReports but no sort.
    ''' </summary>
    Private Sub PrintReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShareButton.Click
        Try
            Cursor = Cursors.WaitCursor
            If OpenPreviewButton.Tag.ToString.Length = 0 And OpenPreviewButton.TabIndex = 1 Then
                XtraMessageBox.Show(TranslationModule.Translate("No customer selected."), TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            filterValues.Clear()
            filterValues.Add(CStr(RegionsCheckedCombo.EditValue))
            filterValues.Add(CStr(ProductsCheckedCombo.EditValue))
            If SelectAllCheck.Checked Then filterValues.Add("UNRELEASED")
            ' The filterValues entries are joined by JoinNonBlank and quoted by
            ' QuoteCommaSeparatedValues into the FilterCode IN list; the customer clause is added
            ' only when TabIndex is not 0.
            FormLauncher.ShowLicensedReport(Me, CStr(" WHERE FilterCode IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) & ") AND DocDate >= " & AppHelper.FormatQuotedDate(FromDate.Text) & " AND DocDate <= " & AppHelper.FormatQuotedDate(ToDate.Text) & " " & IIf(OpenPreviewButton.TabIndex = 0, String.Empty, " AND CustomerCode IN (" & OpenPreviewButton.Tag & ")")), "OrderAging", String.Empty)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' DataAccess.IsDirty selects the payment-joined query. Otherwise it returns open-balance
    ''' orders only: the inner joins drop orders that lack a customer, group membership, branch or
    ''' status row, and a customer in several groups produces one row per group.
    ''' </summary>
    Private Function CreateSelectionScripts() As String
        If DataAccess.IsDirty Then
            Return CreateDetailedSelectionScripts()
        Else
            filterValues.Clear()
            filterValues.Add(CStr(RegionsCheckedCombo.EditValue))
            filterValues.Add(CStr(ProductsCheckedCombo.EditValue))
            If SelectAllCheck.Checked Then filterValues.Add("UNRELEASED")
            Return CStr("SELECT so.DocNo, so.DocDate, so.DueDate, so.CustomerCode, c.CustomerName, gm.CGroupCode, so.BranchCode, so.Amount, so.Balance FROM " & MainMenuHelper.EditionName &
                ".dbo.SalesOrders so INNER JOIN " & MainMenuHelper.EditionName &
                ".dbo.Customers c ON c.CustomerCode = so.CustomerCode INNER JOIN " & MainMenuHelper.EditionName &
                ".dbo.CustomerGroupMember gm ON gm.CustomerCode = so.CustomerCode INNER JOIN " & MainMenuHelper.EditionName &
                ".dbo.Branches b ON b.BranchCode = so.BranchCode INNER JOIN " & MainMenuHelper.EditionName &
                ".dbo.OrderStatus os ON os.DocNo = so.DocNo WHERE os.FilterCode IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) &
                ") AND so.DocDate >= " & AppHelper.FormatQuotedDate(FromDate.Text) &
                " AND so.DocDate <= " & AppHelper.FormatQuotedDate(ToDate.Text) & " " &
                IIf(OpenPreviewButton.TabIndex = 0, String.Empty, " AND so.CustomerCode IN (" & OpenPreviewButton.Tag & ")") &
                " AND so.Balance <> 0" & CreateSortScript())
        End If
    End Function

    ''' <summary>
    ''' Same filters as the plain query. The LEFT JOINs keep orders without payments, with PayDate
    ''' and PayAmount null, and give one row per matching payment and payment-status pair.
    ''' </summary>
    Private Function CreateDetailedSelectionScripts() As String
        filterValues.Clear()
        filterValues.Add(CStr(RegionsCheckedCombo.EditValue))
        filterValues.Add(CStr(ProductsCheckedCombo.EditValue))
        If SelectAllCheck.Checked Then filterValues.Add("UNRELEASED")
        Return CStr("SELECT so.DocNo, so.DocDate, so.DueDate, so.CustomerCode, c.CustomerName, gm.CGroupCode, so.BranchCode, so.Amount, so.Balance, p.PayDate, p.PayAmount FROM " & MainMenuHelper.EditionName &
            ".dbo.SalesOrders so INNER JOIN " & MainMenuHelper.EditionName &
            ".dbo.Customers c ON c.CustomerCode = so.CustomerCode INNER JOIN " & MainMenuHelper.EditionName &
            ".dbo.CustomerGroupMember gm ON gm.CustomerCode = so.CustomerCode INNER JOIN " & MainMenuHelper.EditionName &
            ".dbo.Branches b ON b.BranchCode = so.BranchCode INNER JOIN " & MainMenuHelper.EditionName &
            ".dbo.OrderStatus os ON os.DocNo = so.DocNo LEFT JOIN " & MainMenuHelper.EditionName &
            ".dbo.Payments p ON p.DocNo = so.DocNo LEFT JOIN " & MainMenuHelper.EditionName &
            ".dbo.PaymentStatus ps ON ps.PayNo = p.PayNo WHERE os.FilterCode IN (" & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) &
            ") AND so.DocDate >= " & AppHelper.FormatQuotedDate(FromDate.Text) &
            " AND so.DocDate <= " & AppHelper.FormatQuotedDate(ToDate.Text) & " " &
            IIf(OpenPreviewButton.TabIndex = 0, String.Empty, " AND so.CustomerCode IN (" & OpenPreviewButton.Tag & ")") &
            " AND so.Balance <> 0" & CreateSortScript())
    End Function

    ''' <summary>
    ''' Builds an ORDER BY from up to three keys, which must be filled in order. For example, a
    ''' second or third key without a first key throws. With Customer first and ShowCategoriesCheck
    ''' on, and Balance second and ShowTotalsCheck off, the result is " ORDER BY c.CustomerName
    ''' DESC, Balance ASC".
    ''' </summary>
    Private Function CreateSortScript() As String
        Dim secondField, thirdField, script As String
        Dim firstField As String = String.Empty
        secondField = String.Empty
        thirdField = String.Empty
        firstField = GetSortField(RegionCombo)
        secondField = GetSortField(CategoryCombo)
        thirdField = GetSortField(ChannelCombo)
        If (secondField.Length > 0 Or thirdField.Length > 0) And firstField.Length = 0 Then
            Throw New Exception(TranslationModule.Translate("Please select the sort fields in order."))
        End If
        If thirdField.Length > 0 And secondField.Length = 0 Then
            Throw New Exception(TranslationModule.Translate("Please select the sort fields in order."))
        End If
        If firstField.Length > 0 Then
            script = CStr(" ORDER BY " & firstField & IIf(ShowCategoriesCheck.Checked, " DESC", " ASC"))
        Else
            ' With no first key there is no ORDER BY at all, so the query ends after the Balance
            ' filter.
            Return String.Empty
        End If
        If secondField.Length > 0 Then script = CStr(script + (", " & secondField & IIf(ShowTotalsCheck.Checked, " DESC", " ASC")))
        If thirdField.Length > 0 Then script = CStr(script + (", " & thirdField & IIf(ShowRegionsCheck.Checked, " DESC", " ASC")))
        Return script
    End Function

    ''' <summary>
    ''' Compares against translated captions so the mapping works in the active UI language.
    ''' "Balance" is left unqualified and resolves to the selected so.Balance column. Any unmatched
    ''' or empty value means "no key".
    ''' </summary>
    Private Function GetSortField(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit) As String
        Select Case combo.EditValue
            Case TranslationModule.Translate("Customer")
                Return "c.CustomerName"
            Case TranslationModule.Translate("Document No.")
                Return "so.DocNo"
            Case TranslationModule.Translate("Balance")
                Return "Balance"
            Case TranslationModule.Translate("Document Date")
                Return "so.DocDate"
            Case TranslationModule.Translate("Due Date")
                Return "so.DueDate"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Besides refreshing its label, this check sets the direction of the first sort key in
    ''' CreateSortScript; the next two checks set the second and third.
    ''' </summary>
    Private Sub ShowCategoriesCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCategoriesCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ShowCategoriesCheck)
    End Sub

    Private Sub ShowTotalsCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTotalsCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ShowTotalsCheck)
    End Sub

    Private Sub ShowRegionsCheck_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowRegionsCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ShowRegionsCheck)
    End Sub

    ''' <summary>
    ''' Resets the dates from the database, even if the caller supplied editors, and reselects every
    ''' group, branch and the unreleased code. The customer selection and sort keys are left as they
    ''' are.
    ''' </summary>
    Private Sub ProductsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductsButton.Click
        ResetFromDate()
        ResetToDate()
        RegionsCheckedCombo.CheckAll()
        ProductsCheckedCombo.CheckAll()
        SelectAllCheck.Checked = True
    End Sub

    Private Sub RegionsCheckedCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegionsCheckedCombo.EditValueChanged
        Try
            Dim count As Short
            ' The count is the number of comma-separated items, for example "G1, G2, G3" gives 3,
            ' and an empty value gives 0. Any error is ignored and the label is left as it was.
            If RegionsCheckedCombo.EditValue = String.Empty Then count = 0 Else count = CShort(RegionsCheckedCombo.EditValue.ToString.Split(","c).Length)
            RegionsCountLabel.Text = String.Format("{0} ({1})", TranslationModule.Translate("Customer Selected : "), count)
        Catch
        End Try
    End Sub

    Private Sub ProductsCheckedCombo_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductsCheckedCombo.EditValueChanged
        Try
            Dim count As Short
            ' Same counting for the branch combo: one per comma-separated item, and 0 when empty.
            If ProductsCheckedCombo.EditValue = String.Empty Then count = 0 Else count = CShort(ProductsCheckedCombo.EditValue.ToString.Split(","c).Length)
            ProductsCountLabel.Text = String.Format("{0} ({1})", TranslationModule.Translate("Salesman Selected : "), count)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The selector receives OpenPreviewButton itself; the query builders read its Tag and TabIndex
    ''' after the modal dialog closes. The dialog is owned by this form and disposed once it
    ''' returns.
    ''' </summary>
    Private Sub OpenPreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenPreviewButton.Click
        Dim selector As New PageSelectorForm(String.Empty, 1024, 728, String.Empty, Nothing, String.Empty, True, True, True, True, True, True, True, True, True, OpenPreviewButton, TranslationModule.Translate("Customer"))
        Me.AddOwnedForm(selector)
        selector.ShowDialog()
        selector.Dispose()
    End Sub

    Private Sub ClearSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSearchButton.Click
        ' Opens a .repx picker that starts at the current path; the result replaces the layout
        ' path used by ShowReports.
        SearchTextEdit.Text = AppHelper.BrowseForFilteredFile("Report Layout (*.repx)|*.repx", SearchTextEdit.Text, False, "Select Report Layout", String.Empty)
    End Sub

End Class
