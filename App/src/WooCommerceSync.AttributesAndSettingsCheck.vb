' Creates WooCommerce product categories, fetches product attributes and checks the saved shop
' settings through the WooCommerceNET v3 API. Each method catches its own exceptions, shows a
' timed alert and returns Nothing or False instead of throwing. SetFlagAsync builds its client
' from the stored webDomain, ck and cs values, while add and GetAllAttributeProduct use a WCObject
' the caller supplies.
Imports WooCommerceNET
Imports WooCommerceNET.WooCommerce.v3

Partial Public NotInheritable Class WooCommerceSync
    ' The web settings menu that SetFlagAsync opens when the shop settings are empty; no file
    ' of the source fills it.
    Friend Shared ContextMenu_Web As New ContextMenuStrip

    ''' <summary>
    ''' Copies columns of _dr onto a new ProductCategory, posts it and returns the category as the
    ''' shop sent it back.
    ''' </summary>
    Private Shared Async Function add(ByVal wc As WCObject, ByVal codeVP As DataTable, Optional ByVal _dr As DataRow = Nothing) As Task(Of ProductCategory)
        Try
            Dim _model As New WooCommerceNET.WooCommerce.v2.ProductCategoryImage
            _model = product_ProductCategoryImage(_dr("id"), _dr("kodevp"))
            Dim dat As New ProductCategory
            ' The image is attached only when the lookup returned a name; otherwise the category
            ' is sent without one.
            If Not _model.name Is Nothing Then
                dat.image = _model
            End If
            dat.description = _dr("nmgroup") 'vp
            dat.name = _dr("nmgroup") 'vp
            dat.slug = _dr("id")
            dat.menu_order = _dr("nomor") 'vp
            Dim toID As Integer = 0
            ' A positive idparent is turned into the shop's parent id through codeVP; zero or
            ' below leaves parent at 0, so for example idparent 0 gives a top-level category.
            If _dr("idparent") > 0 Then toID = getRowRemoteCat(codeVP, _dr("idparent")) 'manual
            dat.parent = toID 'manual
            dat = Await wc.Category.Add(dat)
            Return dat
        Catch ex As Exception
            GridHelper.ShowTimedAlert("syncCategoryToSiteAsync : " & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Public Shared Async Function GetAllAttributeProduct(ByVal wc As WCObject, ByVal stepSize As Integer) As Task(Of List(Of ProductAttribute))
        Try
            Dim productMeta As New List(Of ProductAttribute)
            Dim codeProdmeta As New List(Of ProductAttribute)
            Dim curr_page As Integer = 1
            Dim _end As Boolean = False
            ' Both branches set _end, so the body runs once and the result is the list from a
            ' single GetAll call.
            Do While _end = False
                codeProdmeta = Await wc.Attribute.GetAll()
                If codeProdmeta.Count > 0 Then
                    productMeta.AddRange(codeProdmeta)
                    _end = True
                Else
                    _end = True
                End If
            Loop
            Return productMeta
        Catch ex As Exception
            GridHelper.ShowTimedAlert("GetAllAttributeProduct : " & ex.Message.ToString, 10000)
            Return Nothing
        End Try
    End Function

    Public Shared Async Function SetFlagAsync(ByVal showErrors As Boolean) As Task(Of Boolean)
        Try
            ' Or evaluates all three lookups; if any one is empty, the alert shows, the menu opens
            ' and False is returned.
            If DataAccess.SettingsKey.GetValue("webDomain", String.Empty) = String.Empty Or DataAccess.SettingsKey.GetValue("ck", String.Empty) = String.Empty Or DataAccess.SettingsKey.GetValue("cs", String.Empty) = String.Empty Then
                GridHelper.ShowTimedAlert("Settingan WebSite Belum Dilakukan.", 10000)
                ContextMenu_Web.Show()
                Return False
            Else
                Dim CekPrtocol As Boolean = True
                If DataAccess.SettingsKey.GetValue("webDomain", String.Empty).Contains("http://") Then CekPrtocol = False
                Dim RestA As New RestAPI(DataAccess.SettingsKey.GetValue("webDomain", String.Empty), DataAccess.SettingsKey.GetValue("ck", String.Empty), DataAccess.SettingsKey.GetValue("cs", String.Empty), CekPrtocol)
                Dim wc As New WCObject(RestA)
                Dim v3_ProductCategory As New List(Of ProductCategory)
                ' The fetched categories are not used; a call that completes returns True, and any
                ' exception returns False.
                v3_ProductCategory = Await wc.Category.GetAll()
                Return True
            End If
        Catch ex As Exception
            ' The alert is shown only when showErrors is set, but False is returned either way.
            If showErrors Then GridHelper.ShowTimedAlert("GetAllProductCategory : " & ex.Message.ToString, 10000)
            Return False
        End Try
    End Function
End Class
