''' <summary>
''' Cannot be subclassed, and each new instance is set up by calling InitializeComponent.
''' </summary>
Public NotInheritable Class QrCodeReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
