' Pushes local data to a WooCommerce store and pulls lists back from it through the WooCommerceNET
' v3 client. UploadCategoryImageAsync makes an image source for a category from a grid row, either
' by copying the file to a local folder or by uploading it, then writes the row's fields into the
' category and sends the update. GetCustomersAsync and GetVariationsAsync read one page after
' another until an empty page comes back. RunSyncAsync checks that sync may run, builds a client
' from the stored settings, and writes each product's id into its SKU. Every method catches its
' own errors, shows a timed alert, and returns Nothing or False.
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Partial Public NotInheritable Class WooCommerceSync
    Public Shared Async Function UploadCategoryImageAsync(wcClient As WCObject, Table As DataTable, Row As DataRow, Category As ProductCategory) As Task(Of ProductCategory)
        Try
            ' The image stays empty when the row has no path or the file is missing, and that
            ' empty image is still assigned to the category below.
            Dim Image As New WooCommerceNET.WooCommerce.v2.ProductCategoryImage()
            If Row.Item(CallerVerifier.GetString2(-1144235139)).ToString.Length > 0 Then
                If File.Exists(Row.Item(CallerVerifier.GetString2(-1144235139))) = True Then
                    Dim FileName As String = Path.GetFileName(Row.Item(CallerVerifier.GetString2(-1144235139)))
                    Dim ImageSource As String
                    Dim LocalPath As String
                    ' When this setting reads as zero, the file is copied into a configured local
                    ' folder and its URL is built from a base URL setting plus the file name.
                    ' Otherwise RemoteSync.UploadFile returns the source, and an empty result only
                    ' raises an alert while the update still goes ahead.
                    If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126852), False) = 0 Then
                        If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126789), String.Empty) = String.Empty Then
                            GridHelper.ShowTimedAlert("Ubah path temp image", 10000)
                            ' Without a local folder there is nowhere to copy the file, so the
                            ' category is not updated at all.
                            Return Nothing
                        End If
                        LocalPath = AppHelper.CombinePathSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126789), String.Empty), FileName)
                        ' Overwrite is True, so a file with the same name already in the folder is
                        ' replaced.
                        My.Computer.FileSystem.CopyFile(Row.Item(CallerVerifier.GetString2(-1144235139)), LocalPath, True)
                        ImageSource = AppHelper.CombineUrlSegments(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126711), String.Empty), FileName)
                    Else
                        ImageSource = RemoteSync.UploadFile(Row.Item(CallerVerifier.GetString2(-1144235139)))
                        If ImageSource = String.Empty Then
                            GridHelper.ShowTimedAlert("Gagal Convert Gambar :" & Row.Item(CallerVerifier.GetString2(-1144235139)) & " Ke Base64 !", 10000)
                        End If
                    End If
                    Image.name = Row.Item("namagambar")
                    Image.src = ImageSource
                    Image.alt = FileName
                End If
            End If
            Dim UpdatedCategory As New ProductCategory
            ' This assignment makes UpdatedCategory refer to the caller's Category, so the field
            ' changes below also change that object, and the new instance made above is dropped.
            UpdatedCategory = Category
            UpdatedCategory.image = Image
            UpdatedCategory.description = Row.Item("kategori")
            UpdatedCategory.name = Row.Item("kategori")
            UpdatedCategory.menu_order = Row.Item("deskrf")
            Dim ParentId As Integer = 0
            ' A positive katid is mapped to the store's parent id through getRowRemoteCat.
            ' Otherwise parent stays 0, which WooCommerce treats as a top-level category.
            If Row.Item("katid") > 0 Then
                ParentId = getRowRemoteCat(Table, Row.Item("katid"))
            End If
            UpdatedCategory.parent = ParentId
            ' The category must already carry an id. If it does not, .Value throws and the catch
            ' returns Nothing.
            UpdatedCategory = Await wcClient.Category.Update(UpdatedCategory.id.Value, UpdatedCategory)
            Return UpdatedCategory
        Catch [Error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143794145) & [Error].Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Public Shared Async Function GetCustomersAsync(wcClient As WCObject, StartPage As Integer) As Task(Of List(Of Customer))
        Try
            Dim Customers As New List(Of Customer)
            Dim PageItems As New List(Of Customer)
            Dim Query As New Dictionary(Of String, String) From {
                {CallerVerifier.GetString2(-1143794544), CStr(StartPage)},
                {CallerVerifier.GetString2(-1143793434), CallerVerifier.GetString2(-1143793421)}
            }
            Dim PageNumber As Integer = 1
            Dim Finished As Boolean = False
            Query.Add(CallerVerifier.GetString2(-1143794591), PageNumber.ToString)
            ' The loop stops only on an empty page. For example, pages of 100, 100 and 37 items
            ' followed by an empty one take four requests and return 237 customers.
            Do While Not Finished
                PageItems = Await wcClient.Customer.GetAll(Query)
                If PageItems.Count > 0 Then
                    Customers.AddRange(PageItems)
                    PageNumber += 1
                    Query(CallerVerifier.GetString2(-1143794591)) = PageNumber.ToString
                Else
                    Finished = True
                End If
            Loop
            Return Customers
        Catch [Error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793895) & [Error].Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Public Shared Async Function RunSyncAsync() As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
                Return False
            End If
            ' The wait form stays up for the whole product loop, and the Finally block closes it
            ' on every exit path.
            SplashScreenManager.ShowForm(My.Forms.AppHost, GetType(WaitForm), True, True, False)
            Dim LicenseKey As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If LicenseKey.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                Return False
            End If
            ' The sync stops when SetFlagAsync reports failure.
            If Not Await SetFlagAsync(False) Then
                Return False
            End If
            Dim UseSsl As Boolean = True
            ' Two nested late-bound CallByName calls read a member chain off the stored value and
            ' call a method on it with a fixed argument. A True result switches the client to
            ' plain, non-SSL requests.
            If CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125)) Then UseSsl = False
            Dim Api As New RestAPI(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty), DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty), UseSsl)
            Dim Wc As New WCObject(Api)
            Dim Products As List(Of Product) = Await GetProductsAsync(Wc, 100)
            For Each CurrentProduct As Product In Products
                Dim UpdatedProduct As New Product
                ' UpdatedProduct refers to the same object as CurrentProduct, so the SKU change
                ' below also lands on the listed product before it is sent.
                UpdatedProduct = CurrentProduct
                ' Each product's SKU is overwritten with its own store id, with one update request
                ' per product. An error on any product ends the loop, leaving earlier products
                ' already updated.
                UpdatedProduct.sku = CStr(CurrentProduct.id.Value)
                UpdatedProduct = Await Wc.Product.Update(CurrentProduct.id.Value, UpdatedProduct)
            Next
            GridHelper.ShowWarningNotice(String.Empty)
            Return True
        Catch [Error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143798146) & [Error].Message.ToString, 10000)
            Return False
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Function

    Public Shared Async Function GetVariationsAsync(wcClient As WCObject, Offset As Integer, PerPage As Integer) As Task(Of List(Of Variation))
        Try
            ' The stored value is compared and converted through late binding. Only a positive
            ' setting replaces the PerPage given by the caller.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126333), CallerVerifier.GetString2(-1144099316)) > 0 Then
                PerPage = Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126333), CallerVerifier.GetString2(-1144099316)))
            End If
            Dim Results As New List(Of Variation)
            Dim PageItems As New List(Of Variation)
            Dim Query As New Dictionary(Of String, String) From {
                {CallerVerifier.GetString2(-1143794544), CStr(PerPage)}
            }
            Dim PageNumber As Integer = 1
            Dim Finished As Boolean = False
            Query.Add(CallerVerifier.GetString2(-1143794591), PageNumber.ToString)
            Do While Not Finished
                ' Offset is passed to the client as the first argument of Variations.GetAll on
                ' every page, while only the page entry in Query changes from one request to the
                ' next.
                PageItems = Await wcClient.Product.Variations.GetAll(Offset, Query)
                If PageItems.Count > 0 Then
                    Results.AddRange(PageItems)
                    PageNumber += 1
                    Query(CallerVerifier.GetString2(-1143794591)) = PageNumber.ToString
                Else
                    Finished = True
                End If
            Loop
            Return Results
        Catch [Error] As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797053) & [Error].Message.ToString, 10000)
            Return Nothing
        End Try
    End Function
End Class
