<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Report overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesReport2))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailNoCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailUnitCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailQtyCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SumLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SeparatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me.SumLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SumLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderNoCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderUnitCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderQtyCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageFooterPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DataLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72908!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.StylePriority.UseBorders = False
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(13.22937!, 0.0!)
        Me.DetailTable.Name = "XrTable5"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2757.771!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailNoCell, Me.DetailCodeCell, Me.DetailNameCell, Me.DetailPriceCell, Me.DetailAmountCell, Me.DetailUnitCell, Me.DetailQtyCell, Me.DetailTotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailNoCell
        '
        Me.DetailNoCell.CanGrow = False
        Me.DetailNoCell.Dpi = 254.0!
        Me.DetailNoCell.Name = "XrTableCell2"
        Me.DetailNoCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.DetailNoCell.Summary = XrSummary1
        Me.DetailNoCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailNoCell.Weight = 0.1039919797114225R
        '
        'DetailCodeCell
        '
        Me.DetailCodeCell.CanGrow = False
        Me.DetailCodeCell.Dpi = 254.0!
        Me.DetailCodeCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([Code],Chr(13),'')")})
        Me.DetailCodeCell.Name = "CulTableCell1"
        Me.DetailCodeCell.StylePriority.UseTextAlignment = False
        Me.DetailCodeCell.Text = "CulTableCell1"
        Me.DetailCodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCodeCell.Weight = 0.23756673874981155R
        '
        'DetailNameCell
        '
        Me.DetailNameCell.CanGrow = False
        Me.DetailNameCell.Dpi = 254.0!
        Me.DetailNameCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([Nam],Chr(13),'')")})
        Me.DetailNameCell.Name = "XrTableCell24"
        Me.DetailNameCell.Text = "XrTableCell24"
        Me.DetailNameCell.Weight = 0.8629027521780959R
        '
        'DetailPriceCell
        '
        Me.DetailPriceCell.CanGrow = False
        Me.DetailPriceCell.Dpi = 254.0!
        Me.DetailPriceCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([GroupGrouped],Chr(13),'')")})
        Me.DetailPriceCell.Name = "XrTableCell7"
        Me.DetailPriceCell.StylePriority.UseTextAlignment = False
        Me.DetailPriceCell.Text = "XrTableCell7"
        Me.DetailPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailPriceCell.Weight = 0.21450702047248488R
        '
        'DetailAmountCell
        '
        Me.DetailAmountCell.CanGrow = False
        Me.DetailAmountCell.Dpi = 254.0!
        Me.DetailAmountCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([Casovna],Chr(13),'')")})
        Me.DetailAmountCell.Name = "XrTableCell8"
        Me.DetailAmountCell.StylePriority.UseTextAlignment = False
        Me.DetailAmountCell.Text = "XrTableCell8"
        Me.DetailAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailAmountCell.Weight = 0.2654105115067638R
        '
        'DetailUnitCell
        '
        Me.DetailUnitCell.CanGrow = False
        Me.DetailUnitCell.Dpi = 254.0!
        Me.DetailUnitCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([TxtVa2],Chr(13),'')")})
        Me.DetailUnitCell.Name = "XrTableCell26"
        Me.DetailUnitCell.StylePriority.UseTextAlignment = False
        Me.DetailUnitCell.Text = "XrTableCell26"
        Me.DetailUnitCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailUnitCell.TextFormatString = "{0:N2}"
        Me.DetailUnitCell.Weight = 0.27333345770981443R
        '
        'DetailQtyCell
        '
        Me.DetailQtyCell.CanGrow = False
        Me.DetailQtyCell.Dpi = 254.0!
        Me.DetailQtyCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([TxtVa1],Chr(13),'')")})
        Me.DetailQtyCell.Name = "XrTableCell28"
        Me.DetailQtyCell.StylePriority.UseTextAlignment = False
        Me.DetailQtyCell.Text = "XrTableCell28"
        Me.DetailQtyCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailQtyCell.TextFormatString = "{0:N2}"
        Me.DetailQtyCell.Weight = 0.2832313133862455R
        '
        'DetailTotalCell
        '
        Me.DetailTotalCell.CanGrow = False
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.DetailTotalCell.Name = ""
        Me.DetailTotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:N2}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Max
        Me.DetailTotalCell.Summary = XrSummary2
        Me.DetailTotalCell.Text = ""
        Me.DetailTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailTotalCell.TextFormatString = "{0:N2}"
        Me.DetailTotalCell.Weight = 0.28556281480365536R
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 48.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 63.4375!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.Expanded = False
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DateLabel, Me.SumLabel3, Me.SeparatorLine, Me.SumLabel2, Me.SumLabel1})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 156.1042!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'DateLabel
        '
        Me.DateLabel.Dpi = 254.0!
        Me.DateLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1495.238!, 41.60421!)
        Me.DateLabel.Name = "XrLabel2"
        Me.DateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.DateLabel.StylePriority.UseFont = False
        Me.DateLabel.Text = "NETO:"
        '
        'SumLabel3
        '
        Me.SumLabel3.BackColor = System.Drawing.Color.LightGray
        Me.SumLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SumLabel3.Dpi = 254.0!
        Me.SumLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([SumaGled],Chr(13),'')")})
        Me.SumLabel3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SumLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2459.299!, 41.60421!)
        Me.SumLabel3.Name = "XrLabel1"
        Me.SumLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SumLabel3.SizeF = New System.Drawing.SizeF(311.7012!, 62.31249!)
        Me.SumLabel3.StylePriority.UseBackColor = False
        Me.SumLabel3.StylePriority.UseBorders = False
        Me.SumLabel3.StylePriority.UseFont = False
        Me.SumLabel3.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SumLabel3.Summary = XrSummary3
        Me.SumLabel3.Text = "XrLabel1"
        Me.SumLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SumLabel3.TextFormatString = "{0:N2}"
        '
        'SeparatorLine
        '
        Me.SeparatorLine.Dpi = 254.0!
        Me.SeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(1705.552!, 23.08338!)
        Me.SeparatorLine.Name = "XrLine1"
        Me.SeparatorLine.SizeF = New System.Drawing.SizeF(1070.0!, 5.291664!)
        '
        'SumLabel2
        '
        Me.SumLabel2.BackColor = System.Drawing.Color.LightGray
        Me.SumLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SumLabel2.Dpi = 254.0!
        Me.SumLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([GroupGrouped],Chr(13),'')")})
        Me.SumLabel2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SumLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2150.142!, 41.60421!)
        Me.SumLabel2.Name = "DescriptionLabel"
        Me.SumLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SumLabel2.SizeF = New System.Drawing.SizeF(309.157!, 62.31249!)
        Me.SumLabel2.StylePriority.UseBackColor = False
        Me.SumLabel2.StylePriority.UseBorders = False
        Me.SumLabel2.StylePriority.UseFont = False
        Me.SumLabel2.StylePriority.UseTextAlignment = False
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SumLabel2.Summary = XrSummary4
        Me.SumLabel2.Text = "DescriptionLabel"
        Me.SumLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SumLabel2.TextFormatString = "{0:N2}"
        '
        'SumLabel1
        '
        Me.SumLabel1.BackColor = System.Drawing.Color.LightGray
        Me.SumLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SumLabel1.Dpi = 254.0!
        Me.SumLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([TxtVal],Chr(13),'')")})
        Me.SumLabel1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SumLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1840.716!, 41.60421!)
        Me.SumLabel1.Name = "CustomerLabel"
        Me.SumLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SumLabel1.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.SumLabel1.StylePriority.UseBackColor = False
        Me.SumLabel1.StylePriority.UseBorders = False
        Me.SumLabel1.StylePriority.UseFont = False
        Me.SumLabel1.StylePriority.UseTextAlignment = False
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SumLabel1.Summary = XrSummary5
        Me.SumLabel1.Text = "CustomerLabel"
        Me.SumLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SumLabel1.TextFormatString = "{0:N2}"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(980.5931!, 85.85417!)
        Me.TitleLabel.Name = "XrLabel8"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(816.27!, 66.14585!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "ZNESEK PONUDBE"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(13.22933!, 174.6252!)
        Me.HeaderTable.Name = "XrTable2"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2757.771!, 60.85411!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderNoCell, Me.HeaderCodeCell, Me.HeaderNameCell, Me.HeaderUnitCell, Me.HeaderQtyCell, Me.HeaderPriceCell, Me.HeaderAmountCell, Me.HeaderTotalCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow2"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderNoCell
        '
        Me.HeaderNoCell.CanGrow = False
        Me.HeaderNoCell.Dpi = 254.0!
        Me.HeaderNoCell.Name = "CulTableCell2"
        Me.HeaderNoCell.Text = "Šifra"
        Me.HeaderNoCell.Weight = 0.10892779962988045R
        '
        'HeaderCodeCell
        '
        Me.HeaderCodeCell.CanGrow = False
        Me.HeaderCodeCell.Dpi = 254.0!
        Me.HeaderCodeCell.Name = "CulTableCell3"
        Me.HeaderCodeCell.Text = "Naziv"
        Me.HeaderCodeCell.Weight = 0.2423440693742759R
        '
        'HeaderNameCell
        '
        Me.HeaderNameCell.CanGrow = False
        Me.HeaderNameCell.Dpi = 254.0!
        Me.HeaderNameCell.Name = "CulTableCell4"
        Me.HeaderNameCell.Text = "Opis"
        Me.HeaderNameCell.Weight = 0.8874414164639056R
        '
        'HeaderUnitCell
        '
        Me.HeaderUnitCell.CanGrow = False
        Me.HeaderUnitCell.Dpi = 254.0!
        Me.HeaderUnitCell.Name = "XrTableCell3"
        Me.HeaderUnitCell.Text = "EM"
        Me.HeaderUnitCell.Weight = 0.2206074038304723R
        '
        'HeaderQtyCell
        '
        Me.HeaderQtyCell.CanGrow = False
        Me.HeaderQtyCell.Dpi = 254.0!
        Me.HeaderQtyCell.Name = "XrTableCell4"
        Me.HeaderQtyCell.StylePriority.UseTextAlignment = False
        Me.HeaderQtyCell.Text = "Količina"
        Me.HeaderQtyCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderQtyCell.Weight = 0.27295806728739525R
        '
        'HeaderPriceCell
        '
        Me.HeaderPriceCell.CanGrow = False
        Me.HeaderPriceCell.Dpi = 254.0!
        Me.HeaderPriceCell.Name = "XrTableCell6"
        Me.HeaderPriceCell.StylePriority.UseTextAlignment = False
        Me.HeaderPriceCell.Text = "Čas"
        Me.HeaderPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderPriceCell.Weight = 0.28110654293330256R
        '
        'HeaderAmountCell
        '
        Me.HeaderAmountCell.CanGrow = False
        Me.HeaderAmountCell.Dpi = 254.0!
        Me.HeaderAmountCell.Name = "XrTableCell1"
        Me.HeaderAmountCell.StylePriority.UseTextAlignment = False
        Me.HeaderAmountCell.Text = "Vrednost"
        Me.HeaderAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderAmountCell.Weight = 0.2912859904223374R
        '
        'HeaderTotalCell
        '
        Me.HeaderTotalCell.CanGrow = False
        Me.HeaderTotalCell.Dpi = 254.0!
        Me.HeaderTotalCell.Name = "XrTableCell12"
        Me.HeaderTotalCell.StylePriority.UseTextAlignment = False
        Me.HeaderTotalCell.Text = "Skupaj"
        Me.HeaderTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderTotalCell.Weight = 0.29368288959111594R
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "Cena"
        Me.StartDateParameter.Name = "Cena"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "20/10/2017 19:06:23"
        Me.StartDateParameter.Visible = False
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Cena1"
        Me.EndDateParameter.Name = "Cena1"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "20/10/2017 19:06:23"
        Me.EndDateParameter.Visible = False
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageFooterPageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 78.18749!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageFooterPageInfo
        '
        Me.PageFooterPageInfo.Dpi = 254.0!
        Me.PageFooterPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageFooterPageInfo.Name = "XrPageInfo1"
        Me.PageFooterPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageFooterPageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageFooterPageInfo.StylePriority.UseTextAlignment = False
        Me.PageFooterPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageFooterPageInfo.TextFormatString = "Stran: {0} od {1}"
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "Styles"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderPageInfo, Me.PageHeaderLabel, Me.ReportPageInfo, Me.DataLabel, Me.TitleLabel, Me.HeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 235.4793!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'PageHeaderPageInfo
        '
        Me.PageHeaderPageInfo.Dpi = 254.0!
        Me.PageHeaderPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2429.896!, 12.85419!)
        Me.PageHeaderPageInfo.Name = "XrPageInfo2"
        Me.PageHeaderPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderPageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageHeaderPageInfo.StylePriority.UseTextAlignment = False
        Me.PageHeaderPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageHeaderPageInfo.TextFormatString = "Stran: {0} od {1}"
        '
        'PageHeaderLabel
        '
        Me.PageHeaderLabel.Dpi = 254.0!
        Me.PageHeaderLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([NamePartnerja],Chr(13),'')")})
        Me.PageHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(1222.952!, 12.85419!)
        Me.PageHeaderLabel.Name = "XrLabel7"
        Me.PageHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.PageHeaderLabel.Text = "XrLabel7"
        Me.PageHeaderLabel.TextFormatString = "{0}"
        '
        'ReportPageInfo
        '
        Me.ReportPageInfo.Dpi = 254.0!
        Me.ReportPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2159.646!, 12.85419!)
        Me.ReportPageInfo.Name = "XrPageInfo3"
        Me.ReportPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.ReportPageInfo.SizeF = New System.Drawing.SizeF(203.7294!, 51.72916!)
        Me.ReportPageInfo.TextFormatString = "{0:dd.MM.yyyy}"
        '
        'DataLabel
        '
        Me.DataLabel.Dpi = 254.0!
        Me.DataLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Replace([NamePartnerja],Chr(13),'')")})
        Me.DataLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22937!, 12.85419!)
        Me.DataLabel.Name = "XrLabel5"
        Me.DataLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DataLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.DataLabel.StylePriority.UseFont = False
        Me.DataLabel.Text = "XrLabel5"
        '
        'SalesReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Zbirna Ponudba"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "5.7"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailNoCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailUnitCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailQtyCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderNoCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SumLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SumLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SumLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageFooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DetailPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderUnitCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderQtyCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DataLabel As DevExpress.XtraReports.UI.XRLabel
End Class
