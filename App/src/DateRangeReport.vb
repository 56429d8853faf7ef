' Sealed class whose constructor does nothing but call InitializeComponent.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class DateRangeReport
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
