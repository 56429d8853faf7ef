Imports System.Net
Imports System.Text
Imports System.Threading.Tasks
Imports Microsoft.Win32
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

''' <summary>
''' The WooCommerce product sync's read of the shop, WooCommerceSync.GetProductsAsync as
''' ProductImportForm and ProductSyncForm run it, and the shop check the sync runs first
''' (SetFlagAsync), and CustomerForm's read of the shop's customers, against a
''' local listener that stands for the shop. The shop
''' URL and key pair are the program's registry settings (under the sync's names and the check's):
''' the test points them at the listener and puts the settings key back afterwards. Here, as on the program's window
''' thread, the awaits resume through the WinForms synchronization context, so the test turns that
''' thread's message loop until the requests are done.
''' </summary>
Public Class WooCommerceSyncTests
    Implements IDisposable

    Private Const TestKey As String = "Software\App.Tests.WooCommerce"
    Private ReadOnly _savedSettings As RegistryKey = DataAccess.SettingsKey
    Private ReadOnly _savedConnectionMode As Integer = DatabaseHelper.ConnectionMode
    Private ReadOnly _listener As New HttpListener()
    Private ReadOnly _requests As New List(Of Specialized.NameValueCollection)
    Private ReadOnly _paths As New List(Of String)

    Public Sub New()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim shopUrl = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/wp-json/wc/v3/"
        probe.Stop()
        _listener.Prefixes.Add(shopUrl)
        _listener.Start()
        DataAccess.SettingsKey = Registry.CurrentUser.CreateSubKey(TestKey)
        DataAccess.SettingsKey.SetValue("WebSiteAdd", shopUrl)
        DataAccess.SettingsKey.SetValue("ConsumerKey", "ck_test")
        DataAccess.SettingsKey.SetValue("ConsumerSecret", "cs_test")
        DataAccess.SettingsKey.SetValue("webDomain", shopUrl)
        DataAccess.SettingsKey.SetValue("ck", "ck_test")
        DataAccess.SettingsKey.SetValue("cs", "cs_test")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _listener.Close()
        DataAccess.SettingsKey.Close()
        Registry.CurrentUser.DeleteSubKeyTree(TestKey)
        DataAccess.SettingsKey = _savedSettings
        DatabaseHelper.ConnectionMode = _savedConnectionMode
    End Sub

    ''' <summary>Answers the requests, one page each, keeping each request's path and query.</summary>
    Private Async Function ServeAsync(status As Integer, ParamArray pages() As String) As Task
        For Each page In pages
            Dim context = Await _listener.GetContextAsync()
            _paths.Add(context.Request.Url.AbsolutePath)
            _requests.Add(context.Request.QueryString)
            Dim body = Encoding.UTF8.GetBytes(page)
            context.Response.StatusCode = status
            context.Response.ContentType = "application/json"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Next
    End Function

    ''' <summary>The client as ProductImportForm makes it from the settings.</summary>
    Private Shared Function ShopClient() As WCObject
        Return New WCObject(New RestAPI(DataAccess.SettingsKey.GetValue("WebSiteAdd", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerKey", String.Empty), DataAccess.SettingsKey.GetValue("ConsumerSecret", String.Empty), False))
    End Function

    ''' <summary>Turns the window's message loop, as the running program does, until work ends.</summary>
    Private Shared Sub RunMessageLoopUntil(work As Task, failure As String)
        Dim deadline = DateTime.Now.AddSeconds(10)
        While Not work.IsCompleted AndAlso DateTime.Now < deadline
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        Assert.True(work.IsCompleted, failure)
    End Sub

    <Fact>
    Public Sub ProductSyncReadsEveryPageOfTheShop()
        Dim shop = ServeAsync(200,
            "[{""id"":11,""sku"":""A-1"",""name"":""Chair"",""regular_price"":""12.50""},{""id"":12,""sku"":"""",""slug"":""table""}]",
            "[{""id"":13,""sku"":""C-3"",""name"":""Lamp""}]",
            "[]")
        Dim products = WooCommerceSync.GetProductsAsync(ShopClient(), 2)
        RunMessageLoopUntil(Task.WhenAll(shop, products), "fewer pages were asked for than the shop has")

        ' Pages are asked for until one comes back empty, each signed with the settings' key.
        Assert.All(_paths, Sub(requestPath) Assert.Equal("/wp-json/wc/v3/products", requestPath))
        Assert.Equal({"1", "2", "3"}, _requests.Select(Function(query) query("page")))
        Assert.All(_requests, Sub(query) Assert.Equal({"2", "ck_test"}, {query("per_page"), query("oauth_consumer_key")}))
        Assert.Equal({11UL, 12UL, 13UL}, products.Result.Select(Function(product) product.id.Value))
        Assert.Equal({"A-1", "", "C-3"}, products.Result.Select(Function(product) product.sku))
        Assert.Equal(12.5D, products.Result(0).regular_price.Value)
    End Sub

    <Fact>
    Public Sub ProductSyncGivesNothingWhenTheShopRefusesTheKey()
        Dim shop = ServeAsync(401, "{""code"":""woocommerce_rest_cannot_view"",""message"":""Sorry, you cannot list resources."",""data"":{""status"":401}}")
        Dim products = WooCommerceSync.GetProductsAsync(ShopClient(), 2)
        RunMessageLoopUntil(Task.WhenAll(shop, products), "the shop's answer was not read")
        Assert.Null(products.Result)
    End Sub

    <Fact>
    Public Sub ShopCheckAsksTheSettingsShopForItsCategories()
        ' True when the shop answers the category list, False when it refuses the key.
        Dim answered = ServeAsync(200, "[{""id"":5,""name"":""Chairs"",""slug"":""chairs""}]")
        Dim check = WooCommerceSync.SetFlagAsync(False)
        RunMessageLoopUntil(Task.WhenAll(answered, check), "the shop check sent no request")
        Assert.True(check.Result)
        Assert.Equal({"/wp-json/wc/v3/products/categories"}, _paths)
        Assert.Equal("ck_test", _requests(0)("oauth_consumer_key"))

        Dim refused = ServeAsync(401, "{""code"":""woocommerce_rest_cannot_view"",""message"":""Sorry, you cannot list resources.""}")
        check = WooCommerceSync.SetFlagAsync(False)
        RunMessageLoopUntil(Task.WhenAll(refused, check), "the shop's refusal was not read")
        Assert.False(check.Result)
    End Sub

    <Fact>
    Public Sub CustomerFormReadsTheShopsCustomersPageAfterPage()
        ' CustomerForm reads the shop under its own setting names, on a connection in mode 2.
        DataAccess.SettingsKey.SetValue("WooCommerceUrl", DataAccess.SettingsKey.GetValue("WebSiteAdd"))
        DataAccess.SettingsKey.SetValue("WooCommerceKey", "ck_customers")
        DataAccess.SettingsKey.SetValue("WooCommerceSecret", "cs_customers")
        DatabaseHelper.ConnectionMode = 2
        Dim shop = ServeAsync(200, "[{""id"":5,""name"":""Chairs""}]",
            "[{""id"":21,""first_name"":""Anna"",""last_name"":""Nowak"",""email"":""anna@example.test"",""username"":""anna"",""date_created"":""2024-03-01T10:00:00""}," &
            "{""id"":22,""first_name"":""Jan"",""last_name"":""Kowal"",""email"":""jan@example.test"",""username"":""jan"",""date_created"":""2024-03-02T11:00:00""}]",
            "[]")
        ' As the main window's item opens it: its Load checks the shop, then reads its customers
        ' until a page comes back empty. (Their table, WooCommerceSync.BuildProductTable, takes
        ' its column types from hidden strings, so here it makes no columns and the grid stays
        ' empty.)
        Using form As New CustomerForm(1024, 728, String.Empty, String.Empty, True, True, True, True, True, True, True, True, True, String.Empty)
            form.Show()
            ' The load is done when its Finally turns the form's load item back on.
            Dim loaded = Task.Run(Sub() Threading.SpinWait.SpinUntil(Function() form.LoadCustomersItem.Enabled, 10000))
            RunMessageLoopUntil(Task.WhenAll(shop, loaded), "the form did not read the shop's customers")
        End Using
        Assert.Equal({"/wp-json/wc/v3/products/categories", "/wp-json/wc/v3/customers", "/wp-json/wc/v3/customers"}, _paths)
        Assert.Equal({"ck_test", "ck_customers", "ck_customers"}, _requests.Select(Function(query) query("oauth_consumer_key")))
    End Sub

    <Fact>
    Public Sub ProductImagesTakeAFileGivenTwiceOnce()
        ' The image settings: the web folder's URL, mode 0 (copy into the web folder) and that folder.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "App.Tests.Images")
        Dim picture = IO.Path.Combine(folder, "chair.jpg")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllBytes(picture, {1})
        DataAccess.SettingsKey.SetValue("-1143126711", "http://shop.test/img")
        DataAccess.SettingsKey.SetValue("-1143126852", 0)
        DataAccess.SettingsKey.SetValue("-1143126789", IO.Path.Combine(folder, "web"))
        Try
            Dim images = WooCommerceSync.BuildProductImageList(Nothing, New List(Of String) From {picture, picture}, "A-1", Nothing)
            Assert.Equal({"chair.jpg"}, images.Select(Function(image) image.alt))
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
