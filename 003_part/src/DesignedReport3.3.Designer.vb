Partial Public Class DesignedReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents _nestedCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _nestedLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _table As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _tableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _tableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _tableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _rowLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _label4 As DevExpress.XtraReports.UI.XRLabel
End Class
