''' <summary>
''' Column names of the local product category table (kategori_produk). Their text is not in the
''' source, so each holds its own name.
''' </summary>
Public NotInheritable Class KeyProduct
    Public Const col2 As String = "col2"
End Class
