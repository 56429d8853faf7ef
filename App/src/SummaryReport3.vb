' Creating a SummaryReport3 runs InitializeComponent before the instance is used.
Imports DevExpress.XtraReports.UI

Partial Public NotInheritable Class SummaryReport3

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
