''' <summary>
''' A class that cannot be inherited, whose constructor only calls InitializeComponent.
''' </summary>
Public NotInheritable Class SummaryReport2

    Public Sub New()

        InitializeComponent()

    End Sub

End Class
