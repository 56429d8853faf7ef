<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BandedReport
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

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents topMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents bottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents detailBand1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents reportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents reportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents table1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents pageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents detailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detailBand2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents parameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents parameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detailBand3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents cell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents label8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents label9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents label11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents table3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents table4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents pageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents detailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detailBand4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents line4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents label14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents table5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents table6 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row6 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupFooter3 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents label15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailReport4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detailBand5 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader4 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents table7 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row7 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents line22 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents dateEndLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter4 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents detailReport5 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detail6 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader44 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents table8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow17 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents line13 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents label142 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter15 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents table16 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow25 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label41 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents table24 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label49 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label79 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label80 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents tableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailReport42 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detail43 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader48 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents groupFooter85 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents detailReport46 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detail47 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader7 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents label81 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents line50 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents table51 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow60 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell61 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell62 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell63 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell64 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label82 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents line58 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents table59 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow52 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell55 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents table65 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow66 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell67 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell68 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell69 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell70 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell71 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents table72 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents tableRow73 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents tableCell74 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell75 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell76 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell77 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents tableCell78 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label83 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label84 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter45 As DevExpress.XtraReports.UI.GroupFooterBand
End Class
