Partial Public NotInheritable Class GroupFooterReport
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
