' Converts WooCommerce products fetched through the WooCommerceNET library into ADO.NET tables,
' and fetches single pages of attribute terms, tags and attributes. BuildProductDataSet walks the
' product list once and fills three tables side by side: one product row per item, a gallery row
' for every image after the first, and a link row for each cross-sell id. It returns them in a
' DataSet ordered product, gallery, link. BuildCategoryTable builds a separate product-to-category
' table from the same list. Both builders report a failure through a timed alert and return
' Nothing instead of throwing, so callers must check for Nothing.
Imports WooCommerceNET.WooCommerce

Partial Public NotInheritable Class WooCommerceSync

    ''' <summary>
    ''' The stored price is multiplied by taxRate or divided by (1 + taxRate), so taxRate is a
    ''' fraction such as 0.10. pricesIncludeTax says whether the stored price already contains tax,
    ''' and fillSalesPrices and fillTaxPrices choose which derived price pairs are written. storeQty
    ''' and warehouseQty are copied unchanged into every row. Any exception raised anywhere in the
    ''' build discards all tables and returns Nothing.
    ''' </summary>
    Public Shared Function BuildProductDataSet(products As List(Of v3.Product), taxRate As Decimal, fillSalesPrices As Boolean, fillTaxPrices As Boolean, pricesIncludeTax As Boolean, storeQty As Integer, warehouseQty As Integer) As DataSet
        ' Declared outside the Try so the Catch can report the index of the product that was being
        ' processed when the failure happened.
        Dim j As Integer
        Try
            ' Cross-sell link table holds one row per (product id, linked id) pair, with no key,
            ' so repeated pairs are kept.
            Dim dtpr As New System.Data.DataTable
            dtpr.TableName = "up_product_link"
            DataAccess.AddIntColumn(dtpr, "id_source", -1, False, 0, False)
            DataAccess.AddIntColumn(dtpr, "link", -1, False, 0, False)


            ' In this gallery table "magento_product_id" holds a running counter across the whole
            ' call, while the owning product's id goes into id_source.
            Dim dti As New System.Data.DataTable
            dti.TableName = "up_magento_gallery"
            DataAccess.AddIntColumn(dti, "magento_product_id", -1, False, 0, False)
            DataAccess.AddIntColumn(dti, "id_source", -1, False, 0, False)
            DataAccess.AddStringColumn(dti, "file_image", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddIntColumn(dti, "position", -1, False, 0, False)

            ' Shared by all products, so gallery numbering continues across products: two products
            ' with three images each yield gallery ids 1, 2, 3, 4.
            Dim dti_rowcounter As Integer = 0

            ' Main table with one row per product; magento_product_id becomes its primary key only
            ' after every row has been added.
            Dim dt As New System.Data.DataTable
            dt.TableName = "up_magento_product"

            DataAccess.AddIntColumn(dt, "magento_product_id", -1, False, 0, False)
            DataAccess.AddDateColumn(dt, "date_entry", False)

            DataAccess.AddStringColumn(dt, "sku", True, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(dt, "url_key", False, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "name", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta_title", False, 255, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "description", False, 0, String.Empty, String.Empty, -1)

            DataAccess.AddIntColumn(dt, "status", -1, False, 0, False)
            DataAccess.AddIntColumn(dt, "type", -1, False, 0, False)

            DataAccess.AddDecimalColumn(dt, "price", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "special_price", True, String.Empty, 0, -1)
            DataAccess.AddDateColumn(dt, "special_from_date", True)
            DataAccess.AddDateColumn(dt, "special_to_date", True)
            DataAccess.AddDecimalColumn(dt, "lenght", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "width", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "height", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "weight", True, String.Empty, 0, -1)

            DataAccess.AddIntColumn(dt, "tax_class_name", -1, False, 0, False)
            DataAccess.AddIntColumn(dt, "stock_status_name", -1, False, 0, False)

            DataAccess.AddBoolColumn(dt, "manage_stock", False, -1, False)
            DataAccess.AddDecimalColumn(dt, "qty", True, String.Empty, 0, -1)
            DataAccess.AddBoolColumn(dt, "is_backorder", False, -1, False)
            DataAccess.AddBoolColumn(dt, "is_qty_increment_enabled", False, -1, False)
            DataAccess.AddBoolColumn(dt, "is_enable_qty_decimals", False, -1, False)
            DataAccess.AddStringColumnWithDefault(dt, "note", False, -1)
            DataAccess.AddIntColumn(dt, "qty_increment_step", -1, False, 0, False)

            DataAccess.AddStringColumn(dt, "image", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "mgs_brand", True, 0, String.Empty, String.Empty, -1)

            DataAccess.AddStringColumn(dt, "meta1", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta2", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta3", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta4", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta5", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta6", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta7", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta8", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta9", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta10", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta11", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta12", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta13", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta14", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta15", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta16", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta17", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta18", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta19", True, 0, String.Empty, String.Empty, -1)
            DataAccess.AddStringColumn(dt, "meta20", True, 0, String.Empty, String.Empty, -1)

            DataAccess.AddDecimalColumn(dt, "thumbnail", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "small_image", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "swatch_image", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "image_label", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "small_image_label", True, String.Empty, 0, -1)

            ''tambahan informasi dari penjualan
            DataAccess.AddDecimalColumn(dt, "price_incl_tax_pelanggan", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "mulai_sale", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "akhir_sale", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "price_penjualan", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "sale_price_penjualan", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "price_incl_tax_penjualan", True, String.Empty, 0, -1)
            DataAccess.AddDecimalColumn(dt, "price_excl_tax_penjualan", True, String.Empty, 0, -1)
            ''end of tambahan informasi dari penjualan

            DataAccess.AddIntColumn(dt, "has_qty_toko", -1, False, 0, False)
            DataAccess.AddIntColumn(dt, "has_qty_warehouse", -1, False, 0, False)

            Dim objperson As New v3.Product
            Dim arrmeta As New List(Of v2.ProductMeta)
            Dim objtag As New List(Of v3.ProductTagLine)
            Dim objfilesaatini As New v3.ProductImage
            ' An empty list gives max = -1, so the loop is skipped and three empty tables are
            ' returned.
            Dim max As Integer = products.Count - 1
            For j = 0 To max
                objperson = products(j)
                Dim drow As DataRow = dt.NewRow
                drow("magento_product_id") = objperson.id

                ' A product without a SKU falls back to its numeric id for both sku and url_key;
                ' otherwise url_key is the SKU cut to 30 characters while sku keeps the full
                ' value.
                If objperson.sku = String.Empty Then
                    drow("url_key") = objperson.id
                    drow("sku") = objperson.id
                Else
                    drow("url_key") = AppHelper.TruncateWithWarning(objperson.sku, 30, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    drow("sku") = objperson.sku
                End If

                ' With no name, the slug stands in for the name and the meta title is built from
                ' the SKU, which may itself be empty; otherwise both come from the name limited to
                ' 255, the same length as the meta_title column.
                If objperson.name = String.Empty Then
                    drow("name") = objperson.slug
                    drow("meta_title") = AppHelper.TruncateWithWarning(objperson.sku, 30, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                Else
                    drow("name") = AppHelper.TruncateWithWarning(objperson.name, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                    drow("meta_title") = AppHelper.TruncateWithWarning(objperson.name, 255, Nothing, String.Empty, Nothing, String.Empty, String.Empty)
                End If


                drow("description") = objperson.description
                drow("status") = ParseStockCode(objperson.status)
                drow("type") = ParseVisibilityCode(objperson.type)
                drow("tax_class_name") = ParseCatalogCode(objperson.tax_status)
                drow("stock_status_name") = ParseTaxCode(objperson.stock_status)

                ' The parsed price is kept in pricekonv because the sales and tax price blocks
                ' below reuse it instead of reading the raw product value again.
                Dim pricekonv As Decimal = AppHelper.ParseRoundedDecimal(objperson.price, 8)

                drow("price") = pricekonv

                ' These optional values are written only when present, so for products that omit
                ' them the cell is simply left unset.
                If Not AppHelper.IsNullOrEmptyValue(objperson.sale_price) Then
                    drow("special_price") = objperson.sale_price
                End If

                If objperson.date_on_sale_from.HasValue Then
                    drow("special_from_date") = objperson.date_on_sale_from
                End If
                If objperson.date_on_sale_to.HasValue Then
                    drow("special_to_date") = objperson.date_on_sale_to
                End If


                If Not AppHelper.IsNullOrEmptyValue(objperson.dimensions.length) Then
                    drow("lenght") = objperson.dimensions.length
                End If
                If Not AppHelper.IsNullOrEmptyValue(objperson.dimensions.width) Then
                    drow("width") = objperson.dimensions.width
                End If
                If Not AppHelper.IsNullOrEmptyValue(objperson.dimensions.height) Then
                    drow("height") = objperson.dimensions.height
                End If
                If Not AppHelper.IsNullOrEmptyValue(objperson.weight) Then
                    drow("weight") = objperson.weight
                End If

                drow("manage_stock") = objperson.manage_stock
                drow("is_backorder") = objperson._virtual
                drow("is_qty_increment_enabled") = objperson.downloadable
                drow("is_enable_qty_decimals") = objperson.sold_individually

                If Not AppHelper.IsNullOrEmptyValue(objperson.stock_quantity) Then
                    drow("qty") = objperson.stock_quantity
                End If

                drow("note") = objperson.purchase_note
                drow("qty_increment_step") = objperson.menu_order

                ' The first image fills the product's own image column with only the file name
                ' taken from its URL. Every later image becomes a gallery row whose position is
                ' its index in the list. Example: three images put the first file name in "image"
                ' and add gallery rows at positions 1 and 2.
                Dim arrimages As List(Of v3.ProductImage) = objperson.images
                If Not arrimages Is Nothing Then

                    If arrimages.Count > 0 Then
                        objfilesaatini = arrimages(0)

                        drow("image") = IO.Path.GetFileName(objfilesaatini.src)

                        For k = 1 To arrimages.Count - 1
                            Dim objgallery As DataRow = dti.NewRow
                            dti_rowcounter = dti_rowcounter + 1

                            objgallery("magento_product_id") = dti_rowcounter

                            objgallery("id_source") = objperson.id
                            objgallery("file_image") = IO.Path.GetFileName(arrimages(k).src)
                            objgallery("position") = k

                            dti.Rows.Add(objgallery)
                        Next

                    End If
                End If
                ' A missing cross-sell list adds nothing, and an empty one adds nothing either,
                ' because the loop then runs zero times.
                Dim arrcross_sell_ids As List(Of UInt64) = objperson.cross_sell_ids

                If Not arrcross_sell_ids Is Nothing Then

                    For k = 0 To arrcross_sell_ids.Count - 1
                        Dim objcross_sell_ids As DataRow = dtpr.NewRow

                        objcross_sell_ids("id_source") = objperson.id
                        objcross_sell_ids("link") = arrcross_sell_ids(k)

                        dtpr.Rows.Add(objcross_sell_ids)
                    Next
                End If


                ' Tag names are joined with commas and the trailing comma is cut off, so tags "A"
                ' and "B" give "A,B". An empty tag list leaves mgs_brand unset.
                objtag = objperson.tags
                If Not objtag Is Nothing Then
                    Dim strtag As String = String.Empty
                    For k = 0 To objtag.Count - 1
                        strtag = strtag & objtag(k).name & ","
                    Next
                    If strtag.Length > 0 Then
                        strtag = strtag.Substring(0, strtag.Length - 1)
                        drow("mgs_brand") = strtag
                    End If
                End If

                ' Each meta entry whose key appears in MetaKeys goes to the column numbered by
                ' that key's position plus one, so the key at index 0 fills meta1 and the key at
                ' index 19 fills meta20; only twenty such columns exist. Entries with other keys
                ' are dropped, and a key repeated in the product's meta data overwrites the
                ' earlier value.
                If MetaKeys.Count > 0 Then
                    arrmeta = objperson.meta_data
                    If Not arrmeta Is Nothing Then

                        For Each objlinepesan As v2.ProductMeta In arrmeta
                            Dim kk As Integer = MetaKeys.IndexOf(objlinepesan.key)
                            If kk > -1 Then
                                drow("meta" & kk + 1) = objlinepesan.value
                            End If

                        Next
                    End If
                End If

                ' With tax-inclusive prices the net figure is price / (1 + taxRate): 110 at 0.10
                ' gives 100 in price_penjualan and 110 in sale_price_penjualan. Otherwise the
                ' stored price is taken as net and the gross is price + price * taxRate: 100 at
                ' 0.10 gives 100 and 110.
                If fillSalesPrices Then
                    If pricesIncludeTax = True Then

                        Dim real_harga_beli As Decimal = pricekonv / (1 + taxRate)
                        Dim real_harga_jual As Decimal = pricekonv


                        drow("price_penjualan") = real_harga_beli
                        drow("sale_price_penjualan") = real_harga_jual
                    Else
                        Dim real_harga_beli As Decimal = pricekonv
                        Dim real_harga_jual As Decimal = pricekonv + (pricekonv * taxRate)


                        drow("price_penjualan") = real_harga_beli
                        drow("sale_price_penjualan") = real_harga_jual
                    End If
                End If

                ' Computes the same two figures as the sales block and writes gross to
                ' price_incl_tax_penjualan and net to price_excl_tax_penjualan. In the inclusive
                ' branch a taxRate of -1 makes the divisor zero, which raises and ends the method
                ' with Nothing.
                If fillTaxPrices Then


                    If pricesIncludeTax = True Then

                        Dim real_harga_beli As Decimal = pricekonv / (1 + taxRate)
                        Dim real_harga_jual As Decimal = pricekonv

                        drow("price_incl_tax_penjualan") = real_harga_jual

                        drow("price_excl_tax_penjualan") = real_harga_beli

                    Else
                        Dim real_harga_beli As Decimal = pricekonv

                        Dim real_harga_jual As Decimal = pricekonv + (pricekonv * taxRate)

                        drow("price_incl_tax_penjualan") = real_harga_jual
                        drow("price_excl_tax_penjualan") = real_harga_beli
                    End If
                End If
                drow("has_qty_toko") = storeQty
                drow("has_qty_warehouse") = warehouseQty

                ' Each row takes its own timestamp, so rows built in one call can differ slightly
                ' in date_entry.
                drow("date_entry") = Now


                dt.Rows.Add(drow)
            Next
            ' The key is set after loading, so a product id that appears twice in the list makes
            ' this line raise, and the method returns Nothing.
            dt.PrimaryKey = New System.Data.DataColumn() {dt.Columns("magento_product_id")}

            ' The DataSet holds the tables in the order product, gallery, links, and code that
            ' reads the tables by index depends on that order.
            Dim customData As New DataSet
            customData.Tables.Add(dt)
            customData.Tables.Add(dti)
            customData.Tables.Add(dtpr)
            Return customData
        Catch ex As Exception
            ' The alert carries the failing product's index and the exception message, with 10000
            ' as the helper's time argument, while the caller receives only Nothing.
            GridHelper.ShowTimedAlert("error step 1 data" & j.ToString() & " - " & ex.Message.ToString, 10000)

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Flattens each product's category list into (product id, category id) rows, so a product with
    ''' two categories yields two rows. If any product's categories list is Nothing, the For Each
    ''' raises and the whole table is lost, returning Nothing.
    ''' </summary>
    Public Shared Function BuildCategoryTable(products As List(Of v3.Product)) As DataTable
        Try
            Dim dv As New DataTable
            dv.TableName = "upg_product_tgr"
            DataAccess.AddIntColumn(dv, "id_source", -1, False, 0, False)
            DataAccess.AddIntColumn(dv, "id_cat", -1, False, 0, False)
            Dim objperson As New v3.Product
            Dim objcat As New v3.ProductCategoryLine
            Dim objlistcat As New List(Of v3.ProductCategoryLine)

            Dim max As Integer = products.Count - 1
            For j = 0 To max
                objperson = products(j)
                objlistcat = products(j).categories
                For Each objcat In objlistcat
                    Dim drow As DataRow = dv.NewRow
                    drow("id_source") = objperson.id
                    drow("id_cat") = objcat.id
                    dv.Rows.Add(drow)
                Next
            Next

            Return dv

        Catch ex As Exception
            GridHelper.ShowTimedAlert("error menambahkan barang" & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Requests one page of terms for the given attribute and sends only the page number as a query
    ''' parameter, so the caller must walk through the pages itself.
    ''' </summary>
    Public Shared Async Function GetAttributeTermsAsync(wcObject As v3.WCObject, attributeId As Integer, page As Integer) As Task(Of List(Of v3.ProductAttributeTerm))

        Return Await wcObject.Attribute.Terms.GetAll(attributeId, New Dictionary(Of String, String) From {{"page", page.ToString()}})
    End Function
    ''' <summary>
    ''' Uses the same single-page request as GetAttributeTermsAsync, here for product tags.
    ''' </summary>
    Public Shared Async Function GetTagsAsync(wcObject As v3.WCObject, page As Integer) As Task(Of List(Of v3.ProductTag))

        Return Await wcObject.Tag.GetAll(New Dictionary(Of String, String) From {{"page", page.ToString()}})
    End Function
    ''' <summary>
    ''' Uses the same single-page request, here for the attribute list itself.
    ''' </summary>
    Public Shared Async Function GetAttributesAsync(wcObject As v3.WCObject, page As Integer) As Task(Of List(Of v3.ProductAttribute))

        Return Await wcObject.Attribute.GetAll(New Dictionary(Of String, String) From {{"page", page.ToString()}})
    End Function
    ''' <summary>
    ''' Maps a fixed set of short labels to their field-name strings and returns any other label
    ''' unchanged. None of the results is itself one of the labels, so applying the function twice
    ''' gives the same result as applying it once.
    ''' </summary>
    Public Shared Function TranslateLabel(label As String) As String
        Try
            Select Case label
                Case "cxm"
                    Return "current_page"
                Case "dxnl"
                    Return "page_size"
                Case "dxnf"
                    Return "dimension_attributes.width"
                Case "dxng"
                    Return "dimension_attributes.height"
                Case "dxnh"
                    Return "dimension_attributes.length"
                Case "dxr"
                    Return "search_filter"
                Case "dxp"
                    Return "sort_field"
                Case "dxq"
                    Return "sort_direction"
                Case Else
                    Return (label)

            End Select
        Catch ex As Exception
            Return label
        End Try
    End Function
End Class
