Partial Class GroupedDetailReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents groupFooterBand1 As DevExpress.XtraReports.UI.GroupFooterBand
End Class
