<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class GroupedSummaryReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _detailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents _detailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents _nestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _detailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _detailTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _detailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _groupHeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeaderLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeaderLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeaderLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeaderLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeaderLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents _pageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _defaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents _parameterOne As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _parameterTwo As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _titleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _headerPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _captionLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _captionLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _captionLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _captionLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _separatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _separatorRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _separatorCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _separatorCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _separatorCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _separatorCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _thirdRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _thirdRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _valueLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _valueLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _table2Row As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _table2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _table2Row2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _table2Row3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table2Row3Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _table3Row As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _table3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _totalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _totalLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _table4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _table4Row As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _table4Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _table4Row2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Row2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Row2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Row2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _leadCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _middleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _table4Row3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _endCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _detailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _detailCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _captionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _dividerLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
