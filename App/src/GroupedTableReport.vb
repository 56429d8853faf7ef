''' <summary>
''' A sealed DevExpress report whose constructor runs base report setup, then calls
''' InitializeComponent.
''' </summary>
Public NotInheritable Class GroupedTableReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

End Class
