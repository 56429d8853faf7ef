' Pushes one local product, picked by Index, to a WooCommerce store through the WooCommerceNET v3
' API. It updates the remote product when exactly one remote match is found and adds a new one
' otherwise. UpdateVisibilityAsync first runs guard checks and SetFlagAsync. It then loads the
' product row, tags, attribute rows, categories and cross-sell rows from the local database.
' Categories and tags are matched with the store through GetCategoriesAsync,
' SyncCategoryTreeAsync, MapCategoryLines and MapTagLinesAsync, the row's fields are copied onto a
' Product, and a single Update or Add is sent, with a DevExpress wait form shown around the work.
Imports DevExpress.XtraSplashScreen
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Partial Public NotInheritable Class WooCommerceSync

#Region "Woocommerce Xử lý sản phẩm"
    ''' <summary>
    ''' Dong bo san pham luồng phụ 1
    ''' </summary>
    Friend Shared Async Function UpdateVisibilityAsync(Index As Integer, Name As String, IsNew As Boolean, IsUpdate As Boolean) As Task(Of Boolean)
        ' Returns True only after the remote Update or Add call completes; each early exit and any
        ' caught exception returns False, and the Finally block runs on all of these paths.
        Try
            ' The wait form is parented to the main AppHost window; it is shown again at several
            ' later steps, and the single CloseForm in Finally closes it when the method ends.
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            ' When remote sync is switched off, the method stops before touching the database or
            ' the store; the alert appears only for update calls, so other callers get False with
            ' no message.
            If RemoteSync.IsDisabled Then
                If IsUpdate Then GridHelper.ShowTimedAlert("Stop dong bo ", 10000)
                Return False
            End If
            ' An empty Name is rejected with an alert for every caller, before any query runs.
            If Name = "" Then
                GridHelper.ShowTimedAlert("San pham dang xu ly rong ", 10000)
                Return False
            End If

            ' Slug only gates update calls: an empty result stops the method when IsUpdate is set
            ' and is otherwise passed over.
            Dim Slug As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If Slug.Length = 0 AndAlso IsUpdate Then
                GridHelper.ShowTimedAlert("Không xác định được tên sản phẩm ", 10000)
                Return False
            End If

            ' Counts the local record for Index; the query text is assembled from CallerVerifier
            ' fragments placed around the index number.
            Dim Description As String = CallerVerifier.GetString2(-1143787485) & Index.ToString & CallerVerifier.GetString2(-1144100262)
            Dim Count As Integer = DataAccess2.ExecuteScalarInt(Description)
            ' With no local record, a RecordGridForm53 window for Index is opened, owned by the
            ' main window and shown without blocking; update calls stop here, while other calls
            ' continue.
            If Count = 0 Then
                Dim Options = New RecordGridForm53("Đồng bộ sản phẩm từ OMS", DataAccess2.ExecuteScalarString("Thêm mới sản phẩm " & Index), CallerVerifier.GetString2(-1144004860), True, True, True, Nothing, Index)
                AppHost.AppHost.AppHost.AddOwnedForm(Options)
                Options.Show()
                If IsUpdate Then
                    GridHelper.ShowTimedAlert("Chuẩn bị đồng bộ mới sản phẩm ", 10000)
                    Return False
                End If
            End If

            If Name = "" Then
                Name = DataAccess2.ExecuteScalarString("id_product:" & Index)
            End If

            ' SetFlagAsync(False) must succeed before any remote work; a False result ends the
            ' method with False and no alert from this point.
            If (Await SetFlagAsync(False)) = False Then
                Return False
            End If

            ' HasImages starts True and becomes False only when the late-bound CallByName chain
            ' over the stored setting evaluates to True; the value is passed as the fourth RestAPI
            ' argument below.
            Dim HasImages As Boolean = True
            If CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125)) Then HasImages = False

            ' The store connection is built from three settings values, each defaulting to an
            ' empty string when its key is absent.
            Dim Api = New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), HasImages)
            Dim WooObject = New WCObject(Api)
            Dim Product As WooCommerceNET.WooCommerce.v3.Product = Nothing
            Dim Query As New Dictionary(Of String, String)
            ' The remote store is searched with Name as the value of a single query parameter.
            Query.Add(CallerVerifier.GetString2(-1143130238), Name)
            Dim Products = Await WooObject.Product.GetAll(Query)
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            Dim Total As Integer = 0
            ' Only an exact single match counts as existing: Total receives its remote id and
            ' selects the update branch below. With zero or two matches, Total stays 0 and a new
            ' product is added instead.
            If Products.Count = 1 Then
                Product = Products(0)
                Total = CInt(Product.id.Value)
            End If

            ' When this setting equals 1, a notice is sent for Index and a further statement for
            ' Index is executed with progress reporting; Processed is the counter handed to that
            ' call.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124051), False) = 1 Then
                ExportHelper.SendNotice(Index)
                Dim Processed As Integer = 0
                DataAccess2.ExecuteNonQueryWithProgress(CallerVerifier.GetString2(-1143797627) & Index.ToString & CallerVerifier.GetString2(-1144100262), String.Empty, Processed, 30)
            End If

            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            Dim Key As String = String.Empty
            ' The query gains an extra fragment only when MetaKeys holds at least one entry; with
            ' an empty MetaKeys, Key stays an empty string.
            If MetaKeys.Count > 0 Then Key = CallerVerifier.GetString2(-1143796220)

            ' The product query combines the Key fragment, the application data folder name and
            ' Index.
            Description = CallerVerifier.GetString2(-1143795810) & Key & CallerVerifier.GetString2(-1143795621) & DataAccess.AppDataFolderName & CallerVerifier.GetString2(-1143797323) & Index.ToString & CallerVerifier.GetString2(-1144051193)
            Dim ProductTable As DataTable = DataAccess2.FillDataTable(Description, CallerVerifier.GetString2(-1143797353))
            ' A missing table and an empty table are handled the same way: update calls get an
            ' alert and stop.
            If ProductTable Is Nothing Then
                If IsUpdate Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143795698), 10000)
                    Return False
                End If
            ElseIf ProductTable.Rows.Count = 0 Then
                If IsUpdate Then
                    GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143795698), 10000)
                    Return False
                End If
            End If
            ' Every later field assignment reads from this first row, so one product row per Index
            ' is expected.
            Dim ProductRow As DataRow = ProductTable.Rows(0)

            ' Called before any column of the row is read, so the conversions and comparisons
            ' below work on the values it leaves in place.
            DataAccess.FillNullColumnsWithDefaults(ProductRow, False)

            ' Skus gathers the row's own tags value first, then each tag from the tag table; the
            ' list is only used to build the image list.
            Dim Skus As New List(Of String)
            If ProductRow("tags").ToString.Length > 0 Then
                Skus.Add(ProductRow("tags"))
            End If
            Description = CallerVerifier.GetString2(-1143795305) & Index.ToString & CallerVerifier.GetString2(-1144100262)
            Dim TagTable As DataTable = DataAccess2.FillDataTable(Description, CallerVerifier.GetString2(-1143795371))
            If TagTable IsNot Nothing Then
                If TagTable.Rows.Count > 0 Then
                    For Each CurrentRow As DataRow In TagTable.Rows
                        Skus.Add(CurrentRow("tag"))
                    Next
                End If
            End If

            ' Loads the whole attribute table rather than just this product's rows, ordered by
            ' id_product_att.
            Description = "Select * from " & DataAccess.BuildQualifiedPath("sp_san_pham_attribute", CallerVerifier.GetString2(-1144099316)) & " order by id_product_att "
            Dim ImageTable As DataTable = DataAccess2.FillDataTable(Description, CallerVerifier.GetString2(-1143314294))

            If ImageTable Is Nothing Then
                If IsUpdate Then
                    GridHelper.ShowTimedAlert("Dữ liệu sản phẩm bị lỗi.", 10000)
                    Return False
                End If
            Else
                ' A single-column primary key is set so that rows can be looked up by key; this
                ' table is passed on to SyncCategoryTreeAsync.
                ImageTable.PrimaryKey = {ImageTable.Columns(CallerVerifier.GetString2(-1144428399))}
            End If

            Description = CallerVerifier.GetString2(-1143795056) & Index.ToString & CallerVerifier.GetString2(-1144100262)
            Dim CategoryTable As DataTable = DataAccess2.FillDataTable(Description, CallerVerifier.GetString2(-1143795166))

            Description = CallerVerifier.GetString2(-1143795191) & Index.ToString & CallerVerifier.GetString2(-1144100262)
            Dim AttributeTable As DataTable = DataAccess2.FillDataTable(Description, CallerVerifier.GetString2(-1143794837))

            Dim ProductCategories As New List(Of ProductCategory)
            ' The store's category list is read once here and reused for the lookup table, the
            ' tree sync and the category line mapping.
            ProductCategories = Await GetCategoriesAsync(WooObject, 100)

            ' LinkTable is built from the store's categories; Names, VariationTable and
            ' SyncCategoryTreeAsync all read from it, so a Nothing result stops update calls.
            Dim LinkTable = BuildProductTable(ProductCategories)
            If LinkTable Is Nothing Then
                If IsUpdate Then
                    GridHelper.ShowTimedAlert("Lỗi đọc danh sách nhóm hàng trên trang", 10000)
                    Return False
                End If
            End If

            Dim Found As Boolean = True
            ' Runs before Names and VariationTable are derived from LinkTable, so both read
            ' LinkTable as it stands after this call.
            Found = Await SyncCategoryTreeAsync(WooObject, CategoryTable, ImageTable, LinkTable, ProductCategories)

            Dim Names As New List(Of String)
            If CategoryTable IsNot Nothing Then
                If CategoryTable.Rows.Count > 0 Then
                    For Each NameRow As DataRow In CategoryTable.Rows
                        ' Each local category row adds one entry, resolved through LinkTable by
                        ' the same column used as ImageTable's key; a missing or empty
                        ' CategoryTable leaves Names empty.
                        Names.Add(getRowRemoteCat(LinkTable, NameRow(CallerVerifier.GetString2(-1144428399))))
                    Next
                End If
            End If

            Dim VariationTable = getTableKey(LinkTable)

            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost, GetType(WaitForm), True, True, False)
            Dim Tags As New List(Of ProductTag)
            Dim TagLinkTable As DataTable = Nothing
            ' Tags and TagLinkTable are filled only when this setting equals 1; the same setting
            ' guards both MapTagLinesAsync calls below, so those calls run only after TagLinkTable
            ' has been built.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127718), False) = 1 Then
                Tags = Await GetTagsAsync(WooObject, 100)
                TagLinkTable = BuildProductTable(Tags)
            End If

            Dim CurrentProduct As New WooCommerceNET.WooCommerce.v3.Product
            Dim Dimensions As New ProductDimension
            Dim Images As New List(Of ProductImage)
            Dim Image As New ProductImage
            Dim CategoryLines As New List(Of ProductCategoryLine)

            ' Holds the ids collected for cross_sell_ids in whichever branch runs.
            Dim CategoryIds As New List(Of ULong)

            ' Total > 0 means one remote product matched and is edited in place; otherwise a fresh
            ' Product is filled and added.
            If Total > 0 Then
                ' Cập nhật
                'Lấy hình ảnh của sản phẩm trên trang web
                Dim ImageList As New List(Of ProductImage)
                ' CurrentProduct is the fetched product, so any field not assigned below keeps its
                ' remote value when it is sent back.
                CurrentProduct = Product
                ImageList = Product.images

                Try
                    ' Setting 0 keeps the store's current images; any other value rebuilds the
                    ' list from the remote images, the Skus list and a column of the row. A
                    ' failure here only raises an alert, and the update goes on.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124780), False) = 0 Then
                        CurrentProduct.images = ImageList
                    Else
                        Images = BuildProductImageList(ImageList, Skus, ProductRow(CallerVerifier.GetString2(-1144247675)), Nothing)
                        CurrentProduct.images = Images
                    End If
                Catch [Error] As Exception
                    GridHelper.ShowTimedAlert("Lỗi hình ảnh sản phẩm " & [Error].Message.ToString, 10000)
                End Try

                Dim PendingCategoryLines As New List(Of ProductCategoryLine)
                PendingCategoryLines = CurrentProduct.categories

                ' Existing remote category lines are passed in together with Names; a Nothing
                ' result always stops the method, with an alert only for update calls.
                CategoryLines = MapCategoryLines(VariationTable, ProductCategories, PendingCategoryLines, Names)
                If CategoryLines Is Nothing Then
                    If IsUpdate Then GridHelper.ShowTimedAlert("Lỗi cập nhật danh mục", 10000)
                    Return False
                End If

                CurrentProduct.categories = CategoryLines

                ' One remote search runs per attribute row; a row adds a cross-sell id only when
                ' its search returns exactly one product, so rows matching none or several are
                ' skipped.
                For Each LineRow As DataRow In AttributeTable.Rows
                    'Cần xác định link product
                    Dim Headers As New Dictionary(Of String, String)
                    Headers.Add(CallerVerifier.GetString2(-1143130238), LineRow(CallerVerifier.GetString2(-1144247675)))
                    Dim ProductList = Await WooObject.Product.GetAll(Headers)
                    If ProductList.Count = 1 Then
                        CategoryIds.Add(ProductList(0).id)
                    End If
                Next

                ' Replaces the product's cross-sell list entirely with the ids found above, so an
                ' empty AttributeTable leaves it empty.
                CurrentProduct.cross_sell_ids = CategoryIds

                ' lấy các thông tin chi tiết của product
                Dim Metas As New List(Of WooCommerceNET.WooCommerce.v2.ProductMeta)
                Metas = CurrentProduct.meta_data
                ' Existing meta entries are handed to FillProductMeta together with the row, and
                ' the result replaces meta_data.
                CurrentProduct.meta_data = FillProductMeta(Metas, ProductRow)

                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127718), False) = 1 AndAlso ProductRow("keywords_google_chinh").ToString.Length > 0 Then
                    Dim Tokens As New List(Of String)
                    ' Keywords are split on semicolons, so "a;b" yields the two tokens "a" and
                    ' "b"; the existing remote tags are passed along with them.
                    Tokens = ProductRow("keywords_google_chinh").ToString.Split(";").ToList
                    CurrentProduct.tags = Await MapTagLinesAsync(WooObject, CurrentProduct.tags, Tokens, TagLinkTable, Tags)
                End If

                CurrentProduct.type = FormatVisibilityName(ProductRow("type"))
                CurrentProduct.status = FormatStockName(ProductRow("status"))
                CurrentProduct.name = ProductRow("name")
                ' The short description gets the product name rather than a separate column.
                CurrentProduct.short_description = ProductRow("name")
                CurrentProduct.description = ProductRow("website_content")

                ' Values are written with the invariant culture, without rounding and without a
                ' group separator. For example, 1234.6 becomes "1234.6".
                Dimensions.width = Convert.ToString(ProductRow("e_mothuoc_rong"), System.Globalization.CultureInfo.InvariantCulture)
                Dimensions.height = Convert.ToString(ProductRow("e_mothuoc_cao"), System.Globalization.CultureInfo.InvariantCulture)
                Dimensions.length = Convert.ToString(ProductRow("e_mothuoc_dai"), System.Globalization.CultureInfo.InvariantCulture)
                CurrentProduct.dimensions = Dimensions
                CurrentProduct.weight = Convert.ToString(ProductRow("shipping_weight"), System.Globalization.CultureInfo.InvariantCulture)
                'regular_price
                CurrentProduct.regular_price = ProductRow("regular_price")

                ' A sale price above zero sets the price and its window; each date is written to
                ' both the local and the GMT field, and an empty date clears both. A sale price of
                ' zero or less clears the price and all four dates.
                If ProductRow("sale_price") > 0 Then
                    CurrentProduct.sale_price = ProductRow("sale_price")

                    If AppHelper.IsNullOrEmptyValue(ProductRow("e_tanggal")) = False Then
                        CurrentProduct.date_on_sale_from = ProductRow("e_tanggal")
                        CurrentProduct.date_on_sale_from_gmt = ProductRow("e_tanggal")
                    Else
                        CurrentProduct.date_on_sale_from = Nothing
                        CurrentProduct.date_on_sale_from_gmt = Nothing
                    End If

                    If AppHelper.IsNullOrEmptyValue(ProductRow("e_tanggal2")) = False Then
                        CurrentProduct.date_on_sale_to = ProductRow("e_tanggal2")
                        CurrentProduct.date_on_sale_to_gmt = ProductRow("e_tanggal2")
                    Else
                        CurrentProduct.date_on_sale_to = Nothing
                        CurrentProduct.date_on_sale_to_gmt = Nothing
                    End If
                Else
                    CurrentProduct.sale_price = Nothing
                    CurrentProduct.date_on_sale_from = Nothing
                    CurrentProduct.date_on_sale_from_gmt = Nothing
                    CurrentProduct.date_on_sale_to = Nothing
                    CurrentProduct.date_on_sale_to_gmt = Nothing
                End If
                'Thông tin kho hàng
                If ProductRow("manage_stock") = False Then
                    ' With stock management off, only stock_status is set and stock_quantity is
                    ' left as it is.
                    CurrentProduct.manage_stock = False
                    CurrentProduct.stock_status = FormatTaxName(ProductRow("stock_status"))
                Else
                    CurrentProduct.manage_stock() = True
                    ' Convert.ToInt32 rounds halves to even, so a stored 2.5 becomes 2 and 3.5
                    ' becomes 4.
                    CurrentProduct.stock_quantity = Convert.ToInt32(ProductRow("stock_quantity"))
                End If
                CurrentProduct.tax_status = FormatCatalogName(ProductRow("tax_status"))

                CurrentProduct._virtual = ProductRow("virtual")
                CurrentProduct.downloadable = ProductRow("downloadable")
                CurrentProduct.sold_individually = ProductRow("sold_individually")
                CurrentProduct.purchase_note = ProductRow("purchase_note")
                CurrentProduct.menu_order = ProductRow("menu_order")

                ' Update targets the remote id held in Total; the returned product replaces
                ' CurrentProduct.
                CurrentProduct = Await WooObject.Product.Update(Total, CurrentProduct)

                ' The success alert appears only when IsNew is set.
                If IsNew Then GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143797453) & ProductRow(CallerVerifier.GetString2(-1144247675)) & CallerVerifier.GetString2(-1143797012), 5000)
            Else
                'Thêm mới product
                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143124780), False) = 1 Then
                    ' New products get images only when the image setting equals 1, built with no
                    ' existing remote list; the Try covers only the assignment.
                    Images = BuildProductImageList(Nothing, Skus, ProductRow(CallerVerifier.GetString2(-1144247675)), Nothing)
                    Try
                        CurrentProduct.images = Images
                    Catch MetaError As Exception
                        GridHelper.ShowTimedAlert("Lỗi hình ảnh sản phẩm " & MetaError.Message.ToString, 10000)
                    End Try
                End If

                ' No existing lines are passed for a new product, so the categories come from
                ' Names and the lookup tables alone.
                CategoryLines = MapCategoryLines(VariationTable, ProductCategories, Nothing, Names)
                If CategoryLines Is Nothing Then
                    If IsUpdate Then GridHelper.ShowTimedAlert("Lỗi cập nhật danh mục", 10000)
                    Return False
                End If
                CurrentProduct.categories = CategoryLines

                For Each MetaRow As DataRow In AttributeTable.Rows
                    'Cần xác định link product
                    Dim MetaQuery As New Dictionary(Of String, String)
                    MetaQuery.Add(CallerVerifier.GetString2(-1143130238), MetaRow(CallerVerifier.GetString2(-1144247675)))
                    Dim ProductList = Await WooObject.Product.GetAll(MetaQuery)
                    If ProductList.Count = 1 Then
                        CategoryIds.Add(ProductList(0).id)
                    End If
                Next
                CurrentProduct.cross_sell_ids = CategoryIds

                ' lấy các thông tin chi tiết của product
                CurrentProduct.meta_data = FillProductMeta(Nothing, ProductRow)

                If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143127718), False) = 1 AndAlso ProductRow("keywords_google_chinh").ToString.Length > 0 Then
                    Dim MetaNames As New List(Of String)
                    MetaNames = ProductRow("keywords_google_chinh").ToString.Split(";").ToList
                    CurrentProduct.tags = Await MapTagLinesAsync(WooObject, Nothing, MetaNames, TagLinkTable, Tags)
                End If

                ' The same row column supplies both sku and slug, and both are set only when
                ' adding.
                CurrentProduct.sku = ProductRow(CallerVerifier.GetString2(-1144247675))
                CurrentProduct.slug = ProductRow(CallerVerifier.GetString2(-1144247675))
                CurrentProduct.type = FormatVisibilityName(ProductRow("type"))
                CurrentProduct.status = FormatStockName(ProductRow("status"))
                CurrentProduct.name = ProductRow("name")
                CurrentProduct.short_description = ProductRow("name")
                CurrentProduct.description = ProductRow("website_content")

                Dimensions.width = Convert.ToString(ProductRow("e_mothuoc_rong"), System.Globalization.CultureInfo.InvariantCulture)
                Dimensions.height = Convert.ToString(ProductRow("e_mothuoc_cao"), System.Globalization.CultureInfo.InvariantCulture)
                Dimensions.length = Convert.ToString(ProductRow("e_mothuoc_dai"), System.Globalization.CultureInfo.InvariantCulture)
                CurrentProduct.dimensions = Dimensions
                CurrentProduct.weight = Convert.ToString(ProductRow("shipping_weight"), System.Globalization.CultureInfo.InvariantCulture)
                'regular_price
                CurrentProduct.regular_price = ProductRow("regular_price")

                ' Unlike the update branch, a sale price of zero or less leaves the sale fields
                ' untouched, so they keep the new Product's defaults.
                If ProductRow("sale_price") > 0 Then
                    CurrentProduct.sale_price = ProductRow("sale_price")

                    If AppHelper.IsNullOrEmptyValue(ProductRow("e_tanggal")) = False Then
                        CurrentProduct.date_on_sale_from = ProductRow("e_tanggal")
                        CurrentProduct.date_on_sale_from_gmt = ProductRow("e_tanggal")
                    Else
                        CurrentProduct.date_on_sale_from = Nothing
                        CurrentProduct.date_on_sale_from_gmt = Nothing
                    End If

                    If AppHelper.IsNullOrEmptyValue(ProductRow("e_tanggal2")) = False Then
                        CurrentProduct.date_on_sale_to = ProductRow("e_tanggal2")
                        CurrentProduct.date_on_sale_to_gmt = ProductRow("e_tanggal2")
                    Else
                        CurrentProduct.date_on_sale_to = Nothing
                        CurrentProduct.date_on_sale_to_gmt = Nothing
                    End If
                End If
                'Thông tin kho hàng
                If ProductRow("manage_stock") = False Then
                    CurrentProduct.manage_stock = False
                    CurrentProduct.stock_status = FormatTaxName(ProductRow("stock_status"))
                Else
                    CurrentProduct.manage_stock() = True
                    CurrentProduct.stock_quantity = Convert.ToInt32(ProductRow("stock_quantity"))
                End If
                CurrentProduct.tax_status = FormatCatalogName(ProductRow("tax_status"))

                CurrentProduct._virtual = ProductRow("virtual")
                CurrentProduct.downloadable = ProductRow("downloadable")
                CurrentProduct.sold_individually = ProductRow("sold_individually")
                CurrentProduct.purchase_note = ProductRow("purchase_note")
                CurrentProduct.menu_order = ProductRow("menu_order")

                ' Add returns the created product, which replaces CurrentProduct.
                CurrentProduct = Await WooObject.Product.Add(CurrentProduct)
                If IsNew Then GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143797453) & ProductRow(CallerVerifier.GetString2(-1144247675)) & CallerVerifier.GetString2(-1143794507), 5000)
            End If

            ' Reached only after Update or Add has returned without throwing.
            Return True
        Catch StepError As Exception
            ' Any exception from a query, the store or a field conversion ends here with an alert
            ' and False.
            GridHelper.ShowTimedAlert(" Lỗi cập nhật sản phẩm" & StepError.Message.ToString, 10000)
            Return False
        Finally
            ' Runs on every exit, including the early returns, and closes the wait form shown
            ' above.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

#End Region

End Class
