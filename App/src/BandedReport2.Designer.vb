<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class BandedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose method to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents _bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents _reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents _reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents _headerCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _groupTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _secondGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _secondGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _groupTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _groupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _groupLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _reportLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportRule2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _reportLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents _pageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents _pageFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _pageFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _controlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents _detailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportParameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _detailLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _reportParameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents _panel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents _panelTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _panelTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _panelCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _panelCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _panelCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _panelCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _panelCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _footerTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _footerCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _footerCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTopRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderBottomRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderSubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderSideRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellEleven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellTwelve As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellThirteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellFourteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellFifteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRowCellSixteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderFooterNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ItemCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ItemTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ItemRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemRowCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents NestedGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondDetailReport As DevExpress.XtraReports.UI.DetailReportBand
End Class
