Partial Public Class BandLayoutReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents _detailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _detailCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerTopLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _footerBottomLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _footerTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _footerValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _nestedLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _footerCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _extraLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _extraLabel2 As DevExpress.XtraReports.UI.XRLabel
End Class
