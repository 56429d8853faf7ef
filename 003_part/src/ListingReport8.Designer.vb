<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class ListingReport8
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DividerLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrTableCell90 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowOneCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowOneCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowOne As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellEleven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowTwoCellTwelve As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowTwoCellThirteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FooterLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterLabelSeven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRowCellEleven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupTotalCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellEleven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellTwelve As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellThirteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCellFourteen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelSeven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailSectionLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailSectionLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailSectionLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailSectionLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailSectionLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailSectionLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageFooterLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FooterRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondDetailSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents SecondDetailCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondDetailLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondDetailLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondDetailLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelSeven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelEight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents FirstCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SecondCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
