Partial Class DesignedReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

End Class
