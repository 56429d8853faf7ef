<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class ListingReport8
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TableCell01 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell02 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell03 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableRow01 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell04 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell51 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell06 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label01 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents Label08 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label06 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label09 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TableRow04 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableRow02 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell09 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableRow03 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell05 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell08 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrintDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelExtra2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label04 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label07 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Label02 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FooterLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell07 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterLabelLeft As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelRight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label05 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelCenter As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelExtra1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents CalculatedField1 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedField2 As DevExpress.XtraReports.UI.CalculatedField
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
