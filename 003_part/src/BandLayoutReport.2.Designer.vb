Partial Public Class BandLayoutReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents _detailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GetDetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterTopLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GetGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GetFooterBottomLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GetFooterTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetFooterValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetSummaryLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GetFooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetExtraLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetExtraLabel2 As DevExpress.XtraReports.UI.XRLabel
End Class
