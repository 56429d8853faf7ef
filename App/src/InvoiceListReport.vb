' Sealed class whose constructor runs InitializeComponent once per new instance.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class InvoiceListReport
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
