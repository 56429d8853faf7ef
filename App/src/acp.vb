''' <summary>
''' The sellers query whose start AssignmentForm's lookups read as acp.WooCommWs. Its module is not
''' in the source; the text holds its own name.
''' </summary>
Public Module acp
    Public Const WooCommWs As String = "WooCommWs"
End Module
