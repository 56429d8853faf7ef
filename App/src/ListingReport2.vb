' Declares ListingReport2, which holds no members of its own here.
Imports DevExpress.XtraReports.UI

Public Class ListingReport2

End Class
