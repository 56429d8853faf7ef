''' <summary>
''' Lets the user pick stores and page, margin and column measurements, then builds an in-memory
''' label table and previews it through a report layout loaded from a .repx file. Load checks
''' feature and mode flags, binds the store checklist and restores the measurements from
''' DataAccess.SettingsKey. Closing the form writes the measurements back under the same keys, so
''' LoadSettings and SaveSettings must change together. PrintButton_Click reads the checked store
''' ids from the checklist's comma-separated EditValue and runs a summary query through either
''' SqlClient or OleDb, depending on DataAccess.IsDirty. It then adds one row per copy, enriched by
''' a per-store detail query. GetTotalCopies feeds both the print button caption and the page-height
''' helper, and every method that queries overwrites the shared query text in
''' DataAccess.ControlTypeName.
''' </summary>
Public NotInheritable Class PageSetupForm

    ''' <summary>
    ''' Switched on only by Alt+Shift+F10 in PageSetupForm_KeyDown; while set, PrintButton_Click
    ''' also writes the report DataSet and its schema as XML into the application's startup folder.
    ''' </summary>
    Private debugMode As Boolean = False

    ''' <summary>
    ''' storeFilter holds the StoreKey list passed to the constructor; Load splices it verbatim
    ''' inside an IN (...) clause, so it must already be a comma-separated list, and an empty string
    ''' means no store filter.
    ''' </summary>
    Private storeFilter As String, filterList() As String
    Private callerContext As String

    Public Sub New(ByVal filterKeys As String, ByVal context As String)
        MyBase.New()

        'The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        Me.storeFilter = filterKeys

        callerContext = context

    End Sub

    Private Sub PageSetupForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Persisting on every close means the measurements survive even when nothing was printed;
        ' SaveSettings swallows its own errors, so closing does not fail here.
        SaveSettings()

    End Sub

    Private Sub PageSetupForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            ' When MainMenuHelper.IsFeatureAllowed rejects 131 for PageSetup, any splash is closed
            ' first so it does not cover the error box, and Close is requested.
            If MainMenuHelper.IsFeatureAllowed(131, "PageSetup") = False Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("La licencia no incluye este modulo ") & 131 & vbCrLf & AppHelper.AppInfo, TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If


            ' This check and the next both test MainMenuHelper.SentinelValue together with one
            ' character of FormLauncher.CodeChars; index 7 set to "1" leads to the port notice and
            ' closing the form.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(7) = "1" Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Utilize puerto 11000 y 12000 para producción y pruebas respectivamente."), TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()

            End If
            ' With index 5 set to "1" the report-file group stays visible and its path is restored
            ' from the ToolsAutodirPrints value, falling back to a path combined from the user
            ' name and "OUTPUTPATH" when nothing was saved; in every other case the group is
            ' hidden and FileNameEdit keeps its designer text.
            If MainMenuHelper.SentinelValue = 784512 And FormLauncher.CodeChars(5) = "1" Then

                Me.FileNameEdit.Text = CStr(DataAccess.SettingsKey.GetValue("ToolsAutodirPrints", String.Empty))

                If Me.FileNameEdit.Text = String.Empty Then
                    Me.FileNameEdit.Text = AppHelper.CombinePathSegments(MainMenuHelper.UserName, "OUTPUTPATH")
                End If


            Else

                Me.FileGroup.Visible = False

            End If


            ' The query text is parked in the checklist's Tag and read back from there when
            ' binding; both branches build the same text, adding the StoreKey IN filter only when
            ' the constructor received a non-empty list.
            If DataAccess.IsDirty Then

                If storeFilter.Length > 0 Then

                    Me.PagesComboBox.Tag = "SELECT idStore FROM store where Flag = 1 AND StoreKey IN (" + storeFilter.ToString + ")"

                Else

                    Me.PagesComboBox.Tag = "SELECT idStore FROM store where Flag = 1"

                End If

            Else

                If storeFilter.Length > 0 Then

                    Me.PagesComboBox.Tag = "SELECT idStore FROM store where Flag = 1 AND StoreKey IN (" + storeFilter.ToString + ")"

                Else

                    Me.PagesComboBox.Tag = "SELECT idStore FROM store where Flag = 1"

                End If

            End If


            ' After binding, every store is checked so the first print covers all of them;
            ' RefreshEditValue pushes the checked items into EditValue, which the rest of the form
            ' reads as a comma-separated id list for its IN clauses and progress count.
            GridHelper.BindCheckedComboBoxToQuery(Me.PagesComboBox, CStr(Me.PagesComboBox.Tag), "Idcolumn", "IdTienda")
            Me.PagesComboBox.CheckAll()
            Me.PagesComboBox.RefreshEditValue()

        Catch ex As Exception
            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)
        Finally
            ' Runs in Finally so the form is translated and the saved measurements restored even
            ' when binding throws or Close was requested above.
            TranslationModule.TranslateForm(Me, Nothing, Nothing)
            LoadSettings()
        End Try

    End Sub
    ''' <summary>
    ''' Each registry value is stored as text and converted with CDec; a missing key falls back
    ''' either to a fixed string or to the editor's current value. Because one Try wraps all reads,
    ''' the first value that fails to convert leaves that editor and every later one unchanged, with
    ''' no message.
    ''' </summary>
    Private Sub LoadSettings()

        Try


            Me.PageWidthEdit.Value = CDec(DataAccess.SettingsKey.GetValue("sm_defaultPageWidth", "800"))
            Me.PageHeightEdit.Value = CDec(DataAccess.SettingsKey.GetValue("sm_pageHeight", "310"))

            ' Each editor reads the same key that SaveSettings writes for it, including pairs
            ' whose key names differ from the editor names, so renaming a key on one side alone
            ' would lose the stored value.
            Me.MarginTopEdit.Value = CDec(DataAccess.SettingsKey.GetValue("sm_topMargin", Me.MarginTopEdit.Value))

            Me.MarginBottomEdit.Value = CDec(DataAccess.SettingsKey.GetValue("sm_bottomMargin", Me.MarginBottomEdit.Value))

            Me.MarginLeftEdit.Value = CDec(DataAccess.SettingsKey.GetValue("sm_leftMargin", Me.MarginLeftEdit.Value))

            Me.MarginRightEdit.Value = CDec(DataAccess.SettingsKey.GetValue("sm_defaultPageHeight", Me.MarginRightEdit.Value))


            Me.DetailHeightEdit.Value = CDec(DataAccess.SettingsKey.GetValue("sm_rightMargin", "310"))
            Me.PageOffsetEdit.Value = CDec(DataAccess.SettingsKey.GetValue("mp_rowsPerTable", Me.PageOffsetEdit.Value))
            Me.ColumnsEdit.Value = CDec(DataAccess.SettingsKey.GetValue("mp_tablesPerRow", "1"))

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes every editor as a string value, using the same key-to-editor pairing that
    ''' LoadSettings reads; a failure stops the remaining writes silently, so later entries such as
    ''' the report path keep their previously stored value.
    ''' </summary>
    Private Sub SaveSettings()

        Try


            DataAccess.SettingsKey.SetValue("sm_defaultPageWidth", Me.PageWidthEdit.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("sm_pageHeight", Me.PageHeightEdit.Value, Microsoft.Win32.RegistryValueKind.String)

            DataAccess.SettingsKey.SetValue("sm_topMargin", Me.MarginTopEdit.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("sm_bottomMargin", Me.MarginBottomEdit.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("sm_leftMargin", Me.MarginLeftEdit.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("sm_defaultPageHeight", Me.MarginRightEdit.Value, Microsoft.Win32.RegistryValueKind.String)


            DataAccess.SettingsKey.SetValue("sm_rightMargin", Me.DetailHeightEdit.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("mp_rowsPerTable", Me.PageOffsetEdit.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("mp_tablesPerRow", Me.ColumnsEdit.Value, Microsoft.Win32.RegistryValueKind.String)
            DataAccess.SettingsKey.SetValue("ToolsAutodirPrints", Me.FileNameEdit.Text, Microsoft.Win32.RegistryValueKind.String)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Builds only the join-and-filter tail that DataAccess2.FillDataTable receives for one store
    ''' id. Rows are matched on BarCode and Element against pf_MultitudePrice in the database named
    ''' by MainMenuHelper.EditionName, limited to item types 1 and 4 with a quantity of at least
    ''' one. For headerId 12 the filter reads "WHERE A.Idheader2 = 12 AND ...".
    ''' </summary>
    Private Function BuildItemJoinClause(headerId As Integer) As String

        Return " INNER JOIN [" + MainMenuHelper.EditionName + "].[dbo].[pf_MultitudePrice] AS D ON A.BarCode = D.BarCode AND A.Element = D.Element " +
               " WHERE A.Idheader2 = " + headerId.ToString + " AND A.ItemType IN (1,4) AND A.Qty >= 1  "

    End Function

    ''' <summary>
    ''' Builds the label table, fills it from the checked stores and previews it with the chosen
    ''' layout and measurements. The button stays disabled for the whole run and is re-enabled in
    ''' Finally, which also closes any open reader and the wait form on every Exit Sub path.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click

        Dim row As System.Data.DataRow, detail As System.Data.DataTable, table As System.Data.DataTable
        Dim sqlReader As System.Data.SqlClient.SqlDataReader
        Dim oleReader As OleDb.OleDbDataReader
        Dim report As DevExpress.XtraReports.UI.XtraReport
        Dim reportData As System.Data.DataSet
        Dim band As DevExpress.XtraReports.UI.DetailBand
        ' Declared As Object, so the loop bounds below are taken late-bound from EditValue and
        ' from the reader's Copies value.
        Dim rowIndex, copyIndex, oleCopyIndex As Object
        Try


            Me.PrintButton.Enabled = False

            ' An empty first code character is treated as not signed in, and nothing is built.
            If FormLauncher.CodeChars(0) = "" Then

                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Debe iniciar sesión en el sistema."), TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Else

                DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

                ' These column names are the field names the layout sees once the table is bound,
                ' and the mapping code below writes to them by name, so renaming a column means
                ' changing both.
                table = New System.Data.DataTable
                table.TableName = "MultiplePrice"

                DataAccess.AddIntColumn(table, "Idcolumn", -1, False, 0, False)
                DataAccess.AddStringColumn(table, "Item", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "upcean", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Color", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Description", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDecimalColumn(table, "SalesPrice", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddStringColumn(table, "Size", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Style number", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Inseam", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Fabric", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Origin (MADE IN)", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Size type", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "EOF", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Code4", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Product Group 3", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumn(table, "Location", True, 0, String.Empty, String.Empty, -1)

                DataAccess.AddDecimalColumn(table, "Price1", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Price2", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Price3", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Item Description 1", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Item Description 2", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddStringColumn(table, "Price Item3", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDecimalColumn(table, "Price Item2", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Price 1", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Price x 1000", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Price Item1", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Item Description 3", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Item Description 4", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddStringColumn(table, "Status", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddDecimalColumn(table, "Item Description 5", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddDecimalColumn(table, "Item Description 6", True, String.Empty, Decimal.Zero, -1)
                DataAccess.AddStringColumn(table, "DeliveryDate", True, 0, String.Empty, String.Empty, -1)
                DataAccess.AddStringColumnWithDefault(table, "YearEstimate", True, -1)
                DataAccess.AddIntColumn(table, "upceanDate", -1, False, 0, False)


                ' Leading blank rows: with an offset of 3 the table starts with three rows whose
                ' Idcolumn is 0 and whose text fields are empty, so the first printed label
                ' positions stay empty. They are added before any data rows.
                For rowIndex = 0 To Me.PageOffsetEdit.EditValue - 1

                    row = table.NewRow

                    row("Idcolumn") = 0

                    row("Item") = String.Empty
                    row("upcean") = String.Empty
                    row("Color") = String.Empty
                    row("SalesPrice") = DBNull.Value

                    table.Rows.Add(row)


                Next
                ' The maximum is the number of checked store ids: an EditValue of "3, 7, 9" splits
                ' into 3 parts, and the bar steps once per row the summary query returns.
                Me.ProgressBar.Properties.Step = 1
                Me.ProgressBar.Properties.PercentView = False
                'max value of the progress bar
                Me.ProgressBar.Properties.Maximum = Me.PagesComboBox.EditValue.ToString.Split(","c).Length
                'min value of the progress bar
                Me.ProgressBar.Properties.Minimum = 0
                Me.ProgressBar.EditValue = 0


                ' DataAccess.IsDirty picks the provider: true runs the summary query through
                ' SqlClient on DataAccess.ConnectionString, false through OleDb on
                ' DataAccess2.ConnectionString; the query text and row mapping are the same in
                ' both branches.
                If DataAccess.IsDirty Then

                    DataAccess.ControlTypeName = "SELECT   D.idStore, MAX(A.[AdjustDate]) AS [AdjustDate] FROM  [soadjustmentheader] AS A " &
                            "INNER JOIN [soadjustment] AS B ON A.[InventAdjustId] = B.[InventAdjustRefId]    " &
                            "INNER JOIN [invoiceitem] AS C ON  B.[Item] = C.Item INNER JOIN store AS D ON A.Store =D.naxieStore WHERE D.idStore IN (" & Me.PagesComboBox.EditValue & ")"

                    sqlReader = DataAccess.ExecuteQueryReader(DataAccess.ConnectionString, DataAccess.ControlTypeName, True)

                    ' For each summary row a detail table is fetched for that store id and only
                    ' its first row is used; when it comes back empty, the labels get just the
                    ' five summary fields and every other column keeps its default.
                    If sqlReader.HasRows Then

                        While sqlReader.Read

                            Me.ProgressBar.PerformStep()
                            Me.ProgressBar.Refresh()

                            detail = DataAccess2.FillDataTable(BuildItemJoinClause(CInt(sqlReader("idStore"))), "MultiplePrice")

                            If detail IsNot Nothing AndAlso detail.Rows.Count > 0 Then DataAccess.FillNullColumnsWithDefaults(detail.Rows(0), False)

                            ' Copies decides how many identical rows are added for the store: 3
                            ' gives three rows, and 0 or less gives none because the loop body
                            ' does not run.
                            For copyIndex = 1 To sqlReader("Copies")

                                row = table.NewRow

                                row("Idcolumn") = sqlReader("idStore")
                                row("Item") = sqlReader("SImple")
                                row("upcean") = sqlReader("BarCode")
                                row("Color") = sqlReader("Color")
                                row("SalesPrice") = sqlReader("Price")

                                If detail IsNot Nothing AndAlso detail.Rows.Count > 0 Then
                                    row("Size") = detail.Rows(0)("Size")
                                    row("Style number") = detail.Rows(0)("Style number")
                                    row("Inseam") = detail.Rows(0)("InseamSize")
                                    row("Fabric") = detail.Rows(0)("Fabric")
                                    row("Origin (MADE IN)") = detail.Rows(0)("Origin (MADE IN)")
                                    row("Size type") = detail.Rows(0)("Size type")
                                    row("EOF") = detail.Rows(0)("EOF")
                                    row("Code4") = detail.Rows(0)("Code4")
                                    row("Product Group 3") = detail.Rows(0)("Product Group 3")
                                    row("Location") = detail.Rows(0)("Location")
                                    row("Price1") = detail.Rows(0)("Price1")
                                    row("Price2") = detail.Rows(0)("PriceA")
                                    row("Price3") = detail.Rows(0)("PriceB")
                                    row("Item Description 1") = detail.Rows(0)("ItemDescription1")
                                    row("Item Description 2") = detail.Rows(0)("ItemDescription2")
                                    row("Price Item3") = detail.Rows(0)("Price 3")
                                    row("Item Description 3") = detail.Rows(0)("Item Description 3")
                                    row("Item Description 4") = detail.Rows(0)("Item Description 4")
                                    row("Status") = detail.Rows(0)("Status")
                                    row("Item Description 5") = detail.Rows(0)("Item Description 5")
                                    row("Price Item2") = detail.Rows(0)("Price 2")
                                    row("Item Description 6") = detail.Rows(0)("ItemDescription6")
                                    row("DeliveryDate") = detail.Rows(0)("Delivery")
                                    row("YearEstimate") = detail.Rows(0)("Year")
                                    ' Description comes from a separate scalar query for each
                                    ' copy, not from the detail row, and takes the first matching
                                    ' soadjustment row for the store id.
                                    row("Description") = DataAccess2.ExecuteScalarString("SELECT TOP 1 A.Description FROM [soadjustment] AS A WHERE A.Idheader2 = " & sqlReader("idStore") & " AND A.ItemType IN (1,4) AND A.Qty >= 1  ")
                                    row("upceanDate") = detail.Rows(0)("UpdateDate")

                                    ' With a positive Days value, Price 1 takes Days and the two
                                    ' unit prices are scaled per thousand: Price 3 of 12.5 over
                                    ' 250 days gives 12500 / 250 = 50, and Price 2 of 3 over 7
                                    ' days gives 428.571..., rounded away from zero to 428.57.
                                    ' Otherwise the prices are copied unscaled, Price 1 keeps its
                                    ' default and no division happens.
                                    If detail.Rows(0)("Days") > 0 Then
                                        row("Price 1") = detail.Rows(0)("Days")
                                        row("Price x 1000") = Math.Round((detail.Rows(0)("Price 3") * 1000) / detail.Rows(0)("Days"), 2, MidpointRounding.AwayFromZero)
                                        row("Price Item1") = Math.Round((detail.Rows(0)("Price 2") * 1000) / detail.Rows(0)("Days"), 2, MidpointRounding.AwayFromZero)
                                    Else
                                        row("Price x 1000") = detail.Rows(0)("Price 3")
                                        row("Price Item1") = detail.Rows(0)("Price 2")
                                    End If

                                End If

                                table.Rows.Add(row)

                            Next

                        End While

                        ' Sorting is set on the view, not on the rows; the report later receives
                        ' DefaultView.ToTable, so this order is what prints. Rows with an empty or
                        ' null Location, such as the leading blank rows, sort ahead of the rest.
                        table.DefaultView.Sort = "[Location] ASC"

                    Else

                        ' With no summary rows nothing is printed; the wait form is closed first
                        ' so the warning is not hidden behind it, and Finally still re-enables the
                        ' button.
                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No se encontraron registros "), TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    sqlReader.Close()
                    sqlReader = Nothing

                Else

                    DataAccess.ControlTypeName = "SELECT   D.idStore, MAX(A.[AdjustDate]) AS [AdjustDate] FROM  [soadjustmentheader] AS A " &
                            "INNER JOIN [soadjustment] AS B ON A.[InventAdjustId] = B.[InventAdjustRefId]    " &
                            "INNER JOIN [invoiceitem] AS C ON  B.[Item] = C.Item INNER JOIN store AS D ON A.Store =D.naxieStore WHERE D.idStore IN (" & Me.PagesComboBox.EditValue & ")"


                    ' Same summary query as the SqlClient branch, run through the OleDb reader;
                    ' the loop below mirrors the one above field for field, so any mapping change
                    ' must be made in both places.
                    oleReader = DataAccess2.ExecuteReaderOnConnection(DataAccess2.ConnectionString, DataAccess.ControlTypeName, True)

                    If oleReader.HasRows Then

                        While oleReader.Read

                            Me.ProgressBar.PerformStep()
                            Me.ProgressBar.Refresh()

                            detail = DataAccess2.FillDataTable(BuildItemJoinClause(CInt(oleReader("idStore"))), "MultiplePrice")

                            If detail IsNot Nothing AndAlso detail.Rows.Count > 0 Then DataAccess.FillNullColumnsWithDefaults(detail.Rows(0), False)

                            For oleCopyIndex = 1 To oleReader("Copies")

                                row = table.NewRow

                                row("Idcolumn") = oleReader("idStore")
                                row("Item") = oleReader("SImple")
                                row("upcean") = oleReader("BarCode")
                                row("Color") = oleReader("Color")
                                row("SalesPrice") = oleReader("Price")

                                If detail IsNot Nothing AndAlso detail.Rows.Count > 0 Then
                                    row("Size") = detail.Rows(0)("Size")
                                    row("Style number") = detail.Rows(0)("Style number")
                                    row("Inseam") = detail.Rows(0)("InseamSize")
                                    row("Fabric") = detail.Rows(0)("Fabric")
                                    row("Origin (MADE IN)") = detail.Rows(0)("Origin (MADE IN)")
                                    row("Size type") = detail.Rows(0)("Size type")
                                    row("EOF") = detail.Rows(0)("EOF")
                                    row("Code4") = detail.Rows(0)("Code4")
                                    row("Product Group 3") = detail.Rows(0)("Product Group 3")
                                    row("Location") = detail.Rows(0)("Location")
                                    row("Price1") = detail.Rows(0)("Price1")
                                    row("Price2") = detail.Rows(0)("PriceA")
                                    row("Price3") = detail.Rows(0)("PriceB")
                                    row("Item Description 1") = detail.Rows(0)("ItemDescription1")
                                    row("Item Description 2") = detail.Rows(0)("ItemDescription2")
                                    row("Price Item3") = detail.Rows(0)("Price 3")
                                    row("Item Description 3") = detail.Rows(0)("Item Description 3")
                                    row("Item Description 4") = detail.Rows(0)("Item Description 4")
                                    row("Status") = detail.Rows(0)("Status")
                                    row("Item Description 5") = detail.Rows(0)("Item Description 5")
                                    row("Price Item2") = detail.Rows(0)("Price 2")
                                    row("Item Description 6") = detail.Rows(0)("ItemDescription6")
                                    row("DeliveryDate") = detail.Rows(0)("Delivery")
                                    row("YearEstimate") = detail.Rows(0)("Year")
                                    row("Description") = DataAccess2.ExecuteScalarString("SELECT TOP 1 A.Description FROM soadjustment AS A WHERE A.Idheader2 = " & oleReader("idStore") & " AND A.ItemType IN (1,4) AND A.Qty >= 1  ")
                                    row("upceanDate") = detail.Rows(0)("UpdateDate")

                                    ' Same per-thousand scaling and zero-Days fallback as in the
                                    ' SqlClient branch.
                                    If detail.Rows(0)("Days") > 0 Then
                                        row("Price 1") = detail.Rows(0)("Days")
                                        row("Price x 1000") = Math.Round((detail.Rows(0)("Price 3") * 1000) / detail.Rows(0)("Days"), 2, MidpointRounding.AwayFromZero)
                                        row("Price Item1") = Math.Round((detail.Rows(0)("Price 2") * 1000) / detail.Rows(0)("Days"), 2, MidpointRounding.AwayFromZero)
                                    Else
                                        row("Price x 1000") = detail.Rows(0)("Price 3")
                                        row("Price Item1") = detail.Rows(0)("Price 2")
                                    End If

                                End If

                                table.Rows.Add(row)

                            Next

                        End While

                        table.DefaultView.Sort = "[Location] ASC"

                    Else

                        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                        DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("No se encontraron registros "), TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Exit Sub
                    End If

                    oleReader.Close()
                    oleReader = Nothing

                End If

                ' When the layout loader returns Nothing, this method shows no preview and adds no
                ' message of its own.
                report = GridHelper.LoadReportLayout(Me.FileNameEdit.Text, False)

                If report IsNot Nothing Then

                    ' The first table is a sorted copy of the label rows that keeps the source
                    ' table's name, which DataMember then points at; the second, named Product,
                    ' carries the result of ReportContext.BuildSettingsSummary.
                    reportData = New System.Data.DataSet
                    reportData.Tables.Add(table.DefaultView.ToTable)
                    reportData.Tables.Add(DataAccess2.FillDataTable(ReportContext.BuildSettingsSummary(), "Product").Copy)
                    report.DataSource = reportData
                    report.DataMember = reportData.Tables(0).TableName

                    If Me.debugMode Then
                        AppHelper.SaveDataSetAsXml(reportData, AppHelper.CombinePathSegments(Application.StartupPath, "atec_arrangedataset"), False)
                        reportData.WriteXmlSchema(AppHelper.CombinePathSegments(Application.StartupPath, "atec_datasetschema"))
                    End If


                    '-----------------------------------------------------------------------
                    report.PageWidth = CInt(Me.PageWidthEdit.EditValue)
                    ' The editors override the size and margins stored in the layout file; CInt
                    ' rounds to the nearest whole number with halves going to even, so 10.5
                    ' becomes 10.
                    report.PageHeight = CInt(Me.PageHeightEdit.EditValue)

                    report.Margins.Left = CInt(Me.MarginLeftEdit.EditValue)
                    report.Margins.Right = CInt(Me.MarginRightEdit.EditValue)
                    report.Margins.Top = CInt(Me.MarginTopEdit.EditValue)
                    report.Margins.Bottom = CInt(Me.MarginBottomEdit.EditValue)

                    '-----------------------------------------------------------------------
                    band = CType(report.Report.Bands(0), DevExpress.XtraReports.UI.DetailBand)
                    ' Only the first band is adjusted, and it must be a DetailBand; any other band
                    ' type there makes the cast throw, and the Catch below reports it in a message
                    ' box.
                    band.HeightF = CSng(Me.DetailHeightEdit.EditValue)
                    band.MultiColumn.ColumnCount = CInt(Me.ColumnsEdit.EditValue)
                    DevExpress.XtraReports.UI.XtraReportPreviewExtensions.ShowPreview(report)

                End If

            End If

        Catch ex As Exception

            ' The wait form is closed before the error box so the message is visible.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)

            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            Me.PrintButton.Enabled = True

            If sqlReader IsNot Nothing Then sqlReader.Close()
            If oleReader IsNot Nothing Then oleReader.Close()

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the chosen layout's page size, margins, first-band height and column count into the
    ''' editors, the reverse of what PrintButton_Click applies. Finally closes the wait form on
    ''' every path, including the early exit for a missing file.
    ''' </summary>
    Private Sub LoadReportButton_Click(sender As Object, e As EventArgs) Handles LoadReportButton.Click

        Try

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm), True, True, False)

            ' Checking first means a wrong path gives a plain not-found message rather than an
            ' exception from loading.
            If AppHelper.IsFileAccessible(Me.FileNameEdit.Text) = False Then
                DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("Directorio o archvio no encontrado"), TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim report As DevExpress.XtraReports.UI.XtraReport = GridHelper.LoadReportLayout(Me.FileNameEdit.Text, False)

            Me.PageWidthEdit.EditValue = report.PageWidth
            Me.PageHeightEdit.EditValue = report.PageHeight

            Me.MarginLeftEdit.EditValue = report.Margins.Left
            Me.MarginRightEdit.EditValue = report.Margins.Right
            Me.MarginTopEdit.EditValue = report.Margins.Top
            Me.MarginBottomEdit.EditValue = report.Margins.Bottom

            Dim band As DevExpress.XtraReports.UI.DetailBand = CType(report.Report.Bands(0), DevExpress.XtraReports.UI.DetailBand)
            Me.DetailHeightEdit.EditValue = band.HeightF

            Me.ColumnsEdit.EditValue = band.MultiColumn.ColumnCount

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.Message.ToString, TranslationModule.Translate("Alerta"), MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try

    End Sub

    ''' <summary>
    ''' Sets page height to detail height times the total label count: a detail height of 310 with
    ''' 20 labels gives 6200. Errors are ignored and leave the height unchanged.
    ''' </summary>
    Private Sub ComputePageHeightButton_Click(sender As Object, e As EventArgs) Handles ComputePageHeightButton.Click

        Try

            Me.PageHeightEdit.EditValue = Me.DetailHeightEdit.EditValue * GetTotalCopies()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Returns the summed Copies over the checked store ids plus the PageOffsetEdit blank rows, the
    ''' same two parts PrintButton_Click puts into its table. An empty selection returns 0 without
    ''' querying, and any failure also returns 0.
    ''' </summary>
    Private Function GetTotalCopies() As Integer

        Try
            If Me.PagesComboBox.EditValue.ToString.Length = 0 Then
                GetTotalCopies = 0
                Exit Function

            End If

            DataAccess.ControlTypeName = "SELECT SUM (Copies) AS Copies FROM [soadjustment] AS A INNER JOIN [pf_MultitudePrice] AS D " &
                     "ON A.Item = D.BarCode AND D.Element >= 1 WHERE idStore IN (" & Me.PagesComboBox.EditValue & ")"

            Dim total As Integer = DataAccess2.ExecuteScalarInt(DataAccess.ControlTypeName)

            ' With 17 copies and an offset of 3 the result is 20.
            total += Me.PageOffsetEdit.EditValue

            Return total

        Catch ex As Exception
            Return 0
        End Try


    End Function

    ''' <summary>
    ''' Lists, in the current language, what each group of editors controls.
    ''' </summary>
    Private Sub HelpButton_Click(sender As Object, e As EventArgs) Handles HelpButton.Click

        Dim helpText As String

        helpText = TranslationModule.Translate("Página: ancho y alto de la hoja") + vbCrLf + TranslationModule.Translate("Márgenes: espacio alrededor del contenido") + vbCrLf + TranslationModule.Translate("Items por página: filas vacías al inicio") + vbCrLf + TranslationModule.Translate("Filas: columnas de la banda de detalle") + vbCrLf + TranslationModule.Translate("Cargar: lee las medidas del archivo de reporte") + vbCrLf

        DevExpress.XtraEditors.XtraMessageBox.Show(helpText, "Colores", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Shows the label count on the button as the translated caption followed by " =" and the
    ''' total, for example " =20"; the ampersand in the caption marks the access key. Errors leave
    ''' the previous text.
    ''' </summary>
    Private Sub UpdatePrintButtonText()

        Try

            Me.PrintButton.Text = [String].Format("{0} ={1}", TranslationModule.Translate("&Imprimir"), GetTotalCopies())

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every change to the store selection queries the database again for the count.
    ''' </summary>
    Private Sub PagesComboBox_EditValueChanged(sender As Object, e As EventArgs) Handles PagesComboBox.EditValueChanged

        UpdatePrintButtonText()

    End Sub

    ''' <summary>
    ''' A change in blank rows shifts the count by the same amount.
    ''' </summary>
    Private Sub PageOffsetEdit_EditValueChanged(sender As Object, e As EventArgs) Handles PageOffsetEdit.EditValueChanged

        UpdatePrintButtonText()

    End Sub

    ''' <summary>
    ''' Offers only .repx layouts and starts from the current path; the result replaces
    ''' FileNameEdit.Text, which SaveSettings stores on close.
    ''' </summary>
    Private Sub BrowseButton_Click(sender As Object, e As EventArgs) Handles BrowseButton.Click

        Me.FileNameEdit.Text = AppHelper.BrowseForFilteredFile("Seleccione el archivo de reporte", Me.FileNameEdit.Text, False, "Reportes (*.repx)|*.repx", String.Empty)

    End Sub

    ''' <summary>
    ''' Runs the vwmarketproducts query for the checked stores through DataAccess2.ExecuteWithStatus
    ''' only when the user answers Yes; No is the default button, and both No and Cancel do nothing.
    ''' Errors are swallowed.
    ''' </summary>
    Private Sub ClearCacheButton_Click(sender As Object, e As EventArgs) Handles ClearCacheButton.Click

        Try


            If DevExpress.XtraEditors.XtraMessageBox.Show(TranslationModule.Translate("¿Confirmar, desea actualizar los datos?"), TranslationModule.Translate("Impresión destino"), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                DataAccess.ControlTypeName = "SELECT * FROM vwmarketproducts WHERE element >= 1 AND idStore IN (" & Me.PagesComboBox.EditValue & ")"

                DataAccess2.ExecuteWithStatus(DataAccess.ControlTypeName, 30, True, False, True)

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Alt+Shift+F10 turns debug mode on for this form instance and marks it in the title; no key
    ''' turns it off, and each new form starts with it off.
    ''' </summary>
    Private Sub PageSetupForm_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.F10 And e.Alt And e.Shift Then

                Me.Text = "Impresión Pocket -Debug"
                Me.debugMode = True

            End If

        Catch ex As Exception

            GridHelper.ShowTimedAlert(ex.Message.ToString, 10000)

        End Try

    End Sub

End Class
