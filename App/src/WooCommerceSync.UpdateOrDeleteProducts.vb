' Pushes either a status change or a permanent deletion to a WooCommerce store for a list of
' product identifiers, and a mode read from settings picks which. After guard checks and a setup
' call, it builds a WooCommerceNET client from stored settings. It then looks up each identifier
' and acts only when exactly one product matches. Results and failures appear only as timed
' alerts, and the Boolean return tells whether the run reached its end.
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Partial Public NotInheritable Class WooCommerceSync
    'Sửa trạng thái
    Public Shared Async Function UpdateOrDeleteProductsAsync(ProductIds As List(Of String)) As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then Return False
            If ProductIds.Count = 0 Then Return False
            ' Only modes 2 (status update) and 3 (delete) act. A mode of 1 or less stops here,
            ' while a higher mode passes both branches untouched.
            Dim Mode As Integer = AppHelper.ParseIntOrDefault(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143125288), 0)))
            If Mode <= 1 Then Return False
            ' An empty credential text aborts with a 10-second alert before any network call.
            Dim Credential As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If Credential.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                Return False
            End If
            'login cấu hình
            If Await WooCommerceSync.SetFlagAsync(False) = False Then Return False
            Dim HasMore As Boolean = True
            ' The resulting flag becomes the fourth RestAPI argument, which WooCommerceNET uses to
            ' choose between sending keys in the Authorization header or in the query string.
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then HasMore = False
            'get all
            Dim Api = New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), HasMore)
            Dim StoreClient As New WCObject(Api)
            'san pham can tim
            Dim CurrentProduct As Product : Dim MatchedProduct As Product : Dim Matches As List(Of Product)
            Dim CurrentId As String
            Dim OperationName As String = String.Empty
            ' PageSize counts the products actually changed, and ProductId holds the store id
            ' found by the lookup.
            Dim ProductId As Integer = 0 : Dim PageSize As Integer = 0
            'câp nhât nhanh - update
            If Mode = 2 Then
                OperationName = CallerVerifier.GetString2(-1143789633)
                'ok để tất cả vào 1 arr sản phẩm id - timms nó nhanh - nhưng theo product ko theo variants
                For Index = 0 To ProductIds.Count - 1
                    'product
                    CurrentProduct = Nothing : CurrentId = ProductIds(Index)
                    Dim Query As New Dictionary(Of String, String) From {{CallerVerifier.GetString2(-1143130238), CurrentId}}
                    Matches = Await StoreClient.Product.GetAll(Query)
                    ' Zero or several matches abort the whole batch, but products handled in
                    ' earlier iterations keep their change.
                    If Matches.Count = 1 Then
                        CurrentProduct = Matches(0)
                        ' CInt throws on an id above Int32.MaxValue, and the catch block turns
                        ' that into an alert.
                        ProductId = CInt(CurrentProduct.id)
                        CurrentProduct.status = WooCommerceSync.FormatStockName(4)
                        CurrentProduct = Await StoreClient.Product.Update(CULng(ProductId), CurrentProduct)
                        PageSize += 1
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797568), 10000)
                        Return False
                    End If
                Next Index
                'xóa
            ElseIf Mode = 3 Then
                OperationName = CallerVerifier.GetString2(-1143789730)
                For MatchIndex = 0 To ProductIds.Count - 1
                    'product
                    MatchedProduct = Nothing : CurrentId = ProductIds(MatchIndex)
                    Dim DeleteQuery As New Dictionary(Of String, String) From {{CallerVerifier.GetString2(-1143130238), CurrentId}}
                    Matches = Await StoreClient.Product.GetAll(DeleteQuery)
                    If Matches.Count = 1 Then
                        MatchedProduct = Matches(0)
                        ProductId = CInt(MatchedProduct.id)
                        'delete
                        Await StoreClient.Product.Delete(MatchedProduct.id.Value, True)
                        PageSize += 1
                    Else
                        GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797568), 10000)
                        Return False
                    End If
                Next MatchIndex
            End If
            ' Because any failed lookup returns early, PageSize is zero here only when the mode
            ' matched neither branch. For example, 3 ids in mode 3 give PageSize 3 and a success
            ' alert quoting 3.
            If PageSize > 0 Then
                GridHelper.ShowStatusAlert(CallerVerifier.GetString2(-1143793455) & ProductIds.Count.ToString & CallerVerifier.GetString2(-1144941363), 5000)
            Else
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793554) & ProductIds.Count.ToString & CallerVerifier.GetString2(-1144941363), 10000)
            End If
            ' This line is also reached for an unhandled mode, so True does not prove anything
            ' changed.
            Return True
        Catch [Error] As Exception
            ' Any exception ends here with False, including network errors and a Nothing list.
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788924) & [Error].Message.ToString, 10000)
            Return False
        End Try
    End Function
End Class
