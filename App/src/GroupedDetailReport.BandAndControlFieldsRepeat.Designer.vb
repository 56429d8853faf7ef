Partial Public NotInheritable Class GroupedDetailReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents calculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents detailBand1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents panel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents detailReportBand1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents groupHeaderBand1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents label31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailReportBand2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents groupHeaderBand2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents label32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailReportBand3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents label33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailBand2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents label35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents line6 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents label38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label42 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents table5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents table6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell48 As DevExpress.XtraReports.UI.XRTableCell
End Class
