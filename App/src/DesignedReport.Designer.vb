Partial Public NotInheritable Class DesignedReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents columnTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents columnRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents columnRow1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents columnRow1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents columnRow1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents columnRow1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents columnRow1Cell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents columnPanel1 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents panelLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panelLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents columnPanel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents panel2Label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents panel2Label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents nestedDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents nestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents nestedLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents nestedTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents nestedTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents nestedTableRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents nestedTableRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents nestedTableRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents nestedTableRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents nestedTableRowCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents nestedTableRowCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents nestedTableRowCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents nestedTableRowCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents groupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents groupHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents groupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents groupHeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents groupHeaderTableRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupHeaderTableRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupHeaderTableRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupHeaderTableRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupHeaderTableRowCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupHeaderTableRowCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupHeaderTableRowCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupHeaderTableRowCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents groupFooterBand2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents controlStyle1 As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents pictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents extraLabel1 As DevExpress.XtraReports.UI.XRLabel

    ' No piece holds the designer's layout of this report: its bands; the nested report's detail and group
    ' bands in it; each table's rows and each row's cells in declaration order; the other controls one
    ' under another in the detail bands.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me._detailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me._topMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me._bottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me._reportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me._reportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me._pageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me._barCodeBox = New DevExpress.XtraReports.UI.XRBarCode()
        Me._footerLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me._footerLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerTable = New DevExpress.XtraReports.UI.XRTable()
        Me._headerRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me._headerRow1Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._headerRow1Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._headerRow1Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._headerRow1Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._headerRow1Cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryTable = New DevExpress.XtraReports.UI.XRTable()
        Me._summaryRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me._summaryRow1Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow1Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow1Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow1Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow1Cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me._summaryRow2Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow2Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow2Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow2Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow2Cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me._summaryRow3Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow3Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow3Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow3Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._summaryRow3Cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._label1 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label6 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label7 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label9 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label14 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label15 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label16 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label17 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label18 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label19 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label20 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label21 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label22 = New DevExpress.XtraReports.UI.XRLabel()
        Me._line1 = New DevExpress.XtraReports.UI.XRLine()
        Me._label23 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label24 = New DevExpress.XtraReports.UI.XRLabel()
        Me._line2 = New DevExpress.XtraReports.UI.XRLine()
        Me._label25 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label26 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label27 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label28 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label29 = New DevExpress.XtraReports.UI.XRLabel()
        Me._label30 = New DevExpress.XtraReports.UI.XRLabel()
        Me._pageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me._pageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me._headerLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerPictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me._pageHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me._pageHeaderRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me._pageHeaderRow1Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._pageHeaderRow1Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._pageHeaderRow1Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._pageHeaderRow1Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._pageHeaderRow1Cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._nestedLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me._groupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me._groupHeaderRowCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderRowCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderRowCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderRowCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderRowCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderRowCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderRowCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderRowCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerPictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me._label31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.columnTable = New DevExpress.XtraReports.UI.XRTable()
        Me.columnRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.columnRow1Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.columnRow1Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.columnRow1Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.columnRow1Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.columnRow1Cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.columnPanel1 = New DevExpress.XtraReports.UI.XRPanel()
        Me.panelLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panelLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.columnPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.panel2Label1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.panel2Label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.nestedDetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.nestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.nestedLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.nestedTable = New DevExpress.XtraReports.UI.XRTable()
        Me.nestedTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.nestedTableRowCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.nestedTableRowCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.nestedTableRowCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.nestedTableRowCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.nestedTableRowCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.nestedTableRowCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.nestedTableRowCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.nestedTableRowCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.groupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.groupHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.groupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.groupHeaderTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.groupHeaderTableRowCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeaderTableRowCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeaderTableRowCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeaderTableRowCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeaderTableRowCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeaderTableRowCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeaderTableRowCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeaderTableRowCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupFooterBand2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.controlStyle1 = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.pictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.extraLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._headerRow1Cell1, Me._headerRow1Cell2, Me._headerRow1Cell3, Me._headerRow1Cell4, Me._headerRow1Cell5})
        Me._summaryRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._summaryRow1Cell1, Me._summaryRow1Cell2, Me._summaryRow1Cell3, Me._summaryRow1Cell4, Me._summaryRow1Cell5})
        Me._summaryRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._summaryRow2Cell1, Me._summaryRow2Cell2, Me._summaryRow2Cell3, Me._summaryRow2Cell4, Me._summaryRow2Cell5})
        Me._summaryRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._summaryRow3Cell1, Me._summaryRow3Cell2, Me._summaryRow3Cell3, Me._summaryRow3Cell4, Me._summaryRow3Cell5})
        Me._pageHeaderRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._pageHeaderRow1Cell1, Me._pageHeaderRow1Cell2, Me._pageHeaderRow1Cell3, Me._pageHeaderRow1Cell4, Me._pageHeaderRow1Cell5})
        Me._groupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._groupHeaderRowCell1, Me._groupHeaderRowCell2, Me._groupHeaderRowCell3, Me._groupHeaderRowCell4, Me._groupHeaderRowCell5, Me._groupHeaderRowCell6, Me._groupHeaderRowCell7, Me._groupHeaderRowCell8})
        Me.columnRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.columnRow1Cell1, Me.columnRow1Cell2, Me.columnRow1Cell3, Me.columnRow1Cell4, Me.columnRow1Cell5})
        Me.nestedTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.nestedTableRowCell1, Me.nestedTableRowCell2, Me.nestedTableRowCell3, Me.nestedTableRowCell4, Me.nestedTableRowCell5, Me.nestedTableRowCell6, Me.nestedTableRowCell7, Me.nestedTableRowCell8})
        Me.groupHeaderTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.groupHeaderTableRowCell1, Me.groupHeaderTableRowCell2, Me.groupHeaderTableRowCell3, Me.groupHeaderTableRowCell4, Me.groupHeaderTableRowCell5, Me.groupHeaderTableRowCell6, Me.groupHeaderTableRowCell7, Me.groupHeaderTableRowCell8})
        Me._headerTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me._headerRow1})
        Me._summaryTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me._summaryRow1, Me._summaryRow2, Me._summaryRow3})
        Me._pageHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me._pageHeaderRow1, Me._groupHeaderRow})
        Me.columnTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.columnRow1})
        Me.nestedTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.nestedTableRow})
        Me.groupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.groupHeaderTableRow})
        Dim controls As DevExpress.XtraReports.UI.XRControl() = {Me._barCodeBox, Me._footerLabel1, Me._footerLabel2, Me._headerTable, Me._summaryTable, Me._label1,
            Me._label2, Me._label3, Me._label4, Me._label5, Me._label6, Me._label7,
            Me._label8, Me._label9, Me._label10, Me._label11, Me._label12, Me._label13,
            Me._label14, Me._label15, Me._label16, Me._label17, Me._label18, Me._label19,
            Me._label20, Me._label21, Me._label22, Me._line1, Me._label23, Me._label24,
            Me._line2, Me._label25, Me._label26, Me._label27, Me._label28, Me._label29,
            Me._label30, Me._pageInfo, Me._headerLabel1, Me._headerLabel2, Me._headerLabel3, Me._headerLabel4,
            Me._headerLabel5, Me._headerLabel6, Me._headerLabel7, Me._headerPictureBox, Me._pageHeaderTable, Me._nestedLabel,
            Me._footerPictureBox, Me._label31, Me.columnTable, Me.columnPanel1, Me.panelLabel1, Me.panelLabel2,
            Me.panelLabel3, Me.panelLabel4, Me.panelLabel5, Me.panelLabel6, Me.panelLabel7, Me.panelLabel8,
            Me.panelLabel9, Me.panelLabel10, Me.panelLabel11, Me.panelLabel12, Me.panelLabel13, Me.panelLabel14,
            Me.panelLabel15, Me.panelLabel16, Me.panelLabel17, Me.panelLabel18, Me.columnPanel2, Me.panel2Label1,
            Me.panel2Label2, Me.panel2Label3, Me.panel2Label4, Me.panel2Label5, Me.panel2Label6, Me.panel2Label7,
            Me.panel2Label8, Me.panel2Label9, Me.panel2Label10, Me.panel2Label11, Me.panel2Label12}
        For i As Integer = 0 To controls.Length - 1
            controls(i).TopF = i * 25.0!
        Next
        Me._detailBand.Controls.AddRange(controls)
        Me._detailBand.HeightF = controls.Length * 25.0!
        Dim nestedControls As DevExpress.XtraReports.UI.XRControl() = {Me.nestedLabel1, Me.nestedTable, Me.groupHeaderLabel, Me.groupHeaderTable, Me.pictureBox1, Me.extraLabel1}
        For i As Integer = 0 To nestedControls.Length - 1
            nestedControls(i).TopF = i * 25.0!
        Next
        Me.nestedDetailBand.Controls.AddRange(nestedControls)
        Me.nestedDetailBand.HeightF = nestedControls.Length * 25.0!
        Me.nestedDetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.nestedDetailBand, Me.groupFooterBand, Me.groupHeaderBand, Me.groupFooterBand2})
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me._detailBand, Me._topMarginBand, Me._bottomMarginBand, Me._reportHeaderBand, Me._reportFooterBand, Me._pageFooterBand, Me._pageHeaderBand, Me.nestedDetailReport})
    End Sub

End Class
