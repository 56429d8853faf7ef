''' <summary>
''' The column and caption names the marketplace stock sync of DateRangeFilterForm3 reads its rows by. The
''' module is not in the source: each name stands for itself, as missing resource text does.
''' </summary>
Module Fields
    Public Const AccessKeySolbetorSmile As String = "AccessKeySolbetorSmile"
    Public Const Code As String = "Code"
    Public Const IDMarket As String = "IDMarket"
    Public Const iID As String = "iID"
    Public Const iQty As String = "iQty"
    Public Const Produk As String = "Produk"
    Public Const ProdukCache_iQtyCache As String = "ProdukCache_iQtyCache"
    Public Const ProdukCache_iQtyRemote As String = "ProdukCache_iQtyRemote"
    Public Const ProdukCache_uPriceCache As String = "ProdukCache_uPriceCache"
    Public Const SalesOrderDetailCache_iQty As String = "SalesOrderDetailCache_iQty"
    Public Const SalesOrderDetailCache_uPrice As String = "SalesOrderDetailCache_uPrice"
    Public Const sCode As String = "sCode"
    Public Const sCodeUnik As String = "sCodeUnik"
    Public Const sIDMarket As String = "sIDMarket"
    Public Const sIDMarketRemote As String = "sIDMarketRemote"
    Public Const sIDProduk As String = "sIDProduk"
    Public Const sIDProdukVarian As String = "sIDProdukVarian"
    Public Const sName As String = "sName"
    Public Const sNameProduk As String = "sNameProduk"
    Public Const sNameVarian As String = "sNameVarian"
    Public Const sSku As String = "sSku"
    Public Const uPrice As String = "uPrice"
End Module
