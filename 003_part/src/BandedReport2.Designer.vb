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

    Friend WithEvents GetDetailBand1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GetTopMarginBand2 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents GetBottomMarginBand3 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents GetReportHeaderBand4 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents GetReportFooterBand5 As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents GetNestedDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GetNestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GetHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GetHeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GetHeaderRowCellFifteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellSixteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _headerCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetGroupHeaderBand17 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _groupTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _groupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _groupCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetGroupFooterBand27 As DevExpress.XtraReports.UI.GroupFooterBand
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
    Friend WithEvents GetPageFooterBand61 As DevExpress.XtraReports.UI.PageFooterBand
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
    Friend WithEvents GetHeaderTopRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GetHeaderBottomRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderSubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetHeaderSideRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GetHeaderRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellEleven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellTwelve As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellThirteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderRowCellFourteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetHeaderFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetHeaderFooterNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GetItemCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GetItemTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GetItemRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetItemRowCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GetNestedGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GetNestedGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondDetailReport As DevExpress.XtraReports.UI.DetailReportBand
End Class
