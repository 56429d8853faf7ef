' Declares a class that has no members and cannot be inherited.
Imports DevExpress.XtraReports.UI

Public NotInheritable Class GroupedListReport

End Class
