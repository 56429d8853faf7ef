Imports System.ComponentModel
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class GroupedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _detailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents _mainTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _mainTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _mainCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _mainCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _mainCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _mainCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _mainCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _mainCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _secondTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _secondCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents _pageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _controlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents _titleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _subtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _parameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _noteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _dateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _parameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _panel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _pageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents _headerCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeaderBand1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterBand1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _groupFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _detailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _groupNote As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeaderBand2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupHeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooterBand2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _groupHeaderBand3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupFooterBand3 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _groupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _amountLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _amountLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _amountLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _amountLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _valueLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _valueLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _valueLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _valueLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _valueLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _valueLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _valueLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _totalLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _totalLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _totalLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _totalLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _totalLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _firstLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _secondLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _line5 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _cellLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _cellLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _cellLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _cellLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _cellLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _cellLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _cellLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _cellLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _parameter3 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _groupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _eleventhLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _summaryLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _summaryLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _fourteenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _bottomRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _fifteenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _footnoteLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _footnoteLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _eighteenthLabel As DevExpress.XtraReports.UI.XRLabel
End Class
