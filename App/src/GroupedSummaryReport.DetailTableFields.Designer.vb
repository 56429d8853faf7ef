Partial Public NotInheritable Class GroupedSummaryReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents Table4Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents LeadCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents MiddleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TrailCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents EndCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DividerLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
