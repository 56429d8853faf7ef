<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class GroupedListReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _detailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents _detailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _detailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _detailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _summaryTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _summaryRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _summaryCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _summaryCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _summaryCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _summaryCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _summaryCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _summaryCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _titleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents _pageFooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _alternatingStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents _leftCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _rightCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportParameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _bodyLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _footerLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportParameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _headerPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _pageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents _headerCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _groupFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupFooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooterLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageHeaderLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _pageHeaderPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _pageHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _secondGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _secondGroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _secondGroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondGroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _secondGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _thirdGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _thirdGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _thirdGroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdGroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdGroupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdGroupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdGroupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _thirdGroupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _thirdGroupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _thirdGroupLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _thirdGroupLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _detailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _detailLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EmailLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportParameter As DevExpress.XtraReports.Parameters.Parameter
End Class
