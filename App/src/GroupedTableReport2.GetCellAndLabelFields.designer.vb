Partial Public NotInheritable Class GroupedTableReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents TotalsCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GetHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDataCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDataCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDataRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GetDataCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetDataCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetFooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents VersionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetSeparatorLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GetSeparatorLine1 As DevExpress.XtraReports.UI.XRLine
End Class
