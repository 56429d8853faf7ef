' A sealed DevExpress XtraReport whose constructor runs InitializeComponent to set up the report.
Public NotInheritable Partial Class GroupedItemsReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
