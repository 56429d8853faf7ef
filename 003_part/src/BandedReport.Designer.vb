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
    Friend WithEvents parameter22 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents detailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detailBand32 As DevExpress.XtraReports.UI.DetailBand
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
    Friend WithEvents detailBand42 As DevExpress.XtraReports.UI.DetailBand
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
    Friend WithEvents line5 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _xrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter4 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents detailReport5 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detailBand6 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader5 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents table8 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row8 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents line6 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents label18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter5 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents table9 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row9 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents table10 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row10 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents label24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _detailReportBand6 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents _detailBand7 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader6 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _groupFooterBand6 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents _detailReportBand7 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents detailBand8 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents groupHeader7 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents _xrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrLine7 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents _xrTable11 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _xrTableRow11 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _xrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrLine8 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents table12 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents row12 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _xrTableCell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents cell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTable13 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _xrTableRow13 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents _xrTableCell51 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell55 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTable14 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents _xrTableRow14 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents cell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell57 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell58 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell59 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrTableCell60 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents _xrLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents _xrLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents label35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupFooter7 As DevExpress.XtraReports.UI.GroupFooterBand
End Class
