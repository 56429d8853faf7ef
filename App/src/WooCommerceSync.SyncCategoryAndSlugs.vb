' Reads one page of WooCommerce attribute terms, creates a category, sets every category's slug to
' its numeric id, and collects all products page by page, all through WooCommerceNET. The two
' methods that change the store first check RemoteSync.IsDisabled. They also need a non-empty
' value from DatabaseHelper.BuildRecordText and a successful SetFlagAsync(False) before building a
' RestAPI and WCObject from three stored settings. The fetch methods instead use a WCObject the
' caller has already built. Failures are caught, shown through GridHelper.ShowTimedAlert for ten
' seconds, and returned as False or Nothing.
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Partial Public NotInheritable Class WooCommerceSync
    ''' <summary>
    ''' Returns the terms of the page the caller names, and both branches set hasMore, so GetAll is
    ''' called once per invocation. An empty page gives an empty list, but an exception gives
    ''' Nothing, so callers must handle both results.
    ''' </summary>
    Public Shared Async Function GetAttributeTermsAsync(ByVal wooService As WCObject, ByVal pageNumber As Integer) As Task(Of List(Of ProductAttributeTerm))
        Dim termsPage As New List(Of ProductAttributeTerm)
        Dim allTerms As New List(Of ProductAttributeTerm)
        Dim termIndex As Integer = 1
        Dim hasMore As Boolean = False

        Try
            Do
                allTerms = Await wooService.Attribute.Terms.GetAll(pageNumber)

                If allTerms.Count > 0 Then
                    termsPage.AddRange(allTerms)
                    hasMore = True
                Else
                    hasMore = True
                End If
            Loop Until hasMore = True

            Return termsPage
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793895) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Public Shared Async Function SyncCategoryAsync(ByVal category As ProductCategory) As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then Return False

            Dim siteUrl As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If siteUrl.Length = 0 Then
                Return False
            End If

            If Not Await SetFlagAsync(False) Then Return False

            Dim useSsl As Boolean = True
            ' The flag starts True and is cleared when a late-bound property chain read from the
            ' first stored setting evaluates to True. It is then passed as RestAPI's fourth
            ' argument. That same first setting also supplies the store address on the next line.
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then
                useSsl = False
            End If
            Dim rest As New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), useSsl)
            Dim wc As New WCObject(rest)

            Dim categoryId As String
            ' Add returns the created category, and a null result means failure. A returned
            ' category without an id makes id.Value throw, which the Catch turns into False.
            category = Await wc.Category.Add(category)

            If category Is Nothing Then
                Return False
            End If

            categoryId = CStr(category.id.Value)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143793607) + ex.Message.ToString, 10000)
            Return False
        End Try
    End Function

    Public Shared Async Function SetCategorySlugsToIdsAsync() As Task(Of Boolean)
        Try
            If RemoteSync.IsDisabled Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143788014), 10000)
                Return False
            End If

            ' The wait form opens before any check runs. The Finally block closes it on the early
            ' returns as well as on success or error.
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(My.Forms.AppHost, GetType(WaitForm), True, True, False)

            Dim siteUrl As String = DatabaseHelper.BuildRecordText(0, String.Empty)
            If siteUrl.Length = 0 Then
                GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143787611), 10000)
                Return False
            End If

            If Not Await SetFlagAsync(False) Then Return False

            Dim useSsl As Boolean = True
            If CBool(CallByName(CallByName(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty), CallerVerifier.GetString2(-1143154143), CallType.Get), CallerVerifier.GetString2(-1144126839), CallType.Get, CallerVerifier.GetString2(-1143154125))) Then
                useSsl = False
            End If
            Dim rest As New RestAPI(CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154089), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154161), String.Empty)), CStr(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143154151), String.Empty)), useSsl)
            Dim wc As New WCObject(rest)

            Dim categories As New List(Of ProductCategory)
            categories = Await GetCategoriesAsync(wc, 100)

            For Each currentCategory As ProductCategory In categories
                Dim updatedCategory As New ProductCategory
                ' updatedCategory refers to the same object as currentCategory, so the slug is
                ' changed on the fetched list item itself before it is sent. For example, a
                ' category with id 15 is updated with slug "15".
                updatedCategory = currentCategory
                updatedCategory.slug = CStr(currentCategory.id.Value)
                updatedCategory = Await wc.Category.Update(currentCategory.id.Value, updatedCategory)
            Next

            GridHelper.ShowWarningNotice(String.Empty)
            Return True
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143798671) & ex.Message.ToString, 10000)
            Return False
        Finally
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        End Try
    End Function

    Public Shared Async Function GetProductsAsync(ByVal wc As WCObject, ByVal pageLimit As Integer) As Task(Of List(Of Product))
        Dim allProducts As New List(Of Product)
        Dim pageProducts As New List(Of Product)
        Dim lastPageReached As Boolean = False

        Try
            ' A stored page size above zero replaces pageLimit. The setting is compared and
            ' converted through late binding, with a stored default used when the setting is
            ' absent.
            If DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126333), CallerVerifier.GetString2(-1144099316)) > 0 Then
                pageLimit = System.Convert.ToInt32(DataAccess.SettingsKey.GetValue(CallerVerifier.GetString2(-1143126333), CallerVerifier.GetString2(-1144099316)))
            End If

            Dim pagingParams As New Dictionary(Of String, String) From {{"per_page", CStr(pageLimit)}}
            Dim pageNumber As Integer = 1
            pagingParams.Add("page", pageNumber.ToString)

            ' Requests pages 1, 2, 3 and on until one comes back empty. With 250 products and a
            ' page size of 100, pages return 100, 100 and 50, page 4 is empty, and all 250 are
            ' returned after four requests.
            Do
                pageProducts = Await wc.Product.GetAll(pagingParams)

                If pageProducts.Count > 0 Then
                    allProducts.AddRange(pageProducts)
                    pageNumber = pageNumber + 1
                    pagingParams("page") = pageNumber.ToString
                Else
                    lastPageReached = True
                End If
            Loop Until lastPageReached = True

            Return allProducts
        Catch ex As Exception
            GridHelper.ShowTimedAlert(CallerVerifier.GetString2(-1143797053) + ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

End Class
