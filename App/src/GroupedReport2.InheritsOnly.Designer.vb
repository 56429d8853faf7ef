Partial NotInheritable Class GroupedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
