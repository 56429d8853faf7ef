' Sealed class whose only shown behavior is calling InitializeComponent when constructed.
Imports DevExpress
Imports DevExpress.XtraReports.UI

Public NotInheritable Class InventoryListingReport
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
