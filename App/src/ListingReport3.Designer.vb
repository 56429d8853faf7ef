<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListingReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport3))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailIndexCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SelectCheckBox = New DevExpress.XtraReports.UI.XRCheckBox()
        Me.DetailTextCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSizeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailColorCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailWeightCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellSeven = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DateFromLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateToLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SeparatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellSix = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellSix = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellSeven = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageCellEight = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.HintLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateFromParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FieldLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateToParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.HeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.BoldStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72916!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailTable.Name = "XrTable5"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2834.0!, 51.72915!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailIndexCell, Me.PageCellThree, Me.PageCellFour, Me.DetailTextCell, Me.PageCellOne, Me.DetailNumberCell, Me.DetailSizeCell, Me.DetailColorCell, Me.DetailWeightCell, Me.DetailTotalCell, Me.PageCellSeven})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow2"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailIndexCell
        '
        Me.DetailIndexCell.CanGrow = False
        Me.DetailIndexCell.Dpi = 254.0!
        Me.DetailIndexCell.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailIndexCell.Name = "xrrow"
        Me.DetailIndexCell.StylePriority.UseFont = False
        Me.DetailIndexCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.DetailIndexCell.Summary = XrSummary1
        Me.DetailIndexCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailIndexCell.Weight = 0.09199949090397212R
        '
        'PageCellThree
        '
        Me.PageCellThree.Dpi = 254.0!
        Me.PageCellThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[IDESC]")})
        Me.PageCellThree.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PageCellThree.Name = "XrTableCell10"
        Me.PageCellThree.StylePriority.UseFont = False
        Me.PageCellThree.Text = "XrTableCell10"
        Me.PageCellThree.Weight = 0.15569172467718753R
        '
        'PageCellFour
        '
        Me.PageCellFour.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SelectCheckBox})
        Me.PageCellFour.Dpi = 254.0!
        Me.PageCellFour.Name = "XrTableCell35"
        Me.PageCellFour.Text = "XrTableCell35"
        Me.PageCellFour.Weight = 0.08264280391525139R
        '
        'SelectCheckBox
        '
        Me.SelectCheckBox.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SelectCheckBox.Dpi = 254.0!
        Me.SelectCheckBox.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Checked", "If(True = [RowCount],True, False)")})
        Me.SelectCheckBox.LocationFloat = New DevExpress.Utils.PointFloat(23.83164!, 6.538361!)
        Me.SelectCheckBox.Name = "XrCheckBox1"
        Me.SelectCheckBox.SizeF = New System.Drawing.SizeF(42.33331!, 45.19083!)
        Me.SelectCheckBox.StylePriority.UseBorders = False
        '
        'DetailTextCell
        '
        Me.DetailTextCell.CanGrow = False
        Me.DetailTextCell.Dpi = 254.0!
        Me.DetailTextCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[SLCODE]")})
        Me.DetailTextCell.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailTextCell.Name = "XrTableCell3"
        Me.DetailTextCell.StylePriority.UseFont = False
        Me.DetailTextCell.StylePriority.UseTextAlignment = False
        Me.DetailTextCell.Text = "XrTableCell3"
        Me.DetailTextCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailTextCell.TextFormatString = "{0:00}"
        Me.DetailTextCell.Weight = 0.14740233476925996R
        '
        'PageCellOne
        '
        Me.PageCellOne.Dpi = 254.0!
        Me.PageCellOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[IDATE]")})
        Me.PageCellOne.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.PageCellOne.Name = "XrTableCell2"
        Me.PageCellOne.StylePriority.UseFont = False
        Me.PageCellOne.Text = "XrTableCell2"
        Me.PageCellOne.Weight = 0.3149404684283986R
        '
        'DetailNumberCell
        '
        Me.DetailNumberCell.Dpi = 254.0!
        Me.DetailNumberCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[BillNo]")})
        Me.DetailNumberCell.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailNumberCell.Name = "XrTableCell4"
        Me.DetailNumberCell.StylePriority.UseFont = False
        Me.DetailNumberCell.Text = "XrTableCell4"
        Me.DetailNumberCell.Weight = 0.3500861347050514R
        '
        'DetailSizeCell
        '
        Me.DetailSizeCell.Dpi = 254.0!
        Me.DetailSizeCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[PONO]")})
        Me.DetailSizeCell.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailSizeCell.Name = "XrTableCell5"
        Me.DetailSizeCell.StylePriority.UseFont = False
        Me.DetailSizeCell.Text = "XrTableCell5"
        Me.DetailSizeCell.Weight = 0.3640299027966454R
        '
        'DetailColorCell
        '
        Me.DetailColorCell.CanGrow = False
        Me.DetailColorCell.Dpi = 254.0!
        Me.DetailColorCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[PARTYNAME]")})
        Me.DetailColorCell.Name = "XrTableCell6"
        Me.DetailColorCell.StylePriority.UseTextAlignment = False
        Me.DetailColorCell.Text = "XrTableCell6"
        Me.DetailColorCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailColorCell.TextFormatString = "{0:00}"
        Me.DetailColorCell.Weight = 0.19417366497809818R
        '
        'DetailWeightCell
        '
        Me.DetailWeightCell.CanGrow = False
        Me.DetailWeightCell.Dpi = 254.0!
        Me.DetailWeightCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DEPOSITORNAME]")})
        Me.DetailWeightCell.Name = "XrTableCell7"
        Me.DetailWeightCell.StylePriority.UseTextAlignment = False
        Me.DetailWeightCell.Text = "XrTableCell7"
        Me.DetailWeightCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailWeightCell.TextFormatString = "{0:00}"
        Me.DetailWeightCell.Weight = 0.18106111000343028R
        '
        'DetailTotalCell
        '
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[AMOUNTTOBOX]")})
        Me.DetailTotalCell.Name = "XrTableCell8"
        Me.DetailTotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:00}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.DetailTotalCell.Summary = XrSummary2
        Me.DetailTotalCell.Text = "XrTableCell8"
        Me.DetailTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailTotalCell.TextFormatString = "{0:00}"
        Me.DetailTotalCell.Weight = 0.19615878088579122R
        '
        'PageCellSeven
        '
        Me.PageCellSeven.Dpi = 254.0!
        Me.PageCellSeven.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[TRANTYPE]")})
        Me.PageCellSeven.Name = "XrTableCell9"
        Me.PageCellSeven.Text = "XrTableCell9"
        Me.PageCellSeven.Weight = 0.4908897277949025R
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
        Me.BottomMarginBand.HeightF = 95.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DateFromLabel, Me.TotalLabel, Me.GroupLabel, Me.DateToLabel, Me.SeparatorLine})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 132.2917!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'DateFromLabel
        '
        Me.DateFromLabel.BackColor = System.Drawing.Color.LightGray
        Me.DateFromLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DateFromLabel.Dpi = 254.0!
        Me.DateFromLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?xrrow")})
        Me.DateFromLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DateFromLabel.LocationFloat = New DevExpress.Utils.PointFloat(1548.747!, 44.97925!)
        Me.DateFromLabel.Name = "XrLabel1"
        Me.DateFromLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateFromLabel.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.DateFromLabel.StylePriority.UseBackColor = False
        Me.DateFromLabel.StylePriority.UseBorders = False
        Me.DateFromLabel.StylePriority.UseFont = False
        Me.DateFromLabel.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.DateFromLabel.Summary = XrSummary3
        Me.DateFromLabel.Text = "XrLabel1"
        Me.DateFromLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DateFromLabel.TextFormatString = "{0:00}"
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?[IAMOUNT]")})
        Me.TotalLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2076.103!, 44.97925!)
        Me.TotalLabel.Name = "XrLabel2"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(241.8542!, 62.31248!)
        Me.TotalLabel.StylePriority.UseBackColor = False
        Me.TotalLabel.StylePriority.UseBorders = False
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabel.Summary = XrSummary4
        Me.TotalLabel.Text = "XrLabel2"
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalLabel.TextFormatString = "{0:00}"
        '
        'GroupLabel
        '
        Me.GroupLabel.Dpi = 254.0!
        Me.GroupLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(1189.167!, 44.97925!)
        Me.GroupLabel.Name = "XrLabel3"
        Me.GroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.GroupLabel.StylePriority.UseFont = False
        Me.GroupLabel.Text = "- : Total Receipt : -"
        '
        'DateToLabel
        '
        Me.DateToLabel.BackColor = System.Drawing.Color.LightGray
        Me.DateToLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DateToLabel.Dpi = 254.0!
        Me.DateToLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?[ILOCALDISCOUNT]")})
        Me.DateToLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DateToLabel.LocationFloat = New DevExpress.Utils.PointFloat(1858.173!, 44.97925!)
        Me.DateToLabel.Name = "XrLabel4"
        Me.DateToLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateToLabel.SizeF = New System.Drawing.SizeF(217.9296!, 62.31248!)
        Me.DateToLabel.StylePriority.UseBackColor = False
        Me.DateToLabel.StylePriority.UseBorders = False
        Me.DateToLabel.StylePriority.UseFont = False
        Me.DateToLabel.StylePriority.UseTextAlignment = False
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.DateToLabel.Summary = XrSummary5
        Me.DateToLabel.Text = "XrLabel4"
        Me.DateToLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DateToLabel.TextFormatString = "{0:00}"
        '
        'SeparatorLine
        '
        Me.SeparatorLine.Dpi = 254.0!
        Me.SeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(1427.292!, 26.45841!)
        Me.SeparatorLine.Name = "XrLine6"
        Me.SeparatorLine.SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(874.4179!, 25.00001!)
        Me.TitleLabel.Name = "XrLabel5"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "19th Corporate Sale"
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
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 124.3542!)
        Me.HeaderTable.Name = "XrTable1"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2834.0!, 92.60408!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCellOne, Me.PageCellFive, Me.PageCellSix, Me.HeaderCellTwo, Me.PageCellTwo, Me.HeaderCellThree, Me.HeaderCellFour, Me.HeaderCellFive, Me.HeaderCellSix, Me.HeaderCellSeven, Me.PageCellEight})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow1"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCellOne
        '
        Me.HeaderCellOne.CanGrow = False
        Me.HeaderCellOne.Dpi = 254.0!
        Me.HeaderCellOne.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCellOne.Name = "XrRowNo"
        Me.HeaderCellOne.StylePriority.UseFont = False
        Me.HeaderCellOne.StylePriority.UseTextAlignment = False
        Me.HeaderCellOne.Text = "S#"
        Me.HeaderCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCellOne.Weight = 0.09636609796297452R
        '
        'PageCellFive
        '
        Me.PageCellFive.CanGrow = False
        Me.PageCellFive.Dpi = 254.0!
        Me.PageCellFive.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageCellFive.Name = "XrTableCell17"
        Me.PageCellFive.StylePriority.UseFont = False
        Me.PageCellFive.StylePriority.UseTextAlignment = False
        Me.PageCellFive.Text = "Corp Con Code"
        Me.PageCellFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.PageCellFive.Weight = 0.1630813935940357R
        '
        'PageCellSix
        '
        Me.PageCellSix.CanGrow = False
        Me.PageCellSix.Dpi = 254.0!
        Me.PageCellSix.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageCellSix.Multiline = True
        Me.PageCellSix.Name = "XrTableCell33"
        Me.PageCellSix.StylePriority.UseFont = False
        Me.PageCellSix.StylePriority.UseTextAlignment = False
        Me.PageCellSix.Text = "Corporate"
        Me.PageCellSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.PageCellSix.Weight = 0.0865653506592705R
        '
        'HeaderCellTwo
        '
        Me.HeaderCellTwo.CanGrow = False
        Me.HeaderCellTwo.Dpi = 254.0!
        Me.HeaderCellTwo.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCellTwo.Name = "XrTableCell34"
        Me.HeaderCellTwo.StylePriority.UseFont = False
        Me.HeaderCellTwo.StylePriority.UseTextAlignment = False
        Me.HeaderCellTwo.Text = "Bill Date"
        Me.HeaderCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCellTwo.Weight = 0.15439858167844264R
        '
        'PageCellTwo
        '
        Me.PageCellTwo.CanGrow = False
        Me.PageCellTwo.Dpi = 254.0!
        Me.PageCellTwo.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageCellTwo.Name = "XrTableCell36"
        Me.PageCellTwo.StylePriority.UseFont = False
        Me.PageCellTwo.StylePriority.UseTextAlignment = False
        Me.PageCellTwo.Text = "Bill No"
        Me.PageCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.PageCellTwo.Weight = 0.32988874935347506R
        '
        'HeaderCellThree
        '
        Me.HeaderCellThree.CanGrow = False
        Me.HeaderCellThree.Dpi = 254.0!
        Me.HeaderCellThree.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCellThree.Name = "XrTableCell16"
        Me.HeaderCellThree.StylePriority.UseFont = False
        Me.HeaderCellThree.StylePriority.UseTextAlignment = False
        Me.HeaderCellThree.Text = "Po No"
        Me.HeaderCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCellThree.Weight = 0.3667023534754003R
        '
        'HeaderCellFour
        '
        Me.HeaderCellFour.CanGrow = False
        Me.HeaderCellFour.Dpi = 254.0!
        Me.HeaderCellFour.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCellFour.Name = "XrTableCell22"
        Me.HeaderCellFour.StylePriority.UseFont = False
        Me.HeaderCellFour.StylePriority.UseTextAlignment = False
        Me.HeaderCellFour.Text = "Party Name"
        Me.HeaderCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCellFour.Weight = 0.3813082337171277R
        '
        'HeaderCellFive
        '
        Me.HeaderCellFive.CanGrow = False
        Me.HeaderCellFive.Dpi = 254.0!
        Me.HeaderCellFive.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCellFive.Name = "XrTableCell23"
        Me.HeaderCellFive.StylePriority.UseFont = False
        Me.HeaderCellFive.StylePriority.UseTextAlignment = False
        Me.HeaderCellFive.Text = "Depositor Name"
        Me.HeaderCellFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCellFive.Weight = 0.2033897709053798R
        '
        'HeaderCellSix
        '
        Me.HeaderCellSix.CanGrow = False
        Me.HeaderCellSix.Dpi = 254.0!
        Me.HeaderCellSix.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCellSix.Name = "XrTableCell19"
        Me.HeaderCellSix.StylePriority.UseFont = False
        Me.HeaderCellSix.StylePriority.UseTextAlignment = False
        Me.HeaderCellSix.Text = "Amount"
        Me.HeaderCellSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCellSix.Weight = 0.18965469191526346R
        '
        'HeaderCellSeven
        '
        Me.HeaderCellSeven.CanGrow = False
        Me.HeaderCellSeven.Dpi = 254.0!
        Me.HeaderCellSeven.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCellSeven.Name = "XrTableCell20"
        Me.HeaderCellSeven.StylePriority.UseFont = False
        Me.HeaderCellSeven.StylePriority.UseTextAlignment = False
        Me.HeaderCellSeven.Text = "Sign"
        Me.HeaderCellSeven.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCellSeven.Weight = 0.2054689292849196R
        '
        'PageCellEight
        '
        Me.PageCellEight.CanGrow = False
        Me.PageCellEight.Dpi = 254.0!
        Me.PageCellEight.Name = "XrTableCell21"
        Me.PageCellEight.StylePriority.UseTextAlignment = False
        Me.PageCellEight.Text = "Narration"
        Me.PageCellEight.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.PageCellEight.Weight = 0.5141893631040523R
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HintLabel, Me.SubtitleLabel, Me.FieldLabel, Me.HeaderTitleLabel})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1553.104!, 25.00001!)
        Me.HeaderPanel.Name = "XrPanel1"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'HintLabel
        '
        Me.HintLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.HintLabel.CanGrow = False
        Me.HintLabel.Dpi = 254.0!
        Me.HintLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "xreportdate")})
        Me.HintLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.HintLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.HintLabel.Name = "XrTableCell14"
        Me.HintLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HintLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.HintLabel.StylePriority.UseBorders = False
        Me.HintLabel.StylePriority.UseFont = False
        Me.HintLabel.Text = "xrTableCell14"
        Me.HintLabel.TextFormatString = "{0:00}"
        '
        'DateFromParameter
        '
        Me.DateFromParameter.Description = "XrTableCell15"
        Me.DateFromParameter.Name = "XrTableCell15"
        Me.DateFromParameter.Type = GetType(Date)
        Me.DateFromParameter.Visible = False
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SubtitleLabel.Dpi = 254.0!
        Me.SubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.SubtitleLabel.Name = "XrLabel10"
        Me.SubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtitleLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.SubtitleLabel.StylePriority.UseBorders = False
        Me.SubtitleLabel.Text = "Date"
        '
        'FieldLabel
        '
        Me.FieldLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FieldLabel.CanGrow = False
        Me.FieldLabel.Dpi = 254.0!
        Me.FieldLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "xreportdate1")})
        Me.FieldLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FieldLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.FieldLabel.Name = "XrLabel13"
        Me.FieldLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FieldLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.FieldLabel.StylePriority.UseBorders = False
        Me.FieldLabel.StylePriority.UseFont = False
        Me.FieldLabel.Text = "XrLabel13"
        Me.FieldLabel.TextFormatString = "{0:00}"
        '
        'DateToParameter
        '
        Me.DateToParameter.Description = "Parameter1"
        Me.DateToParameter.Name = "Parameter1"
        Me.DateToParameter.Type = GetType(Date)
        Me.DateToParameter.Visible = False
        '
        'HeaderTitleLabel
        '
        Me.HeaderTitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.HeaderTitleLabel.Dpi = 254.0!
        Me.HeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.HeaderTitleLabel.Name = "XrLabel26"
        Me.HeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderTitleLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.HeaderTitleLabel.StylePriority.UseBorders = False
        Me.HeaderTitleLabel.Text = "To"
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 74.08334!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2471.208!, 9.184194!)
        Me.PageInfo.Name = "xrFooter"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = "Page {0} of {1}"
        '
        'BoldStyle
        '
        Me.BoldStyle.Name = "Style2"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.HeaderTable, Me.HeaderPanel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 216.9583!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'ListingReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "23rd Saal Wise Cash Collection"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(85, 50, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.DateFromParameter, Me.DateToParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.BoldStyle})
        Me.Version = "14.2"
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
    Friend WithEvents DetailIndexCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTextCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSizeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailColorCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailWeightCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateFromLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateToLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents BoldStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents HeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FieldLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateFromParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HintLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateToParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SelectCheckBox As DevExpress.XtraReports.UI.XRCheckBox
End Class
