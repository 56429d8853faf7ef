' Collects a date range, product, brand and vendor selections and optional attribute filters, then
' turns them into query text for a report preview, a table preview or a linked-page window. Load
' fills the dates from the editors passed to the constructor or from the database, binds the three
' checked combos to queries and checks their items. The query builders share the filterValues list
' and selectedProductCount, which ProductsCombo_EditValueChanged keeps current so
' AllProductsSelected can drop the product clause. DataAccess.IsDirty picks between two builder
' variants, and connectionsMode, fixed at construction, decides which controls
' ApplyConnectionsMode shows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraSplashScreen

Public NotInheritable Class ReportFilterForm17

    ''' <summary>
    ''' Applied by Load after ProductsCombo is bound. The default empty string makes Load check
    ''' every product instead.
    ''' </summary>
    Private initialProducts As String
    ''' <summary>
    ''' When the caller supplies these editors, Load copies their EditValue and skips the database
    ''' lookup for that date.
    ''' </summary>
    Private sourceFromDate As DateEdit
    Private sourceToDate As DateEdit
    ''' <summary>
    ''' Number of comma-separated entries in ProductsCombo.EditValue, kept by
    ''' ProductsCombo_EditValueChanged and compared against the item count by AllProductsSelected.
    ''' </summary>
    Private selectedProductCount As Integer
    ''' <summary>
    ''' Scratch list reused by every query builder and by EditTableButton_Click. Each clears it
    ''' first, so values from an earlier call never carry over.
    ''' </summary>
    Private filterValues As New List(Of String)
    ''' <summary>
    ''' Fixed by the constructor; ApplyConnectionsMode reads it to switch between the connections
    ''' layout and the export layout.
    ''' </summary>
    Private connectionsMode As Boolean

    ''' <summary>
    ''' InitializeComponent runs first so the controls exist. The arguments are only stored here;
    ''' all control setup waits for Load.
    ''' </summary>
    Sub New(Optional products As String = "", Optional fromDateEdit As DateEdit = Nothing,
        Optional toDateEdit As DateEdit = Nothing, Optional showConnections As Boolean = False)
        InitializeComponent()
        initialProducts = products
        sourceFromDate = fromDateEdit
        sourceToDate = toDateEdit
        connectionsMode = showConnections
    End Sub

    ''' <summary>
    ''' Runs three scalar queries and writes the latest non-null result into ToDateEdit. The command
    ''' text is staged in the shared DataAccess.ControlTypeName, which the connections builders also
    ''' overwrite. For example, results of DBNull, day 10 and day 25 leave day 25 and an Azure
    ''' background.
    ''' </summary>
    Public Sub SetLatestBeginDate()
        Try
            Dim latest As Object = CDate("1900-01-01")
            DataAccess.ControlTypeName = "is1_begin"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            ' DBNull results are skipped. Both operands are Object, so the greater-than comparison
            ' is resolved at run time.
            If value IsNot DBNull.Value Then If value > latest Then latest = value
            DataAccess.ControlTypeName = "is2_begin"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then If value > latest Then latest = value
            DataAccess.ControlTypeName = "is3_begin"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then If value > latest Then latest = value
            ' Still equal to the starting floor means no query gave a later value; the AliceBlue
            ' background marks that case, while the floor is still written to the editor.
            If latest = CDate("1900-01-01") Then
                ToDateEdit.BackColor = Color.AliceBlue
            Else
                ToDateEdit.BackColor = Color.Azure
            End If
            ToDateEdit.EditValue = latest
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of SetLatestBeginDate: keeps the smallest of three end values, starting from a high
    ''' ceiling, and writes it into FromDateEdit. If no query returns a value, the ceiling itself is
    ''' written and the background turns AliceBlue.
    ''' </summary>
    Public Sub SetEarliestEndDate()
        Try
            Dim earliest As Object = CDate("2100-01-01")
            DataAccess.ControlTypeName = "is1_end"
            Dim value As Object = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then If value < earliest Then earliest = value
            DataAccess.ControlTypeName = "is2_end"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then If value < earliest Then earliest = value
            DataAccess.ControlTypeName = "is3_end"
            value = DataAccess2.ExecuteScalarObject(DataAccess.ControlTypeName)
            If value IsNot DBNull.Value Then If value < earliest Then earliest = value
            If earliest = CDate("2100-01-01") Then
                FromDateEdit.BackColor = Color.AliceBlue
            Else
                FromDateEdit.BackColor = Color.Azure
            End If
            FromDateEdit.EditValue = earliest
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Checks feature 171 first, then fills dates, binds the product, brand and vendor combos, and
    ''' sets up the export file path. Me.Close does not leave this handler, so the remaining steps
    ''' still run after either closing branch.
    ''' </summary>
    Private Sub ReportFilterForm17_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If MainMenuHelper.IsFeatureAllowed(171, CallerVerifier.GetString2(-1144247508)) = False Then
                SplashScreenManager.CloseForm(False)
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(171) & CallerVerifier.GetString2(-1144108132) & AppHelper.AppInfo, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)),
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Compares MainMenuHelper.SentinelValue with a fixed number and entry 7 of
            ' FormLauncher.CodeChars; the same pattern with entry 5 gates the custom export layout
            ' below.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = CallerVerifier.GetString2(-1144101506) Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144101514)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
            ' Caller-supplied editors win. Otherwise FromDateEdit gets the earliest end value and
            ' ToDateEdit gets the latest begin value from the database.
            If sourceFromDate IsNot Nothing Then FromDateEdit.EditValue = sourceFromDate.EditValue Else SetEarliestEndDate()
            If sourceToDate IsNot Nothing Then ToDateEdit.EditValue = sourceToDate.EditValue Else SetLatestBeginDate()
            WooItemsCheck.Checked = False
            ManufacturerLikeCombo.EditValue = TranslationModule.Translate(CallerVerifier.GetString2(-1144099425))
            VendorLikeCombo.EditValue = String.Empty
            BrandLikeCombo.EditValue = String.Empty
            ' The bind query is kept in the combo's Tag and read back with CStr for
            ' BindCheckedComboBoxToQuery.
            ProductsCombo.Tag = CallerVerifier.GetString2(-1143704327)
            GridHelper.BindCheckedComboBoxToQuery(ProductsCombo, CStr(ProductsCombo.Tag),
                            CallerVerifier.GetString2(-1144101327), CallerVerifier.GetString2(-1144105735))
            Dim brandFilter As String = String.Empty
            ' VB's And evaluates both settings reads. The list is used only when the Boolean
            ' setting is on and the text is non-empty; semicolons become commas, so A;B becomes
            ' A,B.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841328), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).
                    ToString.Length > 0 Then brandFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1144841371), String.Empty).ToString.Replace(";"c, ","c)
            ' The brand clause is inserted only when brandFilter has text; otherwise the IIf
            ' contributes an empty string and the query lists every brand.
            BrandsCombo.Tag = CallerVerifier.GetString2(-1144841407) & DataAccess.BuildQuotedValue("is1_name") &
                                           CallerVerifier.GetString2(-1144841418) & IIf(brandFilter.Length > 0, CallerVerifier.GetString2(-1144841013) & brandFilter & CallerVerifier.GetString2(-1144051193), String.Empty) &
                                           CallerVerifier.GetString2(-1144841051)
            GridHelper.BindCheckedComboBoxToQuery(BrandsCombo, CStr(BrandsCombo.Tag),
                            CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144246894))
            ' Checking all items after binding makes the full brand list the starting selection.
            BrandsCombo.CheckAll()
            Dim vendorFilter As String = String.Empty
            ' Same settings pattern as for brands, with its own keys, producing the optional
            ' vendor list.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143212005), False) And DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).
                    ToString.Length > 0 Then vendorFilter = DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143211538), String.Empty).ToString.Replace(";"c,
                                                                                                                 ","c)
            VendorsCombo.Tag = CallerVerifier.GetString2(-1142383311) & DataAccess.BuildQuotedValue("is2_name") &
                                           CallerVerifier.GetString2(-1142382876) & IIf(vendorFilter.Length > 0, CallerVerifier.GetString2(-1143704174) & vendorFilter & CallerVerifier.GetString2(-1144051193), String.Empty) &
                                           CallerVerifier.GetString2(-1143704254)
            GridHelper.BindCheckedComboBoxToQuery(VendorsCombo, CStr(VendorsCombo.Tag),
                            CallerVerifier.GetString2(-1144146045), CallerVerifier.GetString2(-1144123753))
            VendorsCombo.CheckAll()
            ' Assigned after binding so the stored values can match bound items. Either branch
            ' changes EditValue, which refreshes selectedProductCount through the change handler.
            If initialProducts.Length > 0 Then ProductsCombo.EditValue = initialProducts Else ProductsCombo.CheckAll()
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506) Then
                ' The export path is built from the user name. When the condition fails, the group
                ' is hidden here, though ApplyConnectionsMode sets its visibility again
                ' afterwards.
                ExportFileTextEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, CallerVerifier.GetString2(-1142299488))
            Else
                ExportFileGroup.Visible = False
            End If
        Catch ex As Exception
            ' Any setup failure is shown as a timed alert lasting 10000 milliseconds instead of a
            ' blocking dialog.
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Translation and the mode layout run even after an exception or a Close request.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            ApplyConnectionsMode()
        End Try
    End Sub

    ''' <summary>
    ''' The first = assigns and the second compares, so each "connectionsMode = False" line sets
    ''' Visible to the opposite of connectionsMode.
    ''' </summary>
    Private Sub ApplyConnectionsMode()
        Try
            ConnectionsButton.Visible = connectionsMode
            IndefiniteEndCheck.Visible = connectionsMode
            AttributeFilterGroup.Visible = connectionsMode = False
            ' Runs after Load's own ExportFileGroup setting, so this assignment is the one that
            ' stands.
            ExportFileGroup.Visible = connectionsMode = False
            ExportButton.Visible = connectionsMode = False
            EditTableButton.Visible = connectionsMode = False
            ' The connections layout shrinks the form to 303 pixels; the other layout keeps its
            ' designed height.
            If connectionsMode Then Me.Height = 303
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Rejects an empty product selection, fills the export query into a table, and previews it
    ''' with either a layout loaded from ExportFileTextEdit or SummaryReport5. The Return inside Try
    ''' still runs Finally, so the cursor is always restored.
    ''' </summary>
    Private Sub ExportButton_Click(sender As Object, e As EventArgs) Handles ExportButton.Click
        Try
            Cursor = Cursors.WaitCursor
            If ProductsCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                Return
            End If

            Dim table As DataTable = New DataTable
            table = DataAccess2.FillDataTable(BuildExportQuery(), CallerVerifier.GetString2(-1144192324))
            Dim reportData As New DataSet
            ' Tables.Add accepts only a table that belongs to no DataSet; Copy guarantees that.
            ' The second table holds the settings summary next to the query result.
            reportData.Tables.Add(table.Copy)
            reportData.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), CallerVerifier.GetString2(-1144106252)).Copy)
            ' Same gate as Load. LoadReportLayout may return Nothing, and in that case no preview
            ' is shown.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = CallerVerifier.GetString2(-1144101506) Then
                Dim report As XtraReport
                report = GridHelper.LoadReportLayout(ExportFileTextEdit.Text, False)
                If report IsNot Nothing Then
                    report.Parameters(CallerVerifier.GetString2(-1144180139)).Value = FromDateEdit.EditValue
                    report.Parameters(CallerVerifier.GetString2(-1144179718)).Value = ToDateEdit.EditValue
                    report.DataSource = reportData
                    ' Both report paths bind to table 0, the query result, and pass the same two
                    ' date parameters.
                    report.DataMember = reportData.Tables.Item(0).TableName
                    TranslationModule.TranslateReport(report)
                    report.ShowPreview()
                End If
            Else
                Dim summary As New SummaryReport5
                summary.Parameters(CallerVerifier.GetString2(-1144180139)).Value = FromDateEdit.EditValue
                summary.Parameters(CallerVerifier.GetString2(-1144179718)).Value = ToDateEdit.EditValue
                summary.DataSource = reportData
                summary.DataMember = reportData.Tables.Item(0).TableName
                TranslationModule.TranslateReport(summary)
                summary.ShowPreview()
            End If
        Catch ex As OperationCanceledException
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Used when DataAccess.IsDirty is set; it differs from BuildExportQuery only in the leading
    ''' fragment. Pieces, in order: joined brand, vendor and optional extra values, the from and to
    ''' dates, an optional product clause, a fixed fragment, and the attribute filter.
    ''' </summary>
    Private Function BuildLocalExportQuery() As String
        filterValues.Clear()
        filterValues.Add(CStr(BrandsCombo.EditValue))
        filterValues.Add(CStr(VendorsCombo.EditValue))
        If WooItemsCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1142604281) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) &
               AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
               IIf(AllProductsSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & ProductsCombo.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) &
               BuildAttributeFilter()
    End Function

    ''' <summary>
    ''' Delegates to the local variant while DataAccess.IsDirty is set; otherwise builds the same
    ''' structure with its own leading fragment.
    ''' </summary>
    Private Function BuildExportQuery() As String
        If DataAccess.IsDirty Then Return BuildLocalExportQuery()
        filterValues.Clear()
        filterValues.Add(CStr(BrandsCombo.EditValue))
        filterValues.Add(CStr(VendorsCombo.EditValue))
        If WooItemsCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        Return CallerVerifier.GetString2(-1142615664) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) &
               AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllProductsSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & ProductsCombo.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) &
               BuildAttributeFilter()
    End Function

    ''' <summary>
    ''' Builds its text inside the shared DataAccess.ControlTypeName and returns it, replacing
    ''' whatever a date lookup left there. Unlike the export builders, it adds no attribute filter.
    ''' </summary>
    Private Function BuildConnectionsQuery() As String
        If DataAccess.IsDirty Then Return BuildLocalConnectionsQuery()
        filterValues.Clear()
        filterValues.Add(CStr(BrandsCombo.EditValue))
        filterValues.Add(CStr(VendorsCombo.EditValue))
        If WooItemsCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142562292)
        ' When IndefiniteEndCheck is unchecked, an extra fragment is added. With String operands,
        ' &= and += both concatenate.
        If IndefiniteEndCheck.Checked = False Then DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1142305635)
        DataAccess.ControlTypeName += CallerVerifier.GetString2(-1142302617) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) &
                    AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                    IIf(AllProductsSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & ProductsCombo.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) &
                    CallerVerifier.GetString2(-1145026684) & CallerVerifier.GetString2(-1145026311)
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Local counterpart chosen by BuildConnectionsQuery when DataAccess.IsDirty is set, with
    ''' different fixed fragments.
    ''' </summary>
    Private Function BuildLocalConnectionsQuery() As String
        filterValues.Clear()
        filterValues.Add(CStr(BrandsCombo.EditValue))
        filterValues.Add(CStr(VendorsCombo.EditValue))
        If WooItemsCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
        DataAccess.ControlTypeName = CallerVerifier.GetString2(-1142560897)
        If IndefiniteEndCheck.Checked = False Then DataAccess.ControlTypeName &= CallerVerifier.GetString2(-1142300696)
        DataAccess.ControlTypeName += CallerVerifier.GetString2(-1142314122) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) & CallerVerifier.GetString2(-1144802807) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1144802318) &
                    AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) &
                    IIf(AllProductsSelected(), String.Empty, CallerVerifier.GetString2(-1142328790) & ProductsCombo.EditValue & CallerVerifier.GetString2(-1144051193)) & CallerVerifier.GetString2(-1144219520) &
                    CallerVerifier.GetString2(-1145022524) & CallerVerifier.GetString2(-1145022663)
        Return DataAccess.ControlTypeName
    End Function

    ''' <summary>
    ''' Reads the three pattern combos, replaces a marker with translated text and escapes quotes.
    ''' Levels must be filled in order, with manufacturer before vendor and vendor before brand.
    ''' Each filled level appends a fragment whose joining word follows its check box.
    ''' </summary>
    Private Function BuildAttributeFilter() As String
        Try
            Dim manufacturer As String = String.Empty
            Dim vendor As String = String.Empty
            Dim brand As String = String.Empty
            manufacturer = CStr(ManufacturerLikeCombo.EditValue)
            vendor = CStr(VendorLikeCombo.EditValue)
            brand = CStr(BrandLikeCombo.EditValue)
            manufacturer = AppHelper.EscapeQuotes(manufacturer.Replace(CallerVerifier.GetString2(-1144105735), TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))))
            vendor = AppHelper.EscapeQuotes(vendor.Replace(CallerVerifier.GetString2(-1144105735), TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))))
            brand = AppHelper.EscapeQuotes(brand.Replace(CallerVerifier.GetString2(-1144105735), TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))))
            ' For example, a vendor without a manufacturer, or a brand without a vendor, is
            ' rejected: the message is shown and OperationCanceledException stops the whole
            ' export.
            If (vendor.Length > 0 Or brand.Length > 0) And manufacturer.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            If brand.Length > 0 And vendor.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144791091)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Throw New OperationCanceledException()
            End If
            Dim filter As String
            If manufacturer.Length > 0 Then
                filter = CallerVerifier.GetString2(-1144148638) & manufacturer & IIf(ManufacturerAndCheck.Checked, CallerVerifier.GetString2(-1144148623),
                                                       CallerVerifier.GetString2(-1144148659))
            Else
                ' With no manufacturer, no attribute clause is produced even though the rules
                ' above passed.
                Return String.Empty
            End If
            If vendor.Length > 0 Then
                filter += CallerVerifier.GetString2(-1144066343) & vendor & IIf(VendorAndCheck.Checked, CallerVerifier.GetString2(-1144148623),
                                                  CallerVerifier.GetString2(-1144148659))
            End If
            If brand.Length > 0 Then
                filter += CallerVerifier.GetString2(-1144066343) & brand & IIf(BrandAndCheck.Checked, CallerVerifier.GetString2(-1144148623),
                                                   CallerVerifier.GetString2(-1144148659))
            End If
            Return filter
        Catch ex As Exception When Not TypeOf ex Is OperationCanceledException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Counts checked products by splitting EditValue on commas, so A,B,C gives 3 and an empty
    ''' value gives 0. The result updates selectedProductCount and the count label.
    ''' </summary>
    Private Sub ProductsCombo_EditValueChanged(sender As Object, e As EventArgs) Handles ProductsCombo.EditValueChanged
        Try
            Dim count As Integer
            If ProductsCombo.EditValue = String.Empty Then
                count = 0
            Else
                count = ProductsCombo.EditValue.ToString.Split(","c).Length
            End If
            selectedProductCount = count
            ProductsCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144152407)), count)
            ProductsCombo.RefreshEditValue()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' True only when every item is checked, which lets the builders omit the product clause. It
    ''' depends on selectedProductCount being current.
    ''' </summary>
    Private Function AllProductsSelected() As Boolean
        Dim count As Integer = ProductsCombo.Properties.Items.Count
        If count = selectedProductCount Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Applies the same empty-selection check as export, then builds a query from the list, date
    ''' and product pieces, with no attribute filter, and opens it through
    ''' FormLauncher.ShowDocumentPreview with this form as owner.
    ''' </summary>
    Private Sub EditTableButton_Click(sender As Object, e As EventArgs) Handles EditTableButton.Click
        Try
            Cursor = Cursors.WaitCursor
            If ProductsCombo.EditValue.ToString.Length = 0 Then
                XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1142370260)), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                    MessageBoxIcon.Warning)
                Return
            End If
            filterValues.Clear()
            filterValues.Add(CStr(BrandsCombo.EditValue))
            filterValues.Add(CStr(VendorsCombo.EditValue))
            If WooItemsCheck.Checked Then filterValues.Add(CallerVerifier.GetString2(-1144806644))
            FormLauncher.ShowDocumentPreview(Me, CallerVerifier.GetString2(-1144807845) & AppHelper.QuoteCommaSeparatedValues(CStr(AppHelper.JoinNonBlank(filterValues))) & CallerVerifier.GetString2(-1144807901) & AppHelper.FormatQuotedDate(FromDateEdit.Text) & CallerVerifier.GetString2(-1144807920) &
                                        AppHelper.FormatQuotedDate(ToDateEdit.Text) & CallerVerifier.GetString2(-1144100262) & IIf(AllProductsSelected(),
                                                                       String.Empty,
                                                                       CallerVerifier.GetString2(-1142328790) &
                                                                       ProductsCombo.EditValue &
                                                                       CallerVerifier.GetString2(-1144051193)), CallerVerifier.GetString2(-1143534029), String.Empty)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Each And check box refreshes its own caption through AppHelper.UpdateCheckLabel whenever its
    ''' value changes.
    ''' </summary>
    Private Sub ManufacturerAndCheck_EditValueChanged(sender As Object, e As EventArgs) Handles ManufacturerAndCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(ManufacturerAndCheck)
    End Sub

    Private Sub VendorAndCheck_EditValueChanged(sender As Object, e As EventArgs) Handles VendorAndCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(VendorAndCheck)
    End Sub

    Private Sub BrandAndCheck_EditValueChanged(sender As Object, e As EventArgs) Handles BrandAndCheck.EditValueChanged
        AppHelper.UpdateCheckLabel(BrandAndCheck)
    End Sub

    ''' <summary>
    ''' Re-reads both dates from the database even when editors were passed in, and re-checks all
    ''' three lists. The pattern combos and their check boxes keep their values.
    ''' </summary>
    Private Sub ResetButton_Click(sender As Object, e As EventArgs) Handles ResetButton.Click
        SetEarliestEndDate()
        SetLatestBeginDate()
        WooItemsCheck.CheckState = CheckState.Unchecked
        ProductsCombo.CheckAll()
        BrandsCombo.CheckAll()
        VendorsCombo.CheckAll()
    End Sub

    ''' <summary>
    ''' Int16 limits the count to 32767. A larger count throws OverflowException, which is
    ''' swallowed, leaving the label unchanged.
    ''' </summary>
    Private Sub BrandsCombo_EditValueChanged(sender As Object, e As EventArgs) Handles BrandsCombo.EditValueChanged
        Try
            Dim count As Int16
            If BrandsCombo.EditValue = String.Empty Then
                count = 0
            Else
                count = BrandsCombo.EditValue.ToString.Split(","c).Length
            End If
            BrandsCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1144147769)), count)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same counting rule as BrandsCombo, feeding the vendor count label.
    ''' </summary>
    Private Sub VendorsCombo_EditValueChanged(sender As Object, e As EventArgs) Handles VendorsCombo.EditValueChanged
        Try
            Dim count As Int16
            If VendorsCombo.EditValue = String.Empty Then
                count = 0
            Else
                count = VendorsCombo.EditValue.ToString.Split(","c).Length
            End If
            VendorsCountLabel.Text = String.Format(CallerVerifier.GetString2(-1144313525), TranslationModule.Translate(CallerVerifier.GetString2(-1143359409)), count)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The picker receives ProductsCombo and runs modally as an owned form. ShowDialog does not
    ''' dispose a form on close, so Dispose is called here.
    ''' </summary>
    Private Sub SelectProductsButton_Click(sender As Object, e As EventArgs) Handles SelectProductsButton.Click
        Dim picker = New RowPickerForm2(String.Empty, 1024, 728, String.Empty, ProductsCombo, String.Empty, True, True,
                     True, True, True, True, True, True, True, Nothing, String.Empty, Nothing)
        Me.AddOwnedForm(picker)
        picker.ShowDialog()
        picker.Dispose()
    End Sub

    Private Sub BrowseFileButton_Click(sender As Object, e As EventArgs) Handles BrowseFileButton.Click
        ' Whatever AppHelper.BrowseForFilteredFile returns replaces the current path.
        ExportFileTextEdit.Text = AppHelper.BrowseForFilteredFile(CallerVerifier.GetString2(-1144148186), ExportFileTextEdit.Text, False, CallerVerifier.GetString2(-1144129316), String.Empty)
    End Sub

    ''' <summary>
    ''' If an owned form matching the given key already exists, it is activated. Otherwise a
    ''' modeless PageLinkForm opens with the connections query built from the filters at that
    ''' moment.
    ''' </summary>
    Private Sub ConnectionsButton_Click(sender As Object, e As EventArgs) Handles ConnectionsButton.Click
        Try
            If Not FormLauncher.ActivateOwnedForm(Me, CallerVerifier.GetString2(-1144310698)) Then
                Dim linkForm As New PageLinkForm(BuildConnectionsQuery(), CallerVerifier.GetString2(-1144797814), TranslationModule.Translate(CallerVerifier.GetString2(-1142313964)))
                Me.AddOwnedForm(linkForm)
                linkForm.Show()
            End If
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' F9 shows the feature number 171. The form sees this key while a child control has focus only
    ''' when KeyPreview is enabled.
    ''' </summary>
    Private Sub ReportFilterForm17_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F9 Then XtraMessageBox.Show(TranslationModule.Translate(CallerVerifier.GetString2(-1144247495)) & CStr(171), TranslationModule.Translate(CallerVerifier.GetString2(-1144101147)), MessageBoxButtons.OK,
                                                        MessageBoxIcon.Information)
    End Sub

End Class
