''' <summary>
''' Declares an empty class that cannot be inherited, with no members or behavior.
''' </summary>
Public NotInheritable Class GroupedListReport6

End Class
