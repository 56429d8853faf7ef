Imports DevExpress.XtraReports.UI

Partial Public NotInheritable Class ListingReport8
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
