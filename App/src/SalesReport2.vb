' Declares a sealed class with no members, which cannot be inherited.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class SalesReport2

End Class
