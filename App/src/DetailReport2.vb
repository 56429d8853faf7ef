Imports DevExpress.XtraReports.UI

Public NotInheritable Class DetailReport2


    ''' <summary>
    ''' Each new instance calls InitializeComponent once, before the object is returned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
