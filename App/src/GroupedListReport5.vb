''' <summary>
''' Declares a sealed class that has no members and cannot be inherited.
''' </summary>
Public NotInheritable Class GroupedListReport5

End Class
