''' <summary>
''' Defines a class that cannot be inherited, whose parameterless constructor runs
''' InitializeComponent.
''' </summary>
Public NotInheritable Class EmployeeListReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
