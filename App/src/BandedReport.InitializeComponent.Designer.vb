Partial Public NotInheritable Class BandedReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the report designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary9 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary10 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary11 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary12 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary13 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary14 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BandedReport))
        Me.topMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.bottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.detailBand1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.line1 = New DevExpress.XtraReports.UI.XRLine()
        Me.label1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.reportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.dateEndLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.pageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.reportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.pageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.table1 = New DevExpress.XtraReports.UI.XRTable()
        Me.row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.detailReport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.detailBand2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.table2 = New DevExpress.XtraReports.UI.XRTable()
        Me.row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.table3 = New DevExpress.XtraReports.UI.XRTable()
        Me.row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.line22 = New DevExpress.XtraReports.UI.XRLine()
        Me.label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.groupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.parameter1 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.parameter2 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.detailReport2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.detailBand3 = New DevExpress.XtraReports.UI.DetailBand()
        Me.groupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.groupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.table4 = New DevExpress.XtraReports.UI.XRTable()
        Me.row4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.line3 = New DevExpress.XtraReports.UI.XRLine()
        Me.label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.detailReport3 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.detailBand4 = New DevExpress.XtraReports.UI.DetailBand()
        Me.table6 = New DevExpress.XtraReports.UI.XRTable()
        Me.row6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.line4 = New DevExpress.XtraReports.UI.XRLine()
        Me.label142 = New DevExpress.XtraReports.UI.XRLabel()
        Me.table5 = New DevExpress.XtraReports.UI.XRTable()
        Me.row5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupFooter3 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.detailReport4 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.detailBand5 = New DevExpress.XtraReports.UI.DetailBand()
        Me.table16 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow17 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader4 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.table7 = New DevExpress.XtraReports.UI.XRTable()
        Me.row7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.cell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.cell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.groupFooter4 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.detailReport5 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.detail6 = New DevExpress.XtraReports.UI.DetailBand()
        Me.table24 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow25 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell39 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader7 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.table8 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell36 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell40 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.line13 = New DevExpress.XtraReports.UI.XRLine()
        Me.label14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.groupFooter15 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label41 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.detailReport42 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.detail43 = New DevExpress.XtraReports.UI.DetailBand()
        Me.table59 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow60 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell61 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell62 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell63 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell64 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader44 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.label49 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line50 = New DevExpress.XtraReports.UI.XRLine()
        Me.table51 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow52 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell53 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell54 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell55 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell56 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupFooter45 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label79 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label80 = New DevExpress.XtraReports.UI.XRLabel()
        Me.detailReport46 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.detail47 = New DevExpress.XtraReports.UI.DetailBand()
        Me.table65 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow66 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell67 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell68 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell69 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell70 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell71 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader48 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.table72 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow73 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell74 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell75 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell76 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell77 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell78 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.label57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line58 = New DevExpress.XtraReports.UI.XRLine()
        Me.groupFooter85 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label81 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label82 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label83 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label84 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'topMarginBand
        '
        Me.topMarginBand.HeightF = 11.0!
        Me.topMarginBand.Name = "TopMarginBand1"
        '
        'bottomMarginBand
        '
        Me.bottomMarginBand.HeightF = 17.0!
        Me.bottomMarginBand.Name = "BottomMarginBand1"
        '
        'detailBand1
        '
        Me.detailBand1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.line1, Me.label1, Me.label2})
        Me.detailBand1.HeightF = 21.7083!
        Me.detailBand1.Name = "Detail"
        '
        'line1
        '
        Me.line1.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.line1.Name = "XrLine2"
        Me.line1.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'label1
        '
        Me.label1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO]")})
        Me.label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.label1.LocationFloat = New DevExpress.Utils.PointFloat(12.08334!, 2.833366!)
        Me.label1.Multiline = True
        Me.label1.Name = "XrLabel1"
        Me.label1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label1.SizeF = New System.Drawing.SizeF(417.2083!, 18.87493!)
        Me.label1.StylePriority.UseFont = False
        Me.label1.Text = "XrLabel1"
        '
        'label2
        '
        Me.label2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Description]")})
        Me.label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.label2.LocationFloat = New DevExpress.Utils.PointFloat(567.5879!, 2.833366!)
        Me.label2.Multiline = True
        Me.label2.Name = "XrLabel4"
        Me.label2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label2.SizeF = New System.Drawing.SizeF(225.412!, 18.87493!)
        Me.label2.StylePriority.UseFont = False
        Me.label2.Text = "XrLabel4"
        '
        'reportHeaderBand
        '
        Me.reportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label5, Me.label6, Me.label7, Me.dateEndLabel, Me.label4, Me.pageInfo1})
        Me.reportHeaderBand.HeightF = 32.20838!
        Me.reportHeaderBand.Name = "ReportHeader"
        '
        'label5
        '
        Me.label5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.label5.LocationFloat = New DevExpress.Utils.PointFloat(290.4568!, 4.250018!)
        Me.label5.Multiline = True
        Me.label5.Name = "XrLabel7"
        Me.label5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label5.SizeF = New System.Drawing.SizeF(36.45831!, 17.95835!)
        Me.label5.StylePriority.UseFont = False
        Me.label5.Text = "XrLabel7"
        '
        'label6
        '
        Me.label6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.label6.LocationFloat = New DevExpress.Utils.PointFloat(180.3333!, 4.250018!)
        Me.label6.Multiline = True
        Me.label6.Name = "XrLabel6"
        Me.label6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label6.SizeF = New System.Drawing.SizeF(36.45833!, 17.95835!)
        Me.label6.StylePriority.UseFont = False
        Me.label6.Text = "Date:"
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.label7.LocationFloat = New DevExpress.Utils.PointFloat(8.458328!, 5.250009!)
        Me.label7.Multiline = True
        Me.label7.Name = "XrLabel8"
        Me.label7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label7.SizeF = New System.Drawing.SizeF(153.625!, 19.33336!)
        Me.label7.StylePriority.UseFont = False
        Me.label7.Text = "Trans# Date Range:"
        '
        'dateEndLabel
        '
        Me.dateEndLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DateEnd]")})
        Me.dateEndLabel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.dateEndLabel.LocationFloat = New DevExpress.Utils.PointFloat(326.9151!, 2.87501!)
        Me.dateEndLabel.Multiline = True
        Me.dateEndLabel.Name = "XrLabel3"
        Me.dateEndLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dateEndLabel.SizeF = New System.Drawing.SizeF(68.12503!, 19.33336!)
        Me.dateEndLabel.StylePriority.UseFont = False
        Me.dateEndLabel.Text = "XrLabel3"
        Me.dateEndLabel.TextFormatString = "{0:MM/dd/yy}"
        '
        'label4
        '
        Me.label4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DateStart]")})
        Me.label4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.label4.LocationFloat = New DevExpress.Utils.PointFloat(216.7917!, 4.250018!)
        Me.label4.Multiline = True
        Me.label4.Name = "XrLabel11"
        Me.label4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label4.SizeF = New System.Drawing.SizeF(69.79166!, 20.33335!)
        Me.label4.StylePriority.UseFont = False
        Me.label4.Text = "XrLabel11"
        Me.label4.TextFormatString = "{0:MM/dd/yy}"
        '
        'pageInfo1
        '
        Me.pageInfo1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.pageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(547.1123!, 6.750027!)
        Me.pageInfo1.Name = "XrPageInfo3"
        Me.pageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.pageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.NumberOfTotal
        Me.pageInfo1.SizeF = New System.Drawing.SizeF(245.8877!, 17.83335!)
        Me.pageInfo1.StylePriority.UseFont = False
        Me.pageInfo1.StylePriority.UseTextAlignment = False
        Me.pageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.pageInfo1.TextFormatString = "Page: {0} / {2}"
        '
        'reportFooterBand
        '
        Me.reportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pageInfo2})
        Me.reportFooterBand.HeightF = 28.41651!
        Me.reportFooterBand.Name = "ReportFooter"
        '
        'pageInfo2
        '
        Me.pageInfo2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.pageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(674.2504!, 6.083298!)
        Me.pageInfo2.Name = "XrPageInfo1"
        Me.pageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.pageInfo2.SizeF = New System.Drawing.SizeF(118.7495!, 15.70833!)
        Me.pageInfo2.StylePriority.UseFont = False
        Me.pageInfo2.StylePriority.UseTextAlignment = False
        Me.pageInfo2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.pageInfo2.TextFormatString = "Page {0} of {2}"
        '
        'table1
        '
        Me.table1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.table1.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.table1.Name = "XrTable2"
        Me.table1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.row1})
        Me.table1.SizeF = New System.Drawing.SizeF(803.0!, 17.70833!)
        Me.table1.StylePriority.UseBorders = False
        Me.table1.StylePriority.UseFont = False
        '
        'row1
        '
        Me.row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cell6, Me.cell1, Me.cell2, Me.cell3})
        Me.row1.Name = "XrTableRow2"
        Me.row1.Weight = 11.5R
        '
        'cell6
        '
        Me.cell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO2]")})
        Me.cell6.Multiline = True
        Me.cell6.Name = "XrTableCell2"
        Me.cell6.StylePriority.UseTextAlignment = False
        Me.cell6.Text = "XrTableCell2"
        Me.cell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cell6.TextFormatString = "{0:c}"
        Me.cell6.Weight = 0.11161055991620136R
        '
        'cell1
        '
        Me.cell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.NO]")})
        Me.cell1.Multiline = True
        Me.cell1.Name = "xrVoucherNumber"
        Me.cell1.Text = "xrVoucherNumber"
        Me.cell1.Weight = 0.7474415952110007R
        '
        'cell2
        '
        Me.cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ReportCheckingNumber]")})
        Me.cell2.Multiline = True
        Me.cell2.Name = "XrTableCell10"
        Me.cell2.Text = "XrTableCell10"
        Me.cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell2.TextFormatString = "{0:#}"
        Me.cell2.Weight = 0.11343236684797238R
        '
        'cell3
        '
        Me.cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[FinalValue]")})
        Me.cell3.Multiline = True
        Me.cell3.Name = "XrTableCell11"
        Me.cell3.Text = "XrTableCell11"
        Me.cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell3.TextFormatString = "{0:#}"
        Me.cell3.Weight = 0.15906465723674376R
        '
        'detailReport1
        '
        Me.detailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detailBand2, Me.groupHeader1, Me.groupFooter1})
        Me.detailReport1.DataMember = "Transaction_Detail"
        Me.detailReport1.Level = 3
        Me.detailReport1.Name = "DetailReport1"
        '
        'detailBand2
        '
        Me.detailBand2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table2})
        Me.detailBand2.HeightF = 18.83335!
        Me.detailBand2.Name = "DetailBand1"
        '
        'table2
        '
        Me.table2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.table2.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0.08335114!)
        Me.table2.Name = "XrTable4"
        Me.table2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.row2})
        Me.table2.SizeF = New System.Drawing.SizeF(465.5!, 18.75!)
        Me.table2.StylePriority.UseBorders = False
        Me.table2.StylePriority.UseFont = False
        '
        'row2
        '
        Me.row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cell7, Me.cell4, Me.cell5})
        Me.row2.Name = "XrTableRow4"
        Me.row2.Weight = 11.5R
        '
        'cell7
        '
        Me.cell7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO2]")})
        Me.cell7.Multiline = True
        Me.cell7.Name = "XrTableCell5"
        Me.cell7.StylePriority.UseTextAlignment = False
        Me.cell7.Text = "XrTableCell5"
        Me.cell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cell7.TextFormatString = "{0:c}"
        Me.cell7.Weight = 0.11424937929466587R
        '
        'cell4
        '
        Me.cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[AccountCode]")})
        Me.cell4.Multiline = True
        Me.cell4.Name = "XrTableCell3"
        Me.cell4.StylePriority.UseTextAlignment = False
        Me.cell4.Text = "XrTableCell3"
        Me.cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cell4.Weight = 0.37667085456793065R
        '
        'cell5
        '
        Me.cell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Comments]")})
        Me.cell5.Multiline = True
        Me.cell5.Name = "XrTableCell7"
        Me.cell5.StylePriority.UseTextAlignment = False
        Me.cell5.Text = "XrTableCell7"
        Me.cell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell5.TextFormatString = "{0:#}"
        Me.cell5.Weight = 0.18054906898587297R
        '
        'groupHeader1
        '
        Me.groupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table3, Me.line22, Me.label8})
        Me.groupHeader1.HeightF = 43.41673!
        Me.groupHeader1.Name = "GroupHeader1"
        '
        'table3
        '
        Me.table3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.table3.LocationFloat = New DevExpress.Utils.PointFloat(0!, 24.66672!)
        Me.table3.Name = "XrTable3"
        Me.table3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.row3})
        Me.table3.SizeF = New System.Drawing.SizeF(465.5!, 18.75!)
        Me.table3.StylePriority.UseBorders = False
        Me.table3.StylePriority.UseFont = False
        '
        'row3
        '
        Me.row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cell8, Me.cell9, Me.cell10})
        Me.row3.Name = "XrTableRow3"
        Me.row3.Weight = 11.5R
        '
        'cell8
        '
        Me.cell8.Multiline = True
        Me.cell8.Name = "XrTableCell9"
        Me.cell8.StylePriority.UseTextAlignment = False
        Me.cell8.Text = "Interbank Dup"
        Me.cell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cell8.Weight = 0.11424937929466587R
        '
        'cell9
        '
        Me.cell9.Multiline = True
        Me.cell9.Name = "XrTableCell12"
        Me.cell9.StylePriority.UseTextAlignment = False
        Me.cell9.Text = "XrTableCell12"
        Me.cell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cell9.Weight = 0.37667085456793065R
        '
        'cell10
        '
        Me.cell10.Multiline = True
        Me.cell10.Name = "XrTableCell14"
        Me.cell10.StylePriority.UseTextAlignment = False
        Me.cell10.Text = "I/D"
        Me.cell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell10.Weight = 0.18054906898587297R
        '
        'line22
        '
        Me.line22.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.line22.Name = "XrLine1"
        Me.line22.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'label8
        '
        Me.label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.label8.LocationFloat = New DevExpress.Utils.PointFloat(106.0818!, 2.083333!)
        Me.label8.Multiline = True
        Me.label8.Name = "xrTransactionCode"
        Me.label8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label8.SizeF = New System.Drawing.SizeF(143.75!, 20.50006!)
        Me.label8.StylePriority.UseFont = False
        Me.label8.Text = "xrTransactionCode"
        '
        'groupFooter1
        '
        Me.groupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label9, Me.label10})
        Me.groupFooter1.HeightF = 23.45823!
        Me.groupFooter1.Name = "GroupFooter1"
        '
        'label9
        '
        Me.label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label9.LocationFloat = New DevExpress.Utils.PointFloat(249.1643!, 1.041635!)
        Me.label9.Name = "XrLabel13"
        Me.label9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label9.SizeF = New System.Drawing.SizeF(77.75084!, 18.75!)
        Me.label9.StylePriority.UseFont = False
        Me.label9.Text = "Total: "
        '
        'label10
        '
        Me.label10.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DebitValue]")})
        Me.label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label10.LocationFloat = New DevExpress.Utils.PointFloat(340.3333!, 1.041603!)
        Me.label10.Name = "XrLabel14"
        Me.label10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label10.SizeF = New System.Drawing.SizeF(125.1667!, 18.75!)
        Me.label10.StylePriority.UseBorders = False
        Me.label10.StylePriority.UseFont = False
        Me.label10.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label10.Summary = XrSummary1
        Me.label10.Text = "XrLabel6"
        Me.label10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label10.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'parameter1
        '
        Me.parameter1.AllowNull = True
        Me.parameter1.Description = "Parameter1"
        Me.parameter1.Name = "Parameter1"
        Me.parameter1.Type = GetType(Date)
        Me.parameter1.ValueInfo = "0001-01-01 00:00:00"
        Me.parameter1.Visible = False
        '
        'parameter2
        '
        Me.parameter2.AllowNull = True
        Me.parameter2.Description = "Parameter2"
        Me.parameter2.Name = "Parameter2"
        Me.parameter2.Type = GetType(Date)
        Me.parameter2.ValueInfo = "0001-01-01 00:00:00"
        Me.parameter2.Visible = False
        '
        'detailReport2
        '
        Me.detailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detailBand3, Me.groupFooter2, Me.groupHeader2})
        Me.detailReport2.DataMember = "Transaction_Detail"
        Me.detailReport2.Level = 5
        Me.detailReport2.Name = "DetailReport2"
        '
        'detailBand3
        '
        Me.detailBand3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table1})
        Me.detailBand3.HeightF = 17.70833!
        Me.detailBand3.Name = "DetailBand2"
        '
        'groupFooter2
        '
        Me.groupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label11, Me.label12})
        Me.groupFooter2.HeightF = 21.41666!
        Me.groupFooter2.Name = "GroupFooter2"
        '
        'label11
        '
        Me.label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label11.LocationFloat = New DevExpress.Utils.PointFloat(519.3725!, 0!)
        Me.label11.Name = "XrLabel16"
        Me.label11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label11.SizeF = New System.Drawing.SizeF(77.75084!, 18.75!)
        Me.label11.StylePriority.UseFont = False
        Me.label11.Text = "Total: "
        '
        'label12
        '
        Me.label12.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[BeginningValue]")})
        Me.label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label12.LocationFloat = New DevExpress.Utils.PointFloat(690.1203!, 0.0001271566!)
        Me.label12.Name = "xrAmount"
        Me.label12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label12.SizeF = New System.Drawing.SizeF(112.8797!, 18.75!)
        Me.label12.StylePriority.UseBorders = False
        Me.label12.StylePriority.UseFont = False
        Me.label12.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label12.Summary = XrSummary2
        Me.label12.Text = "XrLabel6"
        Me.label12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label12.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'groupHeader2
        '
        Me.groupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table4, Me.line3, Me.label13})
        Me.groupHeader2.HeightF = 42.12513!
        Me.groupHeader2.Name = "GroupHeader2"
        '
        'table4
        '
        Me.table4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.table4.LocationFloat = New DevExpress.Utils.PointFloat(0!, 23.37513!)
        Me.table4.Name = "XrTable10"
        Me.table4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.row4})
        Me.table4.SizeF = New System.Drawing.SizeF(802.0833!, 18.75!)
        Me.table4.StylePriority.UseBorders = False
        Me.table4.StylePriority.UseFont = False
        '
        'row4
        '
        Me.row4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cell11, Me.cell12, Me.cell13, Me.cell14})
        Me.row4.Name = "XrTableRow10"
        Me.row4.Weight = 11.5R
        '
        'cell11
        '
        Me.cell11.Multiline = True
        Me.cell11.Name = "XrTableCell16"
        Me.cell11.StylePriority.UseTextAlignment = False
        Me.cell11.Text = "Interbank Dup"
        Me.cell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cell11.Weight = 0.08413502755501306R
        '
        'cell12
        '
        Me.cell12.Multiline = True
        Me.cell12.Name = "XrTableCell17"
        Me.cell12.StylePriority.UseTextAlignment = False
        Me.cell12.Text = "XrTableCell12"
        Me.cell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cell12.Weight = 0.5634415355849156R
        '
        'cell13
        '
        Me.cell13.Multiline = True
        Me.cell13.Name = "XrTableCell19"
        Me.cell13.StylePriority.UseTextAlignment = False
        Me.cell13.Text = "I/D"
        Me.cell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell13.Weight = 0.08550836116649393R
        '
        'cell14
        '
        Me.cell14.Multiline = True
        Me.cell14.Name = "XrTableCell20"
        Me.cell14.StylePriority.UseTextAlignment = False
        Me.cell14.Text = "Check Number"
        Me.cell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell14.Weight = 0.1189334475279198R
        '
        'line3
        '
        Me.line3.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.line3.Name = "XrLine5"
        Me.line3.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'label13
        '
        Me.label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.label13.LocationFloat = New DevExpress.Utils.PointFloat(106.0818!, 2.083333!)
        Me.label13.Multiline = True
        Me.label13.Name = "XrLabel27"
        Me.label13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label13.SizeF = New System.Drawing.SizeF(143.75!, 20.50006!)
        Me.label13.StylePriority.UseFont = False
        Me.label13.Text = "BANK CHECKS"
        '
        'detailReport3
        '
        Me.detailReport3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detailBand4, Me.groupHeader3, Me.groupFooter3})
        Me.detailReport3.DataMember = "Journal_Detail"
        Me.detailReport3.Level = 6
        Me.detailReport3.Name = "DetailReport4"
        '
        'detailBand4
        '
        Me.detailBand4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table6})
        Me.detailBand4.HeightF = 17.70833!
        Me.detailBand4.Name = "DetailBand4"
        '
        'table6
        '
        Me.table6.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.table6.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.table6.Name = "XrTable9"
        Me.table6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table6.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.row6})
        Me.table6.SizeF = New System.Drawing.SizeF(803.0!, 17.70833!)
        Me.table6.StylePriority.UseBorders = False
        Me.table6.StylePriority.UseFont = False
        '
        'row6
        '
        Me.row6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cell19, Me.cell20, Me.cell21, Me.cell22})
        Me.row6.Name = "XrTableRow9"
        Me.row6.Weight = 11.5R
        '
        'cell19
        '
        Me.cell19.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO2]")})
        Me.cell19.Multiline = True
        Me.cell19.Name = "XrTableCell68"
        Me.cell19.StylePriority.UseTextAlignment = False
        Me.cell19.Text = "XrTableCell2"
        Me.cell19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cell19.TextFormatString = "{0:c}"
        Me.cell19.Weight = 0.11161055991620136R
        '
        'cell20
        '
        Me.cell20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CheckNumber]")})
        Me.cell20.Multiline = True
        Me.cell20.Name = "XrTableCell69"
        Me.cell20.Text = "xrVoucherNumber"
        Me.cell20.Weight = 0.7474415952110007R
        '
        'cell21
        '
        Me.cell21.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ReportCheckingNumber]")})
        Me.cell21.Multiline = True
        Me.cell21.Name = "XrTableCell70"
        Me.cell21.Text = "XrTableCell10"
        Me.cell21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell21.TextFormatString = "{0:#}"
        Me.cell21.Weight = 0.11343236684797238R
        '
        'cell22
        '
        Me.cell22.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[FinalValue]")})
        Me.cell22.Multiline = True
        Me.cell22.Name = "XrTableCell71"
        Me.cell22.Text = "XrTableCell11"
        Me.cell22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell22.TextFormatString = "{0:#}"
        Me.cell22.Weight = 0.15906465723674376R
        '
        'groupHeader3
        '
        Me.groupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.line4, Me.label142, Me.table5})
        Me.groupHeader3.HeightF = 42.12519!
        Me.groupHeader3.Name = "GroupHeader12"
        '
        'line4
        '
        Me.line4.LocationFloat = New DevExpress.Utils.PointFloat(0.9167035!, 0!)
        Me.line4.Name = "XrLine9"
        Me.line4.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'label142
        '
        Me.label142.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.label142.LocationFloat = New DevExpress.Utils.PointFloat(106.0818!, 2.083333!)
        Me.label142.Multiline = True
        Me.label142.Name = "XrLabel21"
        Me.label142.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label142.SizeF = New System.Drawing.SizeF(220.8333!, 20.50006!)
        Me.label142.StylePriority.UseFont = False
        Me.label142.Text = "INCOMING CHECKS"
        '
        'table5
        '
        Me.table5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.table5.LocationFloat = New DevExpress.Utils.PointFloat(1.589457E-05!, 23.37519!)
        Me.table5.Name = "XrTable15"
        Me.table5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.row5})
        Me.table5.SizeF = New System.Drawing.SizeF(802.0833!, 18.75!)
        Me.table5.StylePriority.UseBorders = False
        Me.table5.StylePriority.UseFont = False
        '
        'row5
        '
        Me.row5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cell15, Me.cell16, Me.cell17, Me.cell18})
        Me.row5.Name = "XrTableRow15"
        Me.row5.Weight = 11.5R
        '
        'cell15
        '
        Me.cell15.Multiline = True
        Me.cell15.Name = "XrTableCell99"
        Me.cell15.StylePriority.UseTextAlignment = False
        Me.cell15.Text = "Interbank Dup"
        Me.cell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cell15.Weight = 0.08413502755501306R
        '
        'cell16
        '
        Me.cell16.Multiline = True
        Me.cell16.Name = "XrTableCell101"
        Me.cell16.StylePriority.UseTextAlignment = False
        Me.cell16.Text = "XrTableCell12"
        Me.cell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cell16.Weight = 0.5634415355849156R
        '
        'cell17
        '
        Me.cell17.Multiline = True
        Me.cell17.Name = "XrTableCell104"
        Me.cell17.StylePriority.UseTextAlignment = False
        Me.cell17.Text = "I/D"
        Me.cell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell17.Weight = 0.08550836116649393R
        '
        'cell18
        '
        Me.cell18.Multiline = True
        Me.cell18.Name = "XrTableCell106"
        Me.cell18.StylePriority.UseTextAlignment = False
        Me.cell18.Text = "Check Number"
        Me.cell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell18.Weight = 0.1189334475279198R
        '
        'groupFooter3
        '
        Me.groupFooter3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label15, Me.label16})
        Me.groupFooter3.HeightF = 24.70868!
        Me.groupFooter3.Name = "GroupFooter12"
        '
        'label15
        '
        Me.label15.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label15.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[BeginningValue]")})
        Me.label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label15.LocationFloat = New DevExpress.Utils.PointFloat(690.1202!, 0.0001271566!)
        Me.label15.Name = "XrLabel24"
        Me.label15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label15.SizeF = New System.Drawing.SizeF(112.8797!, 18.75!)
        Me.label15.StylePriority.UseBorders = False
        Me.label15.StylePriority.UseFont = False
        Me.label15.StylePriority.UseTextAlignment = False
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label15.Summary = XrSummary3
        Me.label15.Text = "XrLabel6"
        Me.label15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label15.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label16
        '
        Me.label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label16.LocationFloat = New DevExpress.Utils.PointFloat(519.3725!, 0!)
        Me.label16.Name = "XrLabel23"
        Me.label16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label16.SizeF = New System.Drawing.SizeF(77.75084!, 18.75!)
        Me.label16.StylePriority.UseFont = False
        Me.label16.Text = "Total: "
        '
        'detailReport4
        '
        Me.detailReport4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detailBand5, Me.groupHeader4, Me.groupFooter4})
        Me.detailReport4.DataMember = "Transaction_Detail"
        Me.detailReport4.Level = 2
        Me.detailReport4.Name = "DetailReport"
        '
        'detailBand5
        '
        Me.detailBand5.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table16})
        Me.detailBand5.HeightF = 17.70833!
        Me.detailBand5.Name = "Detail1"
        '
        'table16
        '
        Me.table16.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.table16.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.table16.Name = "XrTable5"
        Me.table16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table16.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow17})
        Me.table16.SizeF = New System.Drawing.SizeF(803.0!, 17.70833!)
        Me.table16.StylePriority.UseBorders = False
        Me.table16.StylePriority.UseFont = False
        '
        'tableRow17
        '
        Me.tableRow17.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell18, Me.tableCell19, Me.tableCell20, Me.tableCell21})
        Me.tableRow17.Name = "XrTableRow5"
        Me.tableRow17.Weight = 11.5R
        '
        'tableCell18
        '
        Me.tableCell18.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO2]")})
        Me.tableCell18.Multiline = True
        Me.tableCell18.Name = "XrTableCell27"
        Me.tableCell18.StylePriority.UseTextAlignment = False
        Me.tableCell18.Text = "XrTableCell2"
        Me.tableCell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell18.TextFormatString = "{0:c}"
        Me.tableCell18.Weight = 0.11161055991620136R
        '
        'tableCell19
        '
        Me.tableCell19.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[FromBankName]")})
        Me.tableCell19.Multiline = True
        Me.tableCell19.Name = "XrTableCell28"
        Me.tableCell19.Text = "xrVoucherNumber"
        Me.tableCell19.Weight = 0.7285352698007698R
        '
        'tableCell20
        '
        Me.tableCell20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Remark2]")})
        Me.tableCell20.Multiline = True
        Me.tableCell20.Name = "XrTableCell15"
        Me.tableCell20.Text = "XrTableCell10"
        Me.tableCell20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell20.TextFormatString = "{0:#}"
        Me.tableCell20.Weight = 0.14848519868042367R
        '
        'tableCell21
        '
        Me.tableCell21.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Comments]")})
        Me.tableCell21.Multiline = True
        Me.tableCell21.Name = "XrTableCell6"
        Me.tableCell21.Text = "XrTableCell11"
        Me.tableCell21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell21.TextFormatString = "{0:#}"
        Me.tableCell21.Weight = 0.14291815081452344R
        '
        'groupHeader4
        '
        Me.groupHeader4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table7, Me.line2, Me.label3})
        Me.groupHeader4.HeightF = 42.12513!
        Me.groupHeader4.Name = "GroupHeader4"
        '
        'table7
        '
        Me.table7.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.table7.LocationFloat = New DevExpress.Utils.PointFloat(0!, 23.37513!)
        Me.table7.Name = "XrTable7"
        Me.table7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table7.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.row7})
        Me.table7.SizeF = New System.Drawing.SizeF(802.0833!, 18.75!)
        Me.table7.StylePriority.UseBorders = False
        Me.table7.StylePriority.UseFont = False
        '
        'row7
        '
        Me.row7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.cell23, Me.cell24, Me.cell25, Me.cell26})
        Me.row7.Name = "XrTableRow7"
        Me.row7.Weight = 11.5R
        '
        'cell23
        '
        Me.cell23.Multiline = True
        Me.cell23.Name = "XrTableCell44"
        Me.cell23.StylePriority.UseTextAlignment = False
        Me.cell23.Text = "Interbank Dup"
        Me.cell23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.cell23.Weight = 0.08413502755501306R
        '
        'cell24
        '
        Me.cell24.Multiline = True
        Me.cell24.Name = "XrTableCell46"
        Me.cell24.StylePriority.UseTextAlignment = False
        Me.cell24.Text = "CHECK #"
        Me.cell24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.cell24.Weight = 0.5501631971858798R
        '
        'cell25
        '
        Me.cell25.Multiline = True
        Me.cell25.Name = "XrTableCell47"
        Me.cell25.StylePriority.UseTextAlignment = False
        Me.cell25.Text = "BANK # AND LOCATION"
        Me.cell25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell25.Weight = 0.11193206137226466R
        '
        'cell26
        '
        Me.cell26.Multiline = True
        Me.cell26.Name = "XrTableCell45"
        Me.cell26.StylePriority.UseTextAlignment = False
        Me.cell26.Text = "I/C"
        Me.cell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.cell26.Weight = 0.10578808572118492R
        '
        'line2
        '
        Me.line2.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.line2.Name = "XrLine4"
        Me.line2.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'label3
        '
        Me.label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.label3.LocationFloat = New DevExpress.Utils.PointFloat(106.0818!, 2.083333!)
        Me.label3.Multiline = True
        Me.label3.Name = "XrLabel40"
        Me.label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label3.SizeF = New System.Drawing.SizeF(143.75!, 20.50006!)
        Me.label3.StylePriority.UseFont = False
        Me.label3.Text = "BEGINNING BALANACE FOR THE DAY"
        '
        'groupFooter4
        '
        Me.groupFooter4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label31, Me.label22, Me.label23})
        Me.groupFooter4.HeightF = 25.62345!
        Me.groupFooter4.Name = "GroupFooter5"
        '
        'label31
        '
        Me.label31.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label31.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CreditHashValue]")})
        Me.label31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label31.LocationFloat = New DevExpress.Utils.PointFloat(597.1233!, 0.2075831!)
        Me.label31.Name = "XrLabel28"
        Me.label31.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label31.SizeF = New System.Drawing.SizeF(105.3719!, 18.75!)
        Me.label31.StylePriority.UseBorders = False
        Me.label31.StylePriority.UseFont = False
        Me.label31.StylePriority.UseTextAlignment = False
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label31.Summary = XrSummary4
        Me.label31.Text = "XrLabel6"
        Me.label31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label31.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label22
        '
        Me.label22.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label22.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DebitValue]")})
        Me.label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label22.LocationFloat = New DevExpress.Utils.PointFloat(702.4953!, 0.0001271566!)
        Me.label22.Name = "XrLabel30"
        Me.label22.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label22.SizeF = New System.Drawing.SizeF(100.5046!, 18.75!)
        Me.label22.StylePriority.UseBorders = False
        Me.label22.StylePriority.UseFont = False
        Me.label22.StylePriority.UseTextAlignment = False
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label22.Summary = XrSummary5
        Me.label22.Text = "XrLabel6"
        Me.label22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label22.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label23
        '
        Me.label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label23.LocationFloat = New DevExpress.Utils.PointFloat(503.0624!, 0!)
        Me.label23.Name = "XrLabel31"
        Me.label23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label23.SizeF = New System.Drawing.SizeF(77.75084!, 18.75!)
        Me.label23.StylePriority.UseFont = False
        Me.label23.Text = "Checks: "
        '
        'detailReport5
        '
        Me.detailReport5.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detail6, Me.groupHeader7, Me.groupFooter15})
        Me.detailReport5.DataMember = "Check_Debit"
        Me.detailReport5.Level = 0
        Me.detailReport5.Name = "DetailReport5"
        '
        'detail6
        '
        Me.detail6.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table24})
        Me.detail6.HeightF = 17.70833!
        Me.detail6.Name = "DetailBand5"
        '
        'table24
        '
        Me.table24.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table24.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.table24.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.table24.Name = "XrTable17"
        Me.table24.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table24.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow25})
        Me.table24.SizeF = New System.Drawing.SizeF(580.8133!, 17.70833!)
        Me.table24.StylePriority.UseBorders = False
        Me.table24.StylePriority.UseFont = False
        '
        'tableRow25
        '
        Me.tableRow25.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell26, Me.tableCell29, Me.tableCell33, Me.tableCell27, Me.tableCell28, Me.tableCell39})
        Me.tableRow25.Name = "XrTableRow17"
        Me.tableRow25.Weight = 11.5R
        '
        'tableCell26
        '
        Me.tableCell26.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO2]")})
        Me.tableCell26.Multiline = True
        Me.tableCell26.Name = "XrTableCell1"
        Me.tableCell26.StylePriority.UseTextAlignment = False
        Me.tableCell26.Text = "XrTableCell2"
        Me.tableCell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell26.TextFormatString = "{0:c}"
        Me.tableCell26.Weight = 0.2577745869003679R
        '
        'tableCell29
        '
        Me.tableCell29.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ReportBankName]")})
        Me.tableCell29.Multiline = True
        Me.tableCell29.Name = "XrTableCell4"
        Me.tableCell29.StylePriority.UseTextAlignment = False
        Me.tableCell29.Text = "XrTableCell4"
        Me.tableCell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell29.TextFormatString = "{0:#}"
        Me.tableCell29.Weight = 0.38769681936264155R
        '
        'tableCell33
        '
        Me.tableCell33.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ReportTRAccountCode]")})
        Me.tableCell33.Multiline = True
        Me.tableCell33.Name = "XrTableCell18"
        Me.tableCell33.StylePriority.UseTextAlignment = False
        Me.tableCell33.Text = "XrTableCell18"
        Me.tableCell33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell33.TextFormatString = "{0:#}"
        Me.tableCell33.Weight = 0.28723204705420236R
        '
        'tableCell27
        '
        Me.tableCell27.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Remark2]")})
        Me.tableCell27.Multiline = True
        Me.tableCell27.Name = "XrTableCell21"
        Me.tableCell27.Text = "XrTableCell10"
        Me.tableCell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell27.TextFormatString = "{0:#}"
        Me.tableCell27.Weight = 0.2883652818514729R
        '
        'tableCell28
        '
        Me.tableCell28.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Comments]")})
        Me.tableCell28.Multiline = True
        Me.tableCell28.Name = "XrTableCell22"
        Me.tableCell28.Text = "XrTableCell11"
        Me.tableCell28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell28.TextFormatString = "{0:#}"
        Me.tableCell28.Weight = 0.3346124212637134R
        '
        'tableCell39
        '
        Me.tableCell39.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ReportTRValue]")})
        Me.tableCell39.Multiline = True
        Me.tableCell39.Name = "XrTableCell23"
        Me.tableCell39.Text = "XrTableCell23"
        Me.tableCell39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell39.TextFormatString = "{0:N2}"
        Me.tableCell39.Weight = 0.3346124212637134R
        '
        'groupHeader7
        '
        Me.groupHeader7.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table8, Me.line13, Me.label14})
        Me.groupHeader7.HeightF = 42.12513!
        Me.groupHeader7.Name = "GroupHeader14"
        '
        'table8
        '
        Me.table8.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.table8.LocationFloat = New DevExpress.Utils.PointFloat(0!, 23.37513!)
        Me.table8.Name = "XrTable8"
        Me.table8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table8.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow9})
        Me.table8.SizeF = New System.Drawing.SizeF(579.8795!, 18.75!)
        Me.table8.StylePriority.UseBorders = False
        Me.table8.StylePriority.UseFont = False
        '
        'tableRow9
        '
        Me.tableRow9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell10, Me.tableCell34, Me.tableCell35, Me.tableCell36, Me.tableCell12, Me.tableCell40})
        Me.tableRow9.Name = "XrTableRow8"
        Me.tableRow9.Weight = 11.5R
        '
        'tableCell10
        '
        Me.tableCell10.Multiline = True
        Me.tableCell10.Name = "XrTableCell48"
        Me.tableCell10.StylePriority.UseTextAlignment = False
        Me.tableCell10.Text = "Interbank Dup"
        Me.tableCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell10.Weight = 0.1942218192963257R
        '
        'tableCell34
        '
        Me.tableCell34.Multiline = True
        Me.tableCell34.Name = "XrTableCell49"
        Me.tableCell34.StylePriority.UseTextAlignment = False
        Me.tableCell34.Text = "BANK NAME"
        Me.tableCell34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.tableCell34.Weight = 0.2921124599908822R
        '
        'tableCell35
        '
        Me.tableCell35.Multiline = True
        Me.tableCell35.Name = "XrTableCell50"
        Me.tableCell35.StylePriority.UseTextAlignment = False
        Me.tableCell35.Text = "AMOUNT(TOTAL DEPOSIT)"
        Me.tableCell35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell35.Weight = 0.21641677954688393R
        '
        'tableCell36
        '
        Me.tableCell36.Multiline = True
        Me.tableCell36.Name = "XrTableCell51"
        Me.tableCell36.StylePriority.UseTextAlignment = False
        Me.tableCell36.Text = "ACCT #"
        Me.tableCell36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell36.Weight = 0.2195605389888682R
        '
        'tableCell12
        '
        Me.tableCell12.Multiline = True
        Me.tableCell12.Name = "XrTableCell52"
        Me.tableCell12.StylePriority.UseTextAlignment = False
        Me.tableCell12.Text = "I/C"
        Me.tableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell12.Weight = 0.24982582187778668R
        '
        'tableCell40
        '
        Me.tableCell40.Multiline = True
        Me.tableCell40.Name = "XrTableCell53"
        Me.tableCell40.StylePriority.UseTextAlignment = False
        Me.tableCell40.Text = "INFORMATION DATE"
        Me.tableCell40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell40.Weight = 0.24982582187778668R
        '
        'line13
        '
        Me.line13.LocationFloat = New DevExpress.Utils.PointFloat(0.9167115!, 0!)
        Me.line13.Name = "XrLine3"
        Me.line13.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'label14
        '
        Me.label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.label14.LocationFloat = New DevExpress.Utils.PointFloat(106.9985!, 2.083333!)
        Me.label14.Multiline = True
        Me.label14.Name = "xrNotes"
        Me.label14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label14.SizeF = New System.Drawing.SizeF(143.75!, 20.50006!)
        Me.label14.StylePriority.UseFont = False
        Me.label14.Text = "xrNotes"
        '
        'groupFooter15
        '
        Me.groupFooter15.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label41, Me.label36, Me.label37, Me.label38, Me.label29, Me.label30})
        Me.groupFooter15.HeightF = 27.33319!
        Me.groupFooter15.Name = "GroupFooter6"
        '
        'label41
        '
        Me.label41.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label41.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CreditVoucherValue]")})
        Me.label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label41.LocationFloat = New DevExpress.Utils.PointFloat(478.9338!, 0!)
        Me.label41.Name = "XrLabel41"
        Me.label41.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label41.SizeF = New System.Drawing.SizeF(101.8795!, 18.75!)
        Me.label41.StylePriority.UseBorders = False
        Me.label41.StylePriority.UseFont = False
        Me.label41.StylePriority.UseTextAlignment = False
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label41.Summary = XrSummary6
        Me.label41.Text = "XrLabel6"
        Me.label41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label41.TextFormatString = "{0:c}"
        '
        'label36
        '
        Me.label36.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label36.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DebitVoucherValue]")})
        Me.label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label36.LocationFloat = New DevExpress.Utils.PointFloat(199.2268!, 0!)
        Me.label36.Name = "XrLabel47"
        Me.label36.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label36.SizeF = New System.Drawing.SizeF(84.72993!, 18.75!)
        Me.label36.StylePriority.UseBorders = False
        Me.label36.StylePriority.UseFont = False
        Me.label36.StylePriority.UseTextAlignment = False
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label36.Summary = XrSummary7
        Me.label36.Text = "XrLabel6"
        Me.label36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label36.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label37
        '
        Me.label37.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label37.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CheckHashValue]")})
        Me.label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label37.LocationFloat = New DevExpress.Utils.PointFloat(79.20404!, 0!)
        Me.label37.Name = "XrLabel29"
        Me.label37.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label37.SizeF = New System.Drawing.SizeF(120.0228!, 18.75!)
        Me.label37.StylePriority.UseBorders = False
        Me.label37.StylePriority.UseFont = False
        Me.label37.StylePriority.UseTextAlignment = False
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label37.Summary = XrSummary8
        Me.label37.Text = "XrLabel6"
        Me.label37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label37.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label38
        '
        Me.label38.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label38.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CreditHashValue]")})
        Me.label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label38.LocationFloat = New DevExpress.Utils.PointFloat(283.9568!, 0!)
        Me.label38.Name = "XrLabel48"
        Me.label38.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label38.SizeF = New System.Drawing.SizeF(91.22995!, 18.75!)
        Me.label38.StylePriority.UseBorders = False
        Me.label38.StylePriority.UseFont = False
        Me.label38.StylePriority.UseTextAlignment = False
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label38.Summary = XrSummary9
        Me.label38.Text = "XrLabel6"
        Me.label38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label38.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label29
        '
        Me.label29.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label29.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DebitValue]")})
        Me.label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label29.LocationFloat = New DevExpress.Utils.PointFloat(376.1205!, 0!)
        Me.label29.Name = "XrLabel49"
        Me.label29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label29.SizeF = New System.Drawing.SizeF(101.8795!, 18.75!)
        Me.label29.StylePriority.UseBorders = False
        Me.label29.StylePriority.UseFont = False
        Me.label29.StylePriority.UseTextAlignment = False
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label29.Summary = XrSummary10
        Me.label29.Text = "XrLabel6"
        Me.label29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label29.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label30
        '
        Me.label30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label30.LocationFloat = New DevExpress.Utils.PointFloat(2.369912!, 0!)
        Me.label30.Name = "XrLabel54"
        Me.label30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label30.SizeF = New System.Drawing.SizeF(65.25085!, 18.75!)
        Me.label30.StylePriority.UseFont = False
        Me.label30.Text = "Checks: "
        '
        'detailReport42
        '
        Me.detailReport42.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detail43, Me.groupHeader44, Me.groupFooter45})
        Me.detailReport42.DataMember = "Journal_Detail"
        Me.detailReport42.Level = 4
        Me.detailReport42.Name = "DetailReport3"
        '
        'detail43
        '
        Me.detail43.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table59})
        Me.detail43.HeightF = 17.70833!
        Me.detail43.Name = "DetailBand3"
        '
        'table59
        '
        Me.table59.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table59.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.table59.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.table59.Name = "XrTable6"
        Me.table59.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table59.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow60})
        Me.table59.SizeF = New System.Drawing.SizeF(803.0!, 17.70833!)
        Me.table59.StylePriority.UseBorders = False
        Me.table59.StylePriority.UseFont = False
        '
        'tableRow60
        '
        Me.tableRow60.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell61, Me.tableCell62, Me.tableCell63, Me.tableCell64})
        Me.tableRow60.Name = "XrTableRow6"
        Me.tableRow60.Weight = 11.5R
        '
        'tableCell61
        '
        Me.tableCell61.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO2]")})
        Me.tableCell61.Multiline = True
        Me.tableCell61.Name = "XrTableCell32"
        Me.tableCell61.StylePriority.UseTextAlignment = False
        Me.tableCell61.Text = "XrTableCell2"
        Me.tableCell61.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell61.TextFormatString = "{0:c}"
        Me.tableCell61.Weight = 0.11161055991620136R
        '
        'tableCell62
        '
        Me.tableCell62.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[FromBankName]")})
        Me.tableCell62.Multiline = True
        Me.tableCell62.Name = "XrTableCell35"
        Me.tableCell62.Text = "xrVoucherNumber"
        Me.tableCell62.Weight = 0.4157927678562969R
        '
        'tableCell63
        '
        Me.tableCell63.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[AccountCode]")})
        Me.tableCell63.Multiline = True
        Me.tableCell63.Name = "XrTableCell38"
        Me.tableCell63.StylePriority.UseTextAlignment = False
        Me.tableCell63.Text = "XrTableCell10"
        Me.tableCell63.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.tableCell63.TextFormatString = "{0:#}"
        Me.tableCell63.Weight = 0.4612277006248966R
        '
        'tableCell64
        '
        Me.tableCell64.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Comments]")})
        Me.tableCell64.Multiline = True
        Me.tableCell64.Name = "XrTableCell42"
        Me.tableCell64.Text = "XrTableCell11"
        Me.tableCell64.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell64.TextFormatString = "{0:#}"
        Me.tableCell64.Weight = 0.14291815081452344R
        '
        'groupHeader44
        '
        Me.groupHeader44.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label49, Me.line50, Me.table51})
        Me.groupHeader44.HeightF = 42.12513!
        Me.groupHeader44.Name = "GroupHeader5"
        '
        'label49
        '
        Me.label49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.label49.LocationFloat = New DevExpress.Utils.PointFloat(106.9985!, 2.083333!)
        Me.label49.Multiline = True
        Me.label49.Name = "XrLabel35"
        Me.label49.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label49.SizeF = New System.Drawing.SizeF(234.2515!, 20.50006!)
        Me.label49.StylePriority.UseFont = False
        Me.label49.Text = "INVOICE LINES"
        '
        'line50
        '
        Me.line50.LocationFloat = New DevExpress.Utils.PointFloat(0.9167115!, 0!)
        Me.line50.Name = "XrLine14"
        Me.line50.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'table51
        '
        Me.table51.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table51.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.table51.LocationFloat = New DevExpress.Utils.PointFloat(0!, 23.37513!)
        Me.table51.Name = "XrTable21"
        Me.table51.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table51.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow52})
        Me.table51.SizeF = New System.Drawing.SizeF(802.0833!, 18.75!)
        Me.table51.StylePriority.UseBorders = False
        Me.table51.StylePriority.UseFont = False
        '
        'tableRow52
        '
        Me.tableRow52.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell53, Me.tableCell54, Me.tableCell55, Me.tableCell56})
        Me.tableRow52.Name = "XrTableRow21"
        Me.tableRow52.Weight = 11.5R
        '
        'tableCell53
        '
        Me.tableCell53.Multiline = True
        Me.tableCell53.Name = "XrTableCell119"
        Me.tableCell53.StylePriority.UseTextAlignment = False
        Me.tableCell53.Text = "Interbank Dup"
        Me.tableCell53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell53.Weight = 0.08413502755501306R
        '
        'tableCell54
        '
        Me.tableCell54.Multiline = True
        Me.tableCell54.Name = "XrTableCell120"
        Me.tableCell54.StylePriority.UseTextAlignment = False
        Me.tableCell54.Text = "CHECK #"
        Me.tableCell54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.tableCell54.Weight = 0.31442779236302837R
        '
        'tableCell55
        '
        Me.tableCell55.Multiline = True
        Me.tableCell55.Name = "XrTableCell121"
        Me.tableCell55.StylePriority.UseTextAlignment = False
        Me.tableCell55.Text = "XrTableCell12"
        Me.tableCell55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.tableCell55.Weight = 0.3476674661951161R
        '
        'tableCell56
        '
        Me.tableCell56.Multiline = True
        Me.tableCell56.Name = "XrTableCell122"
        Me.tableCell56.StylePriority.UseTextAlignment = False
        Me.tableCell56.Text = "I/C"
        Me.tableCell56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell56.Weight = 0.10578808572118492R
        '
        'groupFooter45
        '
        Me.groupFooter45.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label79, Me.label80})
        Me.groupFooter45.HeightF = 31.29069!
        Me.groupFooter45.Name = "GroupFooter15"
        '
        'label79
        '
        Me.label79.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label79.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DebitValue]")})
        Me.label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label79.LocationFloat = New DevExpress.Utils.PointFloat(702.4953!, 0.0001271566!)
        Me.label79.Name = "XrLabel51"
        Me.label79.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label79.SizeF = New System.Drawing.SizeF(100.5046!, 18.75!)
        Me.label79.StylePriority.UseBorders = False
        Me.label79.StylePriority.UseFont = False
        Me.label79.StylePriority.UseTextAlignment = False
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label79.Summary = XrSummary11
        Me.label79.Text = "XrLabel6"
        Me.label79.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label79.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label80
        '
        Me.label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label80.LocationFloat = New DevExpress.Utils.PointFloat(519.3725!, 0!)
        Me.label80.Name = "XrLabel25"
        Me.label80.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label80.SizeF = New System.Drawing.SizeF(77.75084!, 18.75!)
        Me.label80.StylePriority.UseFont = False
        Me.label80.Text = "Total: "
        '
        'detailReport46
        '
        Me.detailReport46.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detail47, Me.groupHeader48, Me.groupFooter85})
        Me.detailReport46.DataMember = "Chek_Credit"
        Me.detailReport46.Level = 1
        Me.detailReport46.Name = "DetailReport9"
        '
        'detail47
        '
        Me.detail47.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table65})
        Me.detail47.HeightF = 17.70833!
        Me.detail47.Name = "DetailBand9"
        '
        'table65
        '
        Me.table65.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table65.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.table65.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.table65.Name = "XrTable14"
        Me.table65.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table65.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow66})
        Me.table65.SizeF = New System.Drawing.SizeF(477.0833!, 17.70833!)
        Me.table65.StylePriority.UseBorders = False
        Me.table65.StylePriority.UseFont = False
        '
        'tableRow66
        '
        Me.tableRow66.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell67, Me.tableCell68, Me.tableCell69, Me.tableCell70, Me.tableCell71})
        Me.tableRow66.Name = "XrTableRow14"
        Me.tableRow66.Weight = 11.5R
        '
        'tableCell67
        '
        Me.tableCell67.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TR.FO2]")})
        Me.tableCell67.Multiline = True
        Me.tableCell67.Name = "xrMemberNameID"
        Me.tableCell67.StylePriority.UseTextAlignment = False
        Me.tableCell67.Text = "XrTableCell2"
        Me.tableCell67.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell67.TextFormatString = "{0:c}"
        Me.tableCell67.Weight = 0.2577745869003679R
        '
        'tableCell68
        '
        Me.tableCell68.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ReportTRAccountCode]")})
        Me.tableCell68.Multiline = True
        Me.tableCell68.Name = "XrTableCell77"
        Me.tableCell68.StylePriority.UseTextAlignment = False
        Me.tableCell68.Text = "XrTableCell4"
        Me.tableCell68.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell68.TextFormatString = "{0:#}"
        Me.tableCell68.Weight = 0.26675226207699637R
        '
        'tableCell69
        '
        Me.tableCell69.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ReportBankName]")})
        Me.tableCell69.Multiline = True
        Me.tableCell69.Name = "xrInformationDate"
        Me.tableCell69.StylePriority.UseTextAlignment = False
        Me.tableCell69.Text = "XrTableCell18"
        Me.tableCell69.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell69.TextFormatString = "{0:#}"
        Me.tableCell69.Weight = 0.3611208929452974R
        '
        'tableCell70
        '
        Me.tableCell70.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[BankRouting]")})
        Me.tableCell70.Multiline = True
        Me.tableCell70.Name = "xrInformation"
        Me.tableCell70.Text = "XrTableCell10"
        Me.tableCell70.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell70.TextFormatString = "{0:#}"
        Me.tableCell70.Weight = 0.2914043421197311R
        '
        'tableCell71
        '
        Me.tableCell71.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Remark2]")})
        Me.tableCell71.Multiline = True
        Me.tableCell71.Name = "XrTableCell25"
        Me.tableCell71.Text = "XrTableCell25"
        Me.tableCell71.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell71.TextFormatString = "{0:#}"
        Me.tableCell71.Weight = 0.37564543011602786R
        '
        'groupHeader48
        '
        Me.groupHeader48.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table72, Me.label57, Me.line58})
        Me.groupHeader48.HeightF = 44.16669!
        Me.groupHeader48.Name = "GroupHeader11"
        '
        'table72
        '
        Me.table72.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.table72.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.table72.LocationFloat = New DevExpress.Utils.PointFloat(0!, 25.41669!)
        Me.table72.Name = "XrTable16"
        Me.table72.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.table72.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow73})
        Me.table72.SizeF = New System.Drawing.SizeF(478.0!, 18.75!)
        Me.table72.StylePriority.UseBorders = False
        Me.table72.StylePriority.UseFont = False
        '
        'tableRow73
        '
        Me.tableRow73.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell74, Me.tableCell75, Me.tableCell76, Me.tableCell77, Me.tableCell78})
        Me.tableRow73.Name = "XrTableRow16"
        Me.tableRow73.Weight = 11.5R
        '
        'tableCell74
        '
        Me.tableCell74.Multiline = True
        Me.tableCell74.Name = "XrTableCell95"
        Me.tableCell74.StylePriority.UseTextAlignment = False
        Me.tableCell74.Text = "Interbank Dup"
        Me.tableCell74.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell74.Weight = 0.1942218192963257R
        '
        'tableCell75
        '
        Me.tableCell75.Multiline = True
        Me.tableCell75.Name = "XrTableCell96"
        Me.tableCell75.StylePriority.UseTextAlignment = False
        Me.tableCell75.Text = "INFO. DATE"
        Me.tableCell75.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell75.Weight = 0.20323412513646755R
        '
        'tableCell76
        '
        Me.tableCell76.Multiline = True
        Me.tableCell76.Name = "XrTableCell97"
        Me.tableCell76.StylePriority.UseTextAlignment = False
        Me.tableCell76.Text = "BANK NAME"
        Me.tableCell76.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell76.Weight = 0.27208866819181R
        '
        'tableCell77
        '
        Me.tableCell77.Multiline = True
        Me.tableCell77.Name = "XrTableCell98"
        Me.tableCell77.StylePriority.UseTextAlignment = False
        Me.tableCell77.Text = "AMOUNT(TOTAL DEPOSIT)"
        Me.tableCell77.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell77.Weight = 0.2195604454459995R
        '
        'tableCell78
        '
        Me.tableCell78.Multiline = True
        Me.tableCell78.Name = "XrTableCell83"
        Me.tableCell78.StylePriority.UseTextAlignment = False
        Me.tableCell78.Text = "ACCT #"
        Me.tableCell78.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell78.Weight = 0.28303236163014395R
        '
        'label57
        '
        Me.label57.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.label57.LocationFloat = New DevExpress.Utils.PointFloat(106.9985!, 2.083333!)
        Me.label57.Multiline = True
        Me.label57.Name = "XrLabel22"
        Me.label57.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label57.SizeF = New System.Drawing.SizeF(190.75!, 23.33336!)
        Me.label57.StylePriority.UseFont = False
        Me.label57.Text = "OUTGOING CHECKS"
        '
        'line58
        '
        Me.line58.LocationFloat = New DevExpress.Utils.PointFloat(0.9167115!, 0!)
        Me.line58.Name = "XrLine10"
        Me.line58.SizeF = New System.Drawing.SizeF(802.0833!, 2.083332!)
        '
        'groupFooter85
        '
        Me.groupFooter85.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label81, Me.label82, Me.label83, Me.label84})
        Me.groupFooter85.HeightF = 21.45831!
        Me.groupFooter85.Name = "GroupFooter11"
        '
        'label81
        '
        Me.label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label81.LocationFloat = New DevExpress.Utils.PointFloat(1.471178!, 0!)
        Me.label81.Name = "XrLabel15"
        Me.label81.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label81.SizeF = New System.Drawing.SizeF(65.25085!, 18.75!)
        Me.label81.StylePriority.UseFont = False
        Me.label81.Text = "Checks: "
        '
        'label82
        '
        Me.label82.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label82.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CreditHashValue]")})
        Me.label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label82.LocationFloat = New DevExpress.Utils.PointFloat(362.5788!, 0!)
        Me.label82.Name = "XrLabel19"
        Me.label82.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label82.SizeF = New System.Drawing.SizeF(114.5224!, 18.75!)
        Me.label82.StylePriority.UseBorders = False
        Me.label82.StylePriority.UseFont = False
        Me.label82.StylePriority.UseTextAlignment = False
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label82.Summary = XrSummary12
        Me.label82.Text = "XrLabel6"
        Me.label82.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label82.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label83
        '
        Me.label83.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label83.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DebitCheckValue]")})
        Me.label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label83.LocationFloat = New DevExpress.Utils.PointFloat(273.0417!, 0!)
        Me.label83.Name = "XrLabel56"
        Me.label83.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label83.SizeF = New System.Drawing.SizeF(89.53717!, 18.75!)
        Me.label83.StylePriority.UseBorders = False
        Me.label83.StylePriority.UseFont = False
        Me.label83.StylePriority.UseTextAlignment = False
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label83.Summary = XrSummary13
        Me.label83.Text = "XrLabel6"
        Me.label83.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label83.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'label84
        '
        Me.label84.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.label84.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CheckHashValue]")})
        Me.label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label84.LocationFloat = New DevExpress.Utils.PointFloat(162.0833!, 0!)
        Me.label84.Name = "XrLabel57"
        Me.label84.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.label84.SizeF = New System.Drawing.SizeF(110.9583!, 18.75!)
        Me.label84.StylePriority.UseBorders = False
        Me.label84.StylePriority.UseFont = False
        Me.label84.StylePriority.UseTextAlignment = False
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label84.Summary = XrSummary14
        Me.label84.Text = "XrLabel6"
        Me.label84.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.label84.TextFormatString = "{0:$#,##0.00;($#,##0.00)}"
        '
        'BandedReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.topMarginBand, Me.bottomMarginBand, Me.detailBand1, Me.reportHeaderBand, Me.reportFooterBand, Me.detailReport1, Me.detailReport2, Me.detailReport3, Me.detailReport4, Me.detailReport5, Me.detailReport42, Me.detailReport46})
        Me.DataMember = "Get_Transaction"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.Margins = New System.Drawing.Printing.Margins(28, 15, 11, 17)
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.parameter1, Me.parameter2})
        Me.Version = "14.2"
        CType(Me.table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
