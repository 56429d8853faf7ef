<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class GroupFooterReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then

            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ControlStyle1 As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents FirstGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents SummaryRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SummaryCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LabelPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PanelLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents SecondRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SecondTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ThirdRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ThirdTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdTableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdTableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FourthRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FifthRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthRowCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthRowCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SignatureTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents SignatureRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SignatureCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SignatureCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SignatureCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents BottomPanel As DevExpress.XtraReports.UI.XRPanel
End Class
