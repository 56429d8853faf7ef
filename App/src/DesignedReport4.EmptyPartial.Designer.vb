Partial Class DesignedReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
