Partial Public NotInheritable Class BandedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents HeaderTitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderValueCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents SecondaryDetailReport As DevExpress.XtraReports.UI.DetailReportBand
End Class
