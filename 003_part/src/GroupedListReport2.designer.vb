<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class GroupedListReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents _detailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _detailRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _detailRow1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _detailRow2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _detailRow3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _detailRow3Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _topMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _bottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _reportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _reportHeaderLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportHeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _reportHeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportHeaderLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportHeaderLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportHeaderLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportHeaderLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents _reportFooterLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _reportFooterLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _reportFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportFooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportFooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents _pageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _groupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupHeader1Label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader1Label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _groupFooter1Label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooter1Label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooter1Table As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _groupFooter1Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupFooter1Row1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupFooter1Row2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupFooter1Row3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Row3Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter1Line As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _headerTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _headerTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _headerTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeader3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupHeader3Label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader3Table As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _groupHeader3TableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupHeader3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeader3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeader3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupHeader3Label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupHeader2Label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader2Label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader2Label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader2Label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader2Label5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupHeader2Line As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _groupFooter2Label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooter2Line As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupFooter2Label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupFooter2Table1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _groupFooter2Table1Row As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupFooter2Table1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _groupFooter2Table2Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupFooter2Table2Row1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2Row1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2Row1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2Row1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupFooter2Table2Row2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2Row2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2Row2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooter2Table2Row2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _fourthRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _fourthRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _fourthRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _fourthRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _fourthRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _controlStyle1 As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents _firstParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _reportParameter2 As DevExpress.XtraReports.Parameters.Parameter
End Class
