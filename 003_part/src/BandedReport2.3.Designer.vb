Partial Public NotInheritable Class BandedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents GetHeaderTitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderValueCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetHeaderNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetDetailBand7 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GetGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GetSecondaryDetailReport As DevExpress.XtraReports.UI.DetailReportBand
End Class
