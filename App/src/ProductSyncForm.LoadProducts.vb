' Runs one pass of WooCommerce REST calls from this form and writes timings into the result grid.
' It builds a v3 client from the stored site URL, key and secret, then reads attributes, attribute
' terms, customers, orders and categories. It also adds a Weight attribute to the product with SKU
' ABHW and sends that product back. Finally it looks up, by SKU, each ProductID that
' ztbm_stockTake holds for the current app data folder. Every step runs in order inside a single
' Try, so the first exception ends the whole run and its message is shown in a timed alert.
Partial Public NotInheritable Class ProductSyncForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private Async Sub LoadProducts()
        Dim VerifyCertificate As Boolean
        Dim RestClient As WooCommerceNET.RestAPI
        Dim ApiObject As WooCommerceNET.WooCommerce.v3.WCObject
        Dim Attributes As List(Of WooCommerceNET.WooCommerce.v3.ProductAttribute)
        Dim AttributeTerms As List(Of WooCommerceNET.WooCommerce.v3.ProductAttributeTerm)
        Dim AttributeLookup As System.Collections.Generic.Dictionary(Of String, String)
        Dim Products As System.Collections.Generic.List(Of WooCommerceNET.WooCommerce.v3.Product)
        Dim CurrentProduct As WooCommerceNET.WooCommerce.v3.Product
        Dim AttributeLines As System.Collections.Generic.List(Of WooCommerceNET.WooCommerce.v3.ProductAttributeLine)
        Dim Names As List(Of String)
        Dim AttributeLine As WooCommerceNET.WooCommerce.v3.ProductAttributeLine
        Dim Customers As List(Of WooCommerceNET.WooCommerce.v3.Customer)
        Dim Orders As List(Of WooCommerceNET.WooCommerce.v3.Order)
        Dim StartTime As Date
        Dim Categories As List(Of WooCommerceNET.WooCommerce.v3.ProductCategory)
        Dim Elapsed As TimeSpan
        Dim CategoriesUpdated As Boolean
        Dim CategoryLookup As System.Collections.Generic.Dictionary(Of String, String)
        Dim SkuProducts As List(Of WooCommerceNET.WooCommerce.v3.Product)

        Try
            GridHelper.BindNoteColumn(ResultGridView.GridControl, ResultGridView, False)

            ' If SetFlagAsync reports False, the method exits before it builds a client or makes
            ' any request.
            If Not Await WooCommerceSync.SetFlagAsync(False) Then Exit Sub

            VerifyCertificate = True
            If DataAccess.SettingsKey.GetValue("wc_site_url", String.Empty).ToString.Equals("false") Then VerifyCertificate = False

            RestClient = New WooCommerceNET.RestAPI(DataAccess.SettingsKey.GetValue("wc_site_url", String.Empty),
                                          DataAccess.SettingsKey.GetValue("ApiKey", String.Empty),
                                          DataAccess.SettingsKey.GetValue("ApiSecret", String.Empty),
                                          VerifyCertificate)

            ApiObject = New WooCommerceNET.WooCommerce.v3.WCObject(RestClient)

            Attributes = New List(Of WooCommerceNET.WooCommerce.v3.ProductAttribute)

            Attributes = Await WooCommerceSync.GetAttributesAsync(ApiObject, 100)

            AttributeTerms = New List(Of WooCommerceNET.WooCommerce.v3.ProductAttributeTerm)

            ' Index 1 is the second attribute returned. With fewer than two attributes this
            ' throws, and the Catch below ends the run.
            AttributeTerms = Await WooCommerceSync.GetAttributeTermsAsync(ApiObject, Attributes(1).id.Value, 100)

            With ApiObject.Product
                AttributeLookup = New System.Collections.Generic.Dictionary(Of String, String)
                AttributeLookup.Add("sku", "ABHW")
                ' The GetAll filter is a query dictionary, so only products whose sku equals ABHW
                ' are returned.
                Products = Await .GetAll(AttributeLookup)
            End With

            CurrentProduct = New WooCommerceNET.WooCommerce.v3.Product
            ' If no product matched the SKU, Products(0) throws and control goes to the Catch.
            CurrentProduct = Products(0)

            AttributeLines = New List(Of WooCommerceNET.WooCommerce.v3.ProductAttributeLine)

            AttributeLines = CurrentProduct.attributes

            Names = New List(Of String)

            AttributeLine = New WooCommerceNET.WooCommerce.v3.ProductAttributeLine
            AttributeLine.name = "Weight"
            AttributeLine.visible = True
            AttributeLine.options = New List(Of String)
            AttributeLine.options.Add("5")
            ' The Weight line is appended to the product's existing attribute lines. Update then
            ' sends the whole product, and CurrentProduct is replaced by the server's copy.
            CurrentProduct.attributes.Add(AttributeLine)
            CurrentProduct = Await ApiObject.Product.Update(CurrentProduct.id.Value, CurrentProduct)

            Customers = New List(Of WooCommerceNET.WooCommerce.v3.Customer)
            Customers = Await WooCommerceSync.GetCustomersAsync(ApiObject, 100)

            Orders = New List(Of WooCommerceNET.WooCommerce.v3.Order)
            Orders = Await WooCommerceSync.FetchOrdersAsync(ApiObject, 100, 0)

            StartTime = Now
            Categories = New List(Of WooCommerceNET.WooCommerce.v3.ProductCategory)
            Categories = Await WooCommerceSync.GetProductCategoriesAsync(ApiObject, 100)
            Elapsed = Now.Subtract(StartTime)
            ' Elapsed seconds are rounded to three decimals before logging, so 1.23456 s is logged
            ' as "1.235".
            GridHelper.AddTimestampedLogRow(Math.Round(Elapsed.TotalSeconds, 3).ToString, ResultGridView, Nothing, String.Empty, False)

            StartTime = Now
            CategoriesUpdated = WooCommerceSync.BuildCategoryTable(Categories) IsNot Nothing
            Elapsed = Now.Subtract(StartTime)
            GridHelper.AddTimestampedLogRow(Math.Round(Elapsed.TotalSeconds, 3).ToString, ResultGridView, Nothing, String.Empty, False)

            ' Apostrophes in the folder name are doubled so the value stays inside the SQL
            ' literal; a'b becomes a''b.
            _dataFilePath = "select ProductID from ztbm_stockTake where siteadd='" + Replace(DataAccess.AppDataFolderName, "'", "''") + "' order by ProductID asc"

            _fileTable = DataAccess2.FillDataTable(_dataFilePath, "ztbm_stockTake")

            ' A table of Nothing is logged and the method stops before any SKU lookups. A table
            ' with zero rows passes this check and simply skips the loop.
            If _fileTable Is Nothing Then
                GridHelper.AddTimestampedLogRow("Record Wrong / Empty", ResultGridView, Nothing, String.Empty, False)
                Exit Sub
            End If
            GridHelper.AddTimestampedLogRow("Start login WooV3", ResultGridView, Nothing, String.Empty, False)

            StartTime = Now

            ' Each row's ProductID is sent as the sku filter, one GetAll request per row, awaited
            ' in sequence.
            For Each CurrentItem In _fileTable.Rows
                With ApiObject.Product
                    CategoryLookup = New System.Collections.Generic.Dictionary(Of String, String)
                    CategoryLookup.Add("sku", CStr(CurrentItem("ProductID")))
                    SkuProducts = Await .GetAll(CategoryLookup)
                End With

                ' StartTime is set once before the loop, so each row logs the cumulative time
                ' since the loop began, not that row's own time.
                Elapsed = Now.Subtract(StartTime)
                GridHelper.AddTimestampedLogRow(Math.Round(Elapsed.TotalSeconds, 3).ToString, ResultGridView, Nothing, String.Empty, False)
            Next

            ' Logs the total loop time once more after the last row, or near zero if there were no
            ' rows.
            Elapsed = Now.Subtract(StartTime)
            GridHelper.AddTimestampedLogRow(Math.Round(Elapsed.TotalSeconds, 3).ToString, ResultGridView, Nothing, String.Empty, False)

            GridHelper.ShowErrorAlert("Completed", 5000)

        Catch [Error] As Exception
            ' Any exception from the settings, API or database steps ends up here, and only its
            ' message is shown.
            GridHelper.ShowTimedAlert("Error: " + [Error].Message.ToString, 10000)
        End Try

    End Sub

End Class
