''' <summary>
''' Declares a class with no members that no other class can inherit from.
''' </summary>
Public NotInheritable Class NavigationHostForm

End Class
