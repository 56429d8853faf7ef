''' <summary>
''' Sealed, mutable holder for three string properties, with no validation or logic.
''' </summary>
Public NotInheritable Class JobRecord
    Public Property JobType As String
    Public Property ResultCode As String
    Public Property InvoiceUID As String
End Class
