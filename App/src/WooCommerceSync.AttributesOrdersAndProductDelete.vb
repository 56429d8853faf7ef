' Talks to a WooCommerce store through WooCommerceNET. One helper adds a product attribute, one
' pages through orders, and the public routine deletes store products whose SKU is missing from a
' locally queried SKU table. The public routine shows a wait form and checks a remote switch, a
' store code and a flag call. It then builds the REST client from stored settings, loads products,
' optionally loads SKUs, and walks the products deleting the unmatched ones while logging to an
' optional grid. Each method reports exceptions through a timed alert and returns Nothing or False
' instead of rethrowing, and the two that show a wait form close it in Finally blocks.
Imports Newtonsoft.Json
Imports AlnoLin
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraSplashScreen

Partial Public NotInheritable Class WooCommerceSync
    ''' <summary>
    ''' Builds an attribute locally and sends it to the store. The result is the object the store
    ''' returns, or Nothing after an alert if the call throws.
    ''' </summary>
    Private Shared Async Function CreateProductAttributeAsync(WcClient As WCObject, SlugValue As Integer, AttributeName As String) As Task(Of ProductAttribute)
        Try
            Dim Attribute As New ProductAttribute
            Attribute.name = AttributeName
            ' The integer is stored as its decimal text, so a SlugValue of 12 becomes the slug
            ' "12".
            Attribute.slug = CStr(SlugValue)
            Attribute.type = CallerVerifier.GetString2(-1143793835)
            Attribute.has_archives = False
            Attribute = Await WcClient.Attribute.Add(Attribute)
            Return Attribute
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793888) & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Collects orders page by page until the store returns an empty page, and returns Nothing on
    ''' any exception.
    ''' </summary>
    Private Shared Async Function GetOrdersAsync(WcClient As WCObject, StartPage As Integer, DaysBack As Integer) As Task(Of List(Of Order))
        Try
            'Show Progress
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            Dim AllOrders As New List(Of Order)
            Dim PageOrders As New List(Of Order)
            Dim InitialParams As New Dictionary(Of String, String)
            InitialParams.Add(CallerVerifier.GetString2(-1143794544), CStr(StartPage))
            InitialParams.Add(CallerVerifier.GetString2(-1143793434), CallerVerifier.GetString2(-1143793421))
            ' QueryParams refers to the same dictionary as InitialParams, so StartPage and the
            ' fixed entry added above go out on every request.
            Dim QueryParams As Dictionary(Of String, String) = InitialParams
            Dim PageNumber As Integer = 1
            Dim Finished As Boolean = False
            QueryParams.Add(CallerVerifier.GetString2(-1143794591), PageNumber.ToString)
            ' Only a positive DaysBack adds the date filter. With DaysBack 7 the date is today
            ' minus seven days, while zero or a negative value fetches without a date limit.
            If DaysBack > 0 Then
                Dim FromDate As Date = Today.AddDays(DaysBack * -1)
                Dim FromDateText As String = FromDate.ToString(CallerVerifier.GetString2(-1144186428))
                QueryParams.Add(CallerVerifier.GetString2(-1143793463), FromDateText)
            End If
            ' Each pass requests the current page, appends a non-empty result and bumps the page
            ' entry. Pages 1, 2, 3 and so on are fetched until one comes back with no orders.
            Do Until Finished = True
                PageOrders = Await WcClient.Order.GetAll(QueryParams)
                If PageOrders.Count > 0 Then
                    AllOrders.AddRange(PageOrders)
                    PageNumber += 1
                    QueryParams(CallerVerifier.GetString2(-1143794591)) = PageNumber.ToString
                Else
                    Finished = True
                End If
            Loop

            Return AllOrders
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793467) & ex.Message.ToString, 10000)
            Return Nothing
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after the whole product loop completes; any failed check or exception
    ''' yields False.
    ''' </summary>
    Public Shared Async Function DeleteUnmatchedProductsAsync(Grid As GridView, SkipLookup As Boolean) As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
                Return False
            End If

            'Show Progress
            SplashScreenManager.ShowForm(AppHost.AppHost.AppHost(), GetType(WaitForm), True, True, False)

            Dim StoreCode As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            ' An empty store code stops the run before any remote call.
            If StoreCode.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                Return False
            End If

            If Grid IsNot Nothing Then GridHelper.BindNoteColumn(Grid.GridControl, Grid, False)

            ' A False result from this flag call ends the run with False before the client is
            ' built.
            Dim by As Boolean = Await SetFlagAsync(False)
            If by = False Then Return False

            'Get WooCommerce Object
            Dim UseSecureConnection As Boolean = True
            ' Late-bound calls on the stored setting value decide the transport, and a true result
            ' turns off the secure connection.
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Method, CallerVerifier.GetString2(-1143154125))) Then UseSecureConnection = False
            Dim Api As RestAPI = New RestAPI(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty), UseSecureConnection)
            Dim WcClient As WCObject = New WCObject(Api)

            'Get Products
            Dim Products As List(Of Product) = Await GetProductsAsync(WcClient, 100)

            'Get WooCommerce Skus if needed
            Dim SkuTable As System.Data.DataTable = Nothing
            ' With SkipLookup set, no SKU table is loaded and the loop below deletes every fetched
            ' product.
            If Not SkipLookup Then 'Get Skus
                SkuTable = DataAccess2.FillDataTable(CallerVerifier.GetString2(-1143798198) & DataAccess.BuildQualifiedPath(CallerVerifier.GetString2(-1143798215), CallerVerifier.GetString2(-1144100244)) & CallerVerifier.GetString2(-1143798262), CallerVerifier.GetString2(-1144031639))
                ' A failed query ends the run with False before anything is deleted.
                If SkuTable Is Nothing Then
                    If Grid IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143798271), Grid, Nothing, String.Empty, False)
                    Return False
                Else
                    ' The primary key is what lets Rows.Find look rows up by SKU in the loop;
                    ' without it Find throws.
                    SkuTable.PrimaryKey = New DataColumn() {SkuTable.Columns(CallerVerifier.GetString2(-1144247675))}
                    If Grid IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143797814), Grid, Nothing, String.Empty, False)
                End If
            End If

            'Begin Update
            Dim SkipProduct As Boolean = False
            If Grid IsNot Nothing Then GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143798515), Grid, Nothing, String.Empty, False)
            For Each Product As Product In Products
                ' Reset to True for each product, so a product is kept only when a lookup runs and
                ' finds its non-empty SKU.
                SkipProduct = True
                If Not SkipLookup Then
                    Dim SkuRow As DataRow = Nothing
                    ' A product with an empty SKU cannot be matched and falls through to deletion.
                    If Product.sku <> String.Empty Then
                        SkuRow = SkuTable.Rows.Find(Product.sku)
                        If SkuRow Is Nothing Then
                            SkipProduct = True
                        Else
                            SkipProduct = False
                            GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143797873) & Product.id & CallerVerifier.GetString2(-1144104199) & Product.sku, Grid, Nothing, String.Empty, False)
                        End If
                    Else
                        SkipProduct = True
                    End If
                End If
                ' Passing True as the force argument asks WooCommerce to remove the product
                ' permanently rather than move it to the trash.
                If SkipProduct = True Then
                    'Delete forever
                    Await WcClient.Product.Delete(Product.id, True)
                    'Display
                    If Grid IsNot Nothing Then
                        GridHelper.AddTimestampedLogRow(CallerVerifier.GetString2(-1143797914) & Product.id & CallerVerifier.GetString2(-1144104199) & Product.short_description, Grid, Nothing, String.Empty, False)
                    End If
                End If
            Next

            'Notify and Finish
            GridHelper.ShowNotice(String.Empty)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143798146) & ex.Message.ToString, 10000)
            Return False
        Finally
            ' Runs on every exit, including the early returns that happen after the wait form was
            ' shown.
            SplashScreenManager.CloseForm(False)
        End Try
    End Function
End Class
