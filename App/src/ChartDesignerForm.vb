Public NotInheritable Class ChartDesignerForm

    ''' <summary>
    ''' Ribbon items act on ChartControl only after InitializeComponent binds ChartBarController.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
