' Constructing an instance runs InitializeComponent before anything else can use it.
Partial Public NotInheritable Class ListingReport3

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
