' Declares a sealed DevExpress report type that adds nothing to XtraReport's behavior.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class ListingReport
    Inherits XtraReport

End Class
