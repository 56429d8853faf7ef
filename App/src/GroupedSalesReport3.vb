''' <summary>
''' Declares a class that cannot be inherited and has no members or behavior.
''' </summary>
Public NotInheritable Class GroupedSalesReport3

End Class
