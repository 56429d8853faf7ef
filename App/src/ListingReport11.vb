Imports DevExpress.XtraReports.UI

Partial Public NotInheritable Class ListingReport11
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
