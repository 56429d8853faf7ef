''' <summary>
''' Sealed class whose only constructor runs InitializeComponent on creation.
''' </summary>
Public NotInheritable Class LandscapeReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
