''' <summary>
''' The shop address of the order updates (WooCommerceSync.OrdersAndCustomers.vb), kept with their key and secret
''' under the program's "KM-e", "WC" settings.
''' </summary>
Public Module lx
    Public Function wc_url_gt() As String
        Return GetSetting("KM-e", "WC", "url")
    End Function
End Module
