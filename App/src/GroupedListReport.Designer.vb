<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GroupedListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the report designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim XrSummary15 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary16 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary17 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary18 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary19 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedListReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailSeparatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PeriodLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.StartDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FromCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ToCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportFooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ReportHeaderTableRowOne = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReportHeaderRowOneCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowOneCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowOneCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowOneCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderTableRowTwo = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReportHeaderRowTwoCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowTwoCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowTwoCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowTwoCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderTableRowThree = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReportHeaderRowThreeCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowThreeCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowThreeCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeaderRowThreeCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooterTotalsTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ReportFooterTotalsRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReportFooterTotalsCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooterTotalsCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooterTotalsCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedDetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.NestedDetailTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NestedDetailCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailTableRowTwo = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NestedDetailRowTwoCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailRowTwoCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailRowTwoCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailRowTwoCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailTableRowThree = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NestedDetailRowThreeCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailRowThreeCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailRowThreeCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailRowThreeCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeaderTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupHeaderCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupFooterTableRowOne = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFooterRowOneCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowOneCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowOneCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowOneCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterTableRowTwo = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFooterRowTwoCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowTwoCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowTwoCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowTwoCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterTableRowThree = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFooterRowThreeCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowThreeCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowThreeCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRowThreeCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterSummaryTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupFooterSummaryRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFooterSummaryCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterSummaryCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterSummaryCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.DetailReportGroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        CType(Me.ReportFooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportFooterTotalsTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NestedDetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFooterSummaryTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabel, Me.DetailSeparatorLine})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 80.8334!
        Me.DetailBand.KeepTogetherWithDetailReports = True
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel
        '
        Me.DetailLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BeginDate")})
        Me.DetailLabel.Dpi = 254.0!
        Me.DetailLabel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 13.22917!)
        Me.DetailLabel.Name = "XrLabel5"
        Me.DetailLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel.SizeF = New System.Drawing.SizeF(1088.026!, 55.56253!)
        Me.DetailLabel.StylePriority.UseFont = False
        Me.DetailLabel.Text = "XrLabel5"
        '
        'DetailSeparatorLine
        '
        Me.DetailSeparatorLine.Dpi = 254.0!
        Me.DetailSeparatorLine.LineWidth = 3.0!
        Me.DetailSeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 8.074442E-05!)
        Me.DetailSeparatorLine.Name = "XrLine5"
        Me.DetailSeparatorLine.SizeF = New System.Drawing.SizeF(1818.865!, 13.22918!)
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 102.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 94.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PeriodLabel, Me.HeaderPanel, Me.ReportTitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 116.4167!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'PeriodLabel
        '
        Me.PeriodLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PeriodLabel.Dpi = 254.0!
        Me.PeriodLabel.LocationFloat = New DevExpress.Utils.PointFloat(426.5308!, 25.00001!)
        Me.PeriodLabel.Name = "XrLabel2"
        Me.PeriodLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PeriodLabel.SizeF = New System.Drawing.SizeF(328.2394!, 55.5625!)
        Me.PeriodLabel.StylePriority.UseBorders = False
        Me.PeriodLabel.Text = "Data Dari Sampai"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.StartDateLabel, Me.FromCaptionLabel, Me.EndDateLabel, Me.ToCaptionLabel})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(790.3633!, 15.60418!)
        Me.HeaderPanel.Name = "XrPanel2"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StartDateLabel.CanGrow = False
        Me.StartDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "{0:d-M-yyyy}")})
        Me.StartDateLabel.Dpi = 254.0!
        Me.StartDateLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.StartDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.StartDateLabel.Name = "XrLabel3"
        Me.StartDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.StartDateLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.StartDateLabel.StylePriority.UseBorders = False
        Me.StartDateLabel.StylePriority.UseFont = False
        Me.StartDateLabel.Text = "XrLabel2"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "Parameter4"
        Me.StartDateParameter.Name = "Parameter4"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "01.03.2016"
        Me.StartDateParameter.Visible = False
        '
        'FromCaptionLabel
        '
        Me.FromCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromCaptionLabel.Dpi = 254.0!
        Me.FromCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.FromCaptionLabel.Name = "XrLabel7"
        Me.FromCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FromCaptionLabel.StylePriority.UseBorders = False
        Me.FromCaptionLabel.Text = "Jatuh Tempo"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.EndDateLabel.CanGrow = False
        Me.EndDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "{0:d-M-yyyy}")})
        Me.EndDateLabel.Dpi = 254.0!
        Me.EndDateLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EndDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.EndDateLabel.Name = "XrLabel8"
        Me.EndDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EndDateLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.EndDateLabel.StylePriority.UseBorders = False
        Me.EndDateLabel.StylePriority.UseFont = False
        Me.EndDateLabel.Text = "XrLabel8"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Parameter5"
        Me.EndDateParameter.Name = "Parameter5"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "01.03.2016"
        Me.EndDateParameter.Visible = False
        '
        'ToCaptionLabel
        '
        Me.ToCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToCaptionLabel.Dpi = 254.0!
        Me.ToCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ToCaptionLabel.Name = "XrLabel10"
        Me.ToCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ToCaptionLabel.StylePriority.UseBorders = False
        Me.ToCaptionLabel.Text = "s/d"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 20.89585!)
        Me.ReportTitleLabel.Name = "XrLabel6"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(369.026!, 66.14584!)
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.StylePriority.UseTextAlignment = False
        Me.ReportTitleLabel.Text = "Aging Analysis In Detail"
        Me.ReportTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportFooterTable, Me.ReportFooterTotalsTable, Me.ReportFooterLabel, Me.ReportFooterLine})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.Expanded = False
        Me.ReportFooterBand.HeightF = 314.8542!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'ReportFooterTable
        '
        Me.ReportFooterTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ReportFooterTable.Dpi = 254.0!
        Me.ReportFooterTable.LocationFloat = New DevExpress.Utils.PointFloat(322.1454!, 119.0625!)
        Me.ReportFooterTable.Name = "XrTable2"
        Me.ReportFooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ReportHeaderTableRowOne, Me.ReportHeaderTableRowTwo, Me.ReportHeaderTableRowThree})
        Me.ReportFooterTable.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.ReportFooterTable.StylePriority.UseBorders = False
        '
        'ReportHeaderTableRowOne
        '
        Me.ReportHeaderTableRowOne.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReportHeaderRowOneCellOne, Me.ReportHeaderRowOneCellTwo, Me.ReportHeaderRowOneCellThree, Me.ReportHeaderRowOneCellFour})
        Me.ReportHeaderTableRowOne.Dpi = 254.0!
        Me.ReportHeaderTableRowOne.Name = "XrTableRow5"
        Me.ReportHeaderTableRowOne.Weight = 1.0R
        '
        'ReportHeaderRowOneCellOne
        '
        Me.ReportHeaderRowOneCellOne.CanGrow = False
        Me.ReportHeaderRowOneCellOne.Dpi = 254.0!
        Me.ReportHeaderRowOneCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.ReportHeaderRowOneCellOne.Name = "XrTableCell10"
        Me.ReportHeaderRowOneCellOne.StylePriority.UseFont = False
        Me.ReportHeaderRowOneCellOne.StylePriority.UseTextAlignment = False
        Me.ReportHeaderRowOneCellOne.Text = "TOTAL"
        Me.ReportHeaderRowOneCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportHeaderRowOneCellOne.Weight = 0.3584720554628501R
        '
        'ReportHeaderRowOneCellTwo
        '
        Me.ReportHeaderRowOneCellTwo.CanGrow = False
        Me.ReportHeaderRowOneCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RkpBrutto")})
        Me.ReportHeaderRowOneCellTwo.Dpi = 254.0!
        Me.ReportHeaderRowOneCellTwo.Name = "XrTableCell12"
        Me.ReportHeaderRowOneCellTwo.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:n2}"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowOneCellTwo.Summary = XrSummary1
        Me.ReportHeaderRowOneCellTwo.Text = "XrTableCell12"
        Me.ReportHeaderRowOneCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowOneCellTwo.Weight = 0.3502501604653558R
        '
        'ReportHeaderRowOneCellThree
        '
        Me.ReportHeaderRowOneCellThree.CanGrow = False
        Me.ReportHeaderRowOneCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Ppn")})
        Me.ReportHeaderRowOneCellThree.Dpi = 254.0!
        Me.ReportHeaderRowOneCellThree.Name = "XrTableCell14"
        Me.ReportHeaderRowOneCellThree.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n2}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowOneCellThree.Summary = XrSummary2
        Me.ReportHeaderRowOneCellThree.Text = "XrTableCell14"
        Me.ReportHeaderRowOneCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowOneCellThree.Weight = 0.34060045963714297R
        '
        'ReportHeaderRowOneCellFour
        '
        Me.ReportHeaderRowOneCellFour.CanGrow = False
        Me.ReportHeaderRowOneCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BruttoPpn")})
        Me.ReportHeaderRowOneCellFour.Dpi = 254.0!
        Me.ReportHeaderRowOneCellFour.Name = "XrTableCell16"
        Me.ReportHeaderRowOneCellFour.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n2}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowOneCellFour.Summary = XrSummary3
        Me.ReportHeaderRowOneCellFour.Text = "XrTableCell16"
        Me.ReportHeaderRowOneCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowOneCellFour.Weight = 0.3374826895039489R
        '
        'ReportHeaderTableRowTwo
        '
        Me.ReportHeaderTableRowTwo.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReportHeaderRowTwoCellOne, Me.ReportHeaderRowTwoCellTwo, Me.ReportHeaderRowTwoCellThree, Me.ReportHeaderRowTwoCellFour})
        Me.ReportHeaderTableRowTwo.Dpi = 254.0!
        Me.ReportHeaderTableRowTwo.Name = "XrTableRow6"
        Me.ReportHeaderTableRowTwo.Weight = 1.0R
        '
        'ReportHeaderRowTwoCellOne
        '
        Me.ReportHeaderRowTwoCellOne.CanGrow = False
        Me.ReportHeaderRowTwoCellOne.Dpi = 254.0!
        Me.ReportHeaderRowTwoCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.ReportHeaderRowTwoCellOne.Name = "XrTableCell11"
        Me.ReportHeaderRowTwoCellOne.StylePriority.UseFont = False
        Me.ReportHeaderRowTwoCellOne.StylePriority.UseTextAlignment = False
        Me.ReportHeaderRowTwoCellOne.Text = "%"
        Me.ReportHeaderRowTwoCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportHeaderRowTwoCellOne.Weight = 0.3584720554628501R
        '
        'ReportHeaderRowTwoCellTwo
        '
        Me.ReportHeaderRowTwoCellTwo.CanGrow = False
        Me.ReportHeaderRowTwoCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctBrutto")})
        Me.ReportHeaderRowTwoCellTwo.Dpi = 254.0!
        Me.ReportHeaderRowTwoCellTwo.Name = "XrTableCell13"
        Me.ReportHeaderRowTwoCellTwo.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowTwoCellTwo.Summary = XrSummary4
        Me.ReportHeaderRowTwoCellTwo.Text = "XrTableCell13"
        Me.ReportHeaderRowTwoCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowTwoCellTwo.Weight = 0.3502501604653558R
        '
        'ReportHeaderRowTwoCellThree
        '
        Me.ReportHeaderRowTwoCellThree.CanGrow = False
        Me.ReportHeaderRowTwoCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctPpn")})
        Me.ReportHeaderRowTwoCellThree.Dpi = 254.0!
        Me.ReportHeaderRowTwoCellThree.Name = "XrTableCell15"
        Me.ReportHeaderRowTwoCellThree.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n2}"
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowTwoCellThree.Summary = XrSummary5
        Me.ReportHeaderRowTwoCellThree.Text = "XrTableCell15"
        Me.ReportHeaderRowTwoCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowTwoCellThree.Weight = 0.3406007307642713R
        '
        'ReportHeaderRowTwoCellFour
        '
        Me.ReportHeaderRowTwoCellFour.CanGrow = False
        Me.ReportHeaderRowTwoCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctTotal")})
        Me.ReportHeaderRowTwoCellFour.Dpi = 254.0!
        Me.ReportHeaderRowTwoCellFour.Name = "XrTableCell17"
        Me.ReportHeaderRowTwoCellFour.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n2}"
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowTwoCellFour.Summary = XrSummary6
        Me.ReportHeaderRowTwoCellFour.Text = "XrTableCell17"
        Me.ReportHeaderRowTwoCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowTwoCellFour.Weight = 0.3374824183768206R
        '
        'ReportHeaderTableRowThree
        '
        Me.ReportHeaderTableRowThree.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReportHeaderRowThreeCellOne, Me.ReportHeaderRowThreeCellTwo, Me.ReportHeaderRowThreeCellThree, Me.ReportHeaderRowThreeCellFour})
        Me.ReportHeaderTableRowThree.Dpi = 254.0!
        Me.ReportHeaderTableRowThree.Name = "XrTableRow1"
        Me.ReportHeaderTableRowThree.Weight = 1.0R
        '
        'ReportHeaderRowThreeCellOne
        '
        Me.ReportHeaderRowThreeCellOne.CanGrow = False
        Me.ReportHeaderRowThreeCellOne.Dpi = 254.0!
        Me.ReportHeaderRowThreeCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.ReportHeaderRowThreeCellOne.Name = "XrTableCell1"
        Me.ReportHeaderRowThreeCellOne.StylePriority.UseFont = False
        Me.ReportHeaderRowThreeCellOne.StylePriority.UseTextAlignment = False
        Me.ReportHeaderRowThreeCellOne.Text = "Tgl.Cetak"
        Me.ReportHeaderRowThreeCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportHeaderRowThreeCellOne.Weight = 0.3584720554628501R
        '
        'ReportHeaderRowThreeCellTwo
        '
        Me.ReportHeaderRowThreeCellTwo.CanGrow = False
        Me.ReportHeaderRowThreeCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PrintDate")})
        Me.ReportHeaderRowThreeCellTwo.Dpi = 254.0!
        Me.ReportHeaderRowThreeCellTwo.Name = "XrTableCell2"
        Me.ReportHeaderRowThreeCellTwo.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n2}"
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowThreeCellTwo.Summary = XrSummary7
        Me.ReportHeaderRowThreeCellTwo.Text = "XrTableCell2"
        Me.ReportHeaderRowThreeCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowThreeCellTwo.Weight = 0.35025029602891994R
        '
        'ReportHeaderRowThreeCellThree
        '
        Me.ReportHeaderRowThreeCellThree.CanGrow = False
        Me.ReportHeaderRowThreeCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PrintTime")})
        Me.ReportHeaderRowThreeCellThree.Dpi = 254.0!
        Me.ReportHeaderRowThreeCellThree.Name = "XrTableCell3"
        Me.ReportHeaderRowThreeCellThree.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:n2}"
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowThreeCellThree.Summary = XrSummary8
        Me.ReportHeaderRowThreeCellThree.Text = "XrTableCell3"
        Me.ReportHeaderRowThreeCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowThreeCellThree.Weight = 0.34060052741892505R
        '
        'ReportHeaderRowThreeCellFour
        '
        Me.ReportHeaderRowThreeCellFour.CanGrow = False
        Me.ReportHeaderRowThreeCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Logo")})
        Me.ReportHeaderRowThreeCellFour.Dpi = 254.0!
        Me.ReportHeaderRowThreeCellFour.Name = "XrTableCell4"
        Me.ReportHeaderRowThreeCellFour.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:n2}"
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportHeaderRowThreeCellFour.Summary = XrSummary9
        Me.ReportHeaderRowThreeCellFour.Text = "XrTableCell4"
        Me.ReportHeaderRowThreeCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportHeaderRowThreeCellFour.Weight = 0.3374824861586027R
        '
        'ReportFooterTotalsTable
        '
        Me.ReportFooterTotalsTable.BackColor = System.Drawing.Color.LightGray
        Me.ReportFooterTotalsTable.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.ReportFooterTotalsTable.Dpi = 254.0!
        Me.ReportFooterTotalsTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterTotalsTable.LocationFloat = New DevExpress.Utils.PointFloat(633.0479!, 40.87493!)
        Me.ReportFooterTotalsTable.Name = "XrTable3"
        Me.ReportFooterTotalsTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ReportFooterTotalsRow})
        Me.ReportFooterTotalsTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.ReportFooterTotalsTable.StylePriority.UseBackColor = False
        Me.ReportFooterTotalsTable.StylePriority.UseBorders = False
        Me.ReportFooterTotalsTable.StylePriority.UseFont = False
        Me.ReportFooterTotalsTable.StylePriority.UseTextAlignment = False
        Me.ReportFooterTotalsTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportFooterTotalsRow
        '
        Me.ReportFooterTotalsRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReportFooterTotalsCellOne, Me.ReportFooterTotalsCellTwo, Me.ReportFooterTotalsCellThree})
        Me.ReportFooterTotalsRow.Dpi = 254.0!
        Me.ReportFooterTotalsRow.Name = "XrTableRow7"
        Me.ReportFooterTotalsRow.Weight = 1.0R
        '
        'ReportFooterTotalsCellOne
        '
        Me.ReportFooterTotalsCellOne.CanGrow = False
        Me.ReportFooterTotalsCellOne.Dpi = 254.0!
        Me.ReportFooterTotalsCellOne.Name = "XrTableCell5"
        Me.ReportFooterTotalsCellOne.StylePriority.UseTextAlignment = False
        Me.ReportFooterTotalsCellOne.Text = "XrTableCell5"
        Me.ReportFooterTotalsCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportFooterTotalsCellOne.Weight = 0.3798793793458103R
        '
        'ReportFooterTotalsCellTwo
        '
        Me.ReportFooterTotalsCellTwo.CanGrow = False
        Me.ReportFooterTotalsCellTwo.Dpi = 254.0!
        Me.ReportFooterTotalsCellTwo.Name = "XrTableCell6"
        Me.ReportFooterTotalsCellTwo.StylePriority.UseTextAlignment = False
        Me.ReportFooterTotalsCellTwo.Text = "Tanggal"
        Me.ReportFooterTotalsCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportFooterTotalsCellTwo.Weight = 0.3694123554584879R
        '
        'ReportFooterTotalsCellThree
        '
        Me.ReportFooterTotalsCellThree.CanGrow = False
        Me.ReportFooterTotalsCellThree.Dpi = 254.0!
        Me.ReportFooterTotalsCellThree.Name = "XrTableCell7"
        Me.ReportFooterTotalsCellThree.StylePriority.UseTextAlignment = False
        Me.ReportFooterTotalsCellThree.Text = "Douments"
        Me.ReportFooterTotalsCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportFooterTotalsCellThree.Weight = 0.3660302614453219R
        '
        'ReportFooterLabel
        '
        Me.ReportFooterLabel.Dpi = 254.0!
        Me.ReportFooterLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(188.5481!, 44.70819!)
        Me.ReportFooterLabel.Name = "XrLabel1"
        Me.ReportFooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel.SizeF = New System.Drawing.SizeF(280.4583!, 62.31249!)
        Me.ReportFooterLabel.StylePriority.UseFont = False
        Me.ReportFooterLabel.Text = "TOTAL SALES"
        '
        'ReportFooterLine
        '
        Me.ReportFooterLine.Dpi = 254.0!
        Me.ReportFooterLine.LineWidth = 3.0!
        Me.ReportFooterLine.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 23.8125!)
        Me.ReportFooterLine.Name = "XrLine2"
        Me.ReportFooterLine.SizeF = New System.Drawing.SizeF(1804.633!, 5.291666!)
        '
        'DetailReportBand
        '
        Me.DetailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetailBand, Me.GroupHeaderBand})
        Me.DetailReportBand.DataMember = "Detail"
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = "DetailReport"
        Me.DetailReportBand.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'NestedDetailBand
        '
        Me.NestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NestedDetailTable})
        Me.NestedDetailBand.Dpi = 254.0!
        Me.NestedDetailBand.HeightF = 182.5625!
        Me.NestedDetailBand.Name = "Detail1"
        '
        'NestedDetailTable
        '
        Me.NestedDetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.NestedDetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.NestedDetailTable.Dpi = 254.0!
        Me.NestedDetailTable.LocationFloat = New DevExpress.Utils.PointFloat(213.924!, 0!)
        Me.NestedDetailTable.Name = "XrTable1"
        Me.NestedDetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.NestedDetailTableRow, Me.NestedDetailTableRowTwo, Me.NestedDetailTableRowThree})
        Me.NestedDetailTable.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.NestedDetailTable.StylePriority.UseBorders = False
        '
        'NestedDetailTableRow
        '
        Me.NestedDetailTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NestedDetailCellOne, Me.NestedDetailCellTwo, Me.NestedDetailCellThree, Me.NestedDetailCellFour})
        Me.NestedDetailTableRow.Dpi = 254.0!
        Me.NestedDetailTableRow.Name = "XrTableRow4"
        Me.NestedDetailTableRow.Weight = 1.0R
        '
        'NestedDetailCellOne
        '
        Me.NestedDetailCellOne.CanGrow = False
        Me.NestedDetailCellOne.Dpi = 254.0!
        Me.NestedDetailCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.NestedDetailCellOne.Name = "XrTableCell8"
        Me.NestedDetailCellOne.StylePriority.UseFont = False
        Me.NestedDetailCellOne.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellOne.Text = "TOTAL"
        Me.NestedDetailCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedDetailCellOne.Weight = 0.3584720554628501R
        '
        'NestedDetailCellTwo
        '
        Me.NestedDetailCellTwo.CanGrow = False
        Me.NestedDetailCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RkpBrutto", "{0:n2}")})
        Me.NestedDetailCellTwo.Dpi = 254.0!
        Me.NestedDetailCellTwo.Name = "XrTableCell9"
        Me.NestedDetailCellTwo.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellTwo.Text = "XrTableCell9"
        Me.NestedDetailCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellTwo.Weight = 0.3502501604653558R
        '
        'NestedDetailCellThree
        '
        Me.NestedDetailCellThree.CanGrow = False
        Me.NestedDetailCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Ppn", "{0:n2}")})
        Me.NestedDetailCellThree.Dpi = 254.0!
        Me.NestedDetailCellThree.Name = "XrTableCell18"
        Me.NestedDetailCellThree.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellThree.Text = "XrTableCell18"
        Me.NestedDetailCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellThree.Weight = 0.34060045963714297R
        '
        'NestedDetailCellFour
        '
        Me.NestedDetailCellFour.CanGrow = False
        Me.NestedDetailCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BruttoPpn", "{0:n2}")})
        Me.NestedDetailCellFour.Dpi = 254.0!
        Me.NestedDetailCellFour.Name = "XrTableCell21"
        Me.NestedDetailCellFour.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:n2}"
        XrSummary10.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.NestedDetailCellFour.Summary = XrSummary10
        Me.NestedDetailCellFour.Text = "XrTableCell21"
        Me.NestedDetailCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellFour.Weight = 0.3374826895039489R
        '
        'NestedDetailTableRowTwo
        '
        Me.NestedDetailTableRowTwo.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NestedDetailRowTwoCellOne, Me.NestedDetailRowTwoCellTwo, Me.NestedDetailRowTwoCellThree, Me.NestedDetailRowTwoCellFour})
        Me.NestedDetailTableRowTwo.Dpi = 254.0!
        Me.NestedDetailTableRowTwo.Name = "XrTableRow2"
        Me.NestedDetailTableRowTwo.Weight = 1.0R
        '
        'NestedDetailRowTwoCellOne
        '
        Me.NestedDetailRowTwoCellOne.CanGrow = False
        Me.NestedDetailRowTwoCellOne.Dpi = 254.0!
        Me.NestedDetailRowTwoCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.NestedDetailRowTwoCellOne.Name = "XrTableCell19"
        Me.NestedDetailRowTwoCellOne.StylePriority.UseFont = False
        Me.NestedDetailRowTwoCellOne.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowTwoCellOne.Text = "%"
        Me.NestedDetailRowTwoCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedDetailRowTwoCellOne.Weight = 0.3584720554628501R
        '
        'NestedDetailRowTwoCellTwo
        '
        Me.NestedDetailRowTwoCellTwo.CanGrow = False
        Me.NestedDetailRowTwoCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctBrutto", "{0:n2}")})
        Me.NestedDetailRowTwoCellTwo.Dpi = 254.0!
        Me.NestedDetailRowTwoCellTwo.Name = "XrLabel9"
        Me.NestedDetailRowTwoCellTwo.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowTwoCellTwo.Text = "XrLabel9"
        Me.NestedDetailRowTwoCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailRowTwoCellTwo.Weight = 0.3502501604653558R
        '
        'NestedDetailRowTwoCellThree
        '
        Me.NestedDetailRowTwoCellThree.CanGrow = False
        Me.NestedDetailRowTwoCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctPpn", "{0:n2}")})
        Me.NestedDetailRowTwoCellThree.Dpi = 254.0!
        Me.NestedDetailRowTwoCellThree.Name = "xrTableCell20"
        Me.NestedDetailRowTwoCellThree.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowTwoCellThree.Text = "xrTableCell20"
        Me.NestedDetailRowTwoCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailRowTwoCellThree.Weight = 0.3406007307642713R
        '
        'NestedDetailRowTwoCellFour
        '
        Me.NestedDetailRowTwoCellFour.CanGrow = False
        Me.NestedDetailRowTwoCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctTotal", "{0:n2}")})
        Me.NestedDetailRowTwoCellFour.Dpi = 254.0!
        Me.NestedDetailRowTwoCellFour.Name = "XrTableCell26"
        Me.NestedDetailRowTwoCellFour.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowTwoCellFour.Text = "XrTableCell26"
        Me.NestedDetailRowTwoCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailRowTwoCellFour.Weight = 0.3374824183768206R
        '
        'NestedDetailTableRowThree
        '
        Me.NestedDetailTableRowThree.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NestedDetailRowThreeCellOne, Me.NestedDetailRowThreeCellTwo, Me.NestedDetailRowThreeCellThree, Me.NestedDetailRowThreeCellFour})
        Me.NestedDetailTableRowThree.Dpi = 254.0!
        Me.NestedDetailTableRowThree.Name = "XrTableRow3"
        Me.NestedDetailTableRowThree.Weight = 1.0R
        '
        'NestedDetailRowThreeCellOne
        '
        Me.NestedDetailRowThreeCellOne.CanGrow = False
        Me.NestedDetailRowThreeCellOne.Dpi = 254.0!
        Me.NestedDetailRowThreeCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.NestedDetailRowThreeCellOne.Name = "XrTableCell22"
        Me.NestedDetailRowThreeCellOne.StylePriority.UseFont = False
        Me.NestedDetailRowThreeCellOne.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowThreeCellOne.Text = "Tgl.Cetak"
        Me.NestedDetailRowThreeCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedDetailRowThreeCellOne.Weight = 0.3584720554628501R
        '
        'NestedDetailRowThreeCellTwo
        '
        Me.NestedDetailRowThreeCellTwo.CanGrow = False
        Me.NestedDetailRowThreeCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PrintDate", "{0:n2}")})
        Me.NestedDetailRowThreeCellTwo.Dpi = 254.0!
        Me.NestedDetailRowThreeCellTwo.Name = "XrTableCell23"
        Me.NestedDetailRowThreeCellTwo.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowThreeCellTwo.Text = "XrTableCell23"
        Me.NestedDetailRowThreeCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailRowThreeCellTwo.Weight = 0.35025029602891994R
        '
        'NestedDetailRowThreeCellThree
        '
        Me.NestedDetailRowThreeCellThree.CanGrow = False
        Me.NestedDetailRowThreeCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PrintTime", "{0:n2}")})
        Me.NestedDetailRowThreeCellThree.Dpi = 254.0!
        Me.NestedDetailRowThreeCellThree.Name = "XrTableCell24"
        Me.NestedDetailRowThreeCellThree.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowThreeCellThree.Text = "XrTableCell24"
        Me.NestedDetailRowThreeCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailRowThreeCellThree.Weight = 0.34060052741892505R
        '
        'NestedDetailRowThreeCellFour
        '
        Me.NestedDetailRowThreeCellFour.CanGrow = False
        Me.NestedDetailRowThreeCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Logo", "{0:n2}")})
        Me.NestedDetailRowThreeCellFour.Dpi = 254.0!
        Me.NestedDetailRowThreeCellFour.Name = "XrTableCell25"
        Me.NestedDetailRowThreeCellFour.StylePriority.UseTextAlignment = False
        Me.NestedDetailRowThreeCellFour.Text = "XrTableCell25"
        Me.NestedDetailRowThreeCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailRowThreeCellFour.Weight = 0.3374824861586027R
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderTitleLabel, Me.GroupHeaderValueLabel, Me.GroupHeaderTable})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Produk_Type_Name", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 75.69421!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'GroupHeaderTitleLabel
        '
        Me.GroupHeaderTitleLabel.Dpi = 254.0!
        Me.GroupHeaderTitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(49.77086!, 17.27422!)
        Me.GroupHeaderTitleLabel.Name = "XrTable4"
        Me.GroupHeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderTitleLabel.SizeF = New System.Drawing.SizeF(148.1667!, 58.42!)
        Me.GroupHeaderTitleLabel.StylePriority.UseFont = False
        Me.GroupHeaderTitleLabel.Text = "XrTable4"
        '
        'GroupHeaderValueLabel
        '
        Me.GroupHeaderValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Satuan")})
        Me.GroupHeaderValueLabel.Dpi = 254.0!
        Me.GroupHeaderValueLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(213.924!, 17.27422!)
        Me.GroupHeaderValueLabel.Name = "XrLabel22"
        Me.GroupHeaderValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderValueLabel.SizeF = New System.Drawing.SizeF(169.3333!, 58.42!)
        Me.GroupHeaderValueLabel.StylePriority.UseFont = False
        Me.GroupHeaderValueLabel.Text = "XrLabel22"
        '
        'GroupHeaderTable
        '
        Me.GroupHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupHeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupHeaderTable.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderTable.Dpi = 254.0!
        Me.GroupHeaderTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(530.1179!, 9.548462!)
        Me.GroupHeaderTable.Name = "XrLabel23"
        Me.GroupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderTableRow})
        Me.GroupHeaderTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.GroupHeaderTable.StylePriority.UseBackColor = False
        Me.GroupHeaderTable.StylePriority.UseBorders = False
        Me.GroupHeaderTable.StylePriority.UseFont = False
        Me.GroupHeaderTable.StylePriority.UseTextAlignment = False
        Me.GroupHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderTableRow
        '
        Me.GroupHeaderTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupHeaderCellOne, Me.GroupHeaderCellTwo, Me.GroupHeaderCellThree})
        Me.GroupHeaderTableRow.Dpi = 254.0!
        Me.GroupHeaderTableRow.Name = "XrTableRow13"
        Me.GroupHeaderTableRow.Weight = 1.0R
        '
        'GroupHeaderCellOne
        '
        Me.GroupHeaderCellOne.CanGrow = False
        Me.GroupHeaderCellOne.Dpi = 254.0!
        Me.GroupHeaderCellOne.Name = "XrTableCell42"
        Me.GroupHeaderCellOne.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellOne.Text = "XrTableCell5"
        Me.GroupHeaderCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellOne.Weight = 0.3798793793458103R
        '
        'GroupHeaderCellTwo
        '
        Me.GroupHeaderCellTwo.CanGrow = False
        Me.GroupHeaderCellTwo.Dpi = 254.0!
        Me.GroupHeaderCellTwo.Name = "XrTableCell43"
        Me.GroupHeaderCellTwo.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellTwo.Text = "Tanggal"
        Me.GroupHeaderCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellTwo.Weight = 0.3694123554584879R
        '
        'GroupHeaderCellThree
        '
        Me.GroupHeaderCellThree.CanGrow = False
        Me.GroupHeaderCellThree.Dpi = 254.0!
        Me.GroupHeaderCellThree.Name = "XrTableCell44"
        Me.GroupHeaderCellThree.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellThree.Text = "Douments"
        Me.GroupHeaderCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupHeaderCellThree.Weight = 0.3660302614453219R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 79.375!
        Me.PageFooterBand.Name = "ReportFooter1"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "{0:dd-MMM-yyyy HH:mm:ss}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1380.678!, 24.99993!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "Style1"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterTable, Me.GroupFooterSummaryTable, Me.GroupFooterLabel, Me.GroupFooterLine})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 277.8125!
        Me.GroupFooterBand.Name = "GroupFooter2"
        '
        'GroupFooterTable
        '
        Me.GroupFooterTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterTable.Dpi = 254.0!
        Me.GroupFooterTable.LocationFloat = New DevExpress.Utils.PointFloat(326.7596!, 95.25002!)
        Me.GroupFooterTable.Name = "XrTable8"
        Me.GroupFooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupFooterTableRowOne, Me.GroupFooterTableRowTwo, Me.GroupFooterTableRowThree})
        Me.GroupFooterTable.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.GroupFooterTable.StylePriority.UseBorders = False
        '
        'GroupFooterTableRowOne
        '
        Me.GroupFooterTableRowOne.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFooterRowOneCellOne, Me.GroupFooterRowOneCellTwo, Me.GroupFooterRowOneCellThree, Me.GroupFooterRowOneCellFour})
        Me.GroupFooterTableRowOne.Dpi = 254.0!
        Me.GroupFooterTableRowOne.Name = "XrTableRow16"
        Me.GroupFooterTableRowOne.Weight = 1.0R
        '
        'GroupFooterRowOneCellOne
        '
        Me.GroupFooterRowOneCellOne.CanGrow = False
        Me.GroupFooterRowOneCellOne.Dpi = 254.0!
        Me.GroupFooterRowOneCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GroupFooterRowOneCellOne.Name = "XrTableCell49"
        Me.GroupFooterRowOneCellOne.StylePriority.UseFont = False
        Me.GroupFooterRowOneCellOne.StylePriority.UseTextAlignment = False
        Me.GroupFooterRowOneCellOne.Text = "TOTAL"
        Me.GroupFooterRowOneCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterRowOneCellOne.Weight = 0.3584720554628501R
        '
        'GroupFooterRowOneCellTwo
        '
        Me.GroupFooterRowOneCellTwo.CanGrow = False
        Me.GroupFooterRowOneCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "RkpBrutto")})
        Me.GroupFooterRowOneCellTwo.Dpi = 254.0!
        Me.GroupFooterRowOneCellTwo.Name = "XrTableCell50"
        Me.GroupFooterRowOneCellTwo.StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:n2}"
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowOneCellTwo.Summary = XrSummary11
        Me.GroupFooterRowOneCellTwo.Text = "XrTableCell50"
        Me.GroupFooterRowOneCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowOneCellTwo.Weight = 0.3502501604653558R
        '
        'GroupFooterRowOneCellThree
        '
        Me.GroupFooterRowOneCellThree.CanGrow = False
        Me.GroupFooterRowOneCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Ppn", "{0:n2}")})
        Me.GroupFooterRowOneCellThree.Dpi = 254.0!
        Me.GroupFooterRowOneCellThree.Name = "XrTableCell51"
        Me.GroupFooterRowOneCellThree.StylePriority.UseTextAlignment = False
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowOneCellThree.Summary = XrSummary12
        Me.GroupFooterRowOneCellThree.Text = "XrTableCell18"
        Me.GroupFooterRowOneCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowOneCellThree.Weight = 0.34060045963714297R
        '
        'GroupFooterRowOneCellFour
        '
        Me.GroupFooterRowOneCellFour.CanGrow = False
        Me.GroupFooterRowOneCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BruttoPpn")})
        Me.GroupFooterRowOneCellFour.Dpi = 254.0!
        Me.GroupFooterRowOneCellFour.Name = "XrTableCell52"
        Me.GroupFooterRowOneCellFour.StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = "{0:n2}"
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowOneCellFour.Summary = XrSummary13
        Me.GroupFooterRowOneCellFour.Text = "XrTableCell52"
        Me.GroupFooterRowOneCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowOneCellFour.Weight = 0.3374826895039489R
        '
        'GroupFooterTableRowTwo
        '
        Me.GroupFooterTableRowTwo.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFooterRowTwoCellOne, Me.GroupFooterRowTwoCellTwo, Me.GroupFooterRowTwoCellThree, Me.GroupFooterRowTwoCellFour})
        Me.GroupFooterTableRowTwo.Dpi = 254.0!
        Me.GroupFooterTableRowTwo.Name = "XrTableRow17"
        Me.GroupFooterTableRowTwo.Weight = 1.0R
        '
        'GroupFooterRowTwoCellOne
        '
        Me.GroupFooterRowTwoCellOne.CanGrow = False
        Me.GroupFooterRowTwoCellOne.Dpi = 254.0!
        Me.GroupFooterRowTwoCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GroupFooterRowTwoCellOne.Name = "XrTableCell53"
        Me.GroupFooterRowTwoCellOne.StylePriority.UseFont = False
        Me.GroupFooterRowTwoCellOne.StylePriority.UseTextAlignment = False
        Me.GroupFooterRowTwoCellOne.Text = "%"
        Me.GroupFooterRowTwoCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterRowTwoCellOne.Weight = 0.3584720554628501R
        '
        'GroupFooterRowTwoCellTwo
        '
        Me.GroupFooterRowTwoCellTwo.CanGrow = False
        Me.GroupFooterRowTwoCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctBrutto")})
        Me.GroupFooterRowTwoCellTwo.Dpi = 254.0!
        Me.GroupFooterRowTwoCellTwo.Name = "XrTableCell54"
        Me.GroupFooterRowTwoCellTwo.StylePriority.UseTextAlignment = False
        XrSummary14.FormatString = "{0:n2}"
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowTwoCellTwo.Summary = XrSummary14
        Me.GroupFooterRowTwoCellTwo.Text = "XrTableCell54"
        Me.GroupFooterRowTwoCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowTwoCellTwo.Weight = 0.3502501604653558R
        '
        'GroupFooterRowTwoCellThree
        '
        Me.GroupFooterRowTwoCellThree.CanGrow = False
        Me.GroupFooterRowTwoCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctPpn")})
        Me.GroupFooterRowTwoCellThree.Dpi = 254.0!
        Me.GroupFooterRowTwoCellThree.Name = "XrTableCell55"
        Me.GroupFooterRowTwoCellThree.StylePriority.UseTextAlignment = False
        XrSummary15.FormatString = "{0:n2}"
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowTwoCellThree.Summary = XrSummary15
        Me.GroupFooterRowTwoCellThree.Text = "XrTableCell55"
        Me.GroupFooterRowTwoCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowTwoCellThree.Weight = 0.3406007307642713R
        '
        'GroupFooterRowTwoCellFour
        '
        Me.GroupFooterRowTwoCellFour.CanGrow = False
        Me.GroupFooterRowTwoCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PctTotal")})
        Me.GroupFooterRowTwoCellFour.Dpi = 254.0!
        Me.GroupFooterRowTwoCellFour.Name = "XrTableCell56"
        Me.GroupFooterRowTwoCellFour.StylePriority.UseTextAlignment = False
        XrSummary16.FormatString = "{0:n2}"
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowTwoCellFour.Summary = XrSummary16
        Me.GroupFooterRowTwoCellFour.Text = "XrTableCell56"
        Me.GroupFooterRowTwoCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowTwoCellFour.Weight = 0.3374824183768206R
        '
        'GroupFooterTableRowThree
        '
        Me.GroupFooterTableRowThree.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFooterRowThreeCellOne, Me.GroupFooterRowThreeCellTwo, Me.GroupFooterRowThreeCellThree, Me.GroupFooterRowThreeCellFour})
        Me.GroupFooterTableRowThree.Dpi = 254.0!
        Me.GroupFooterTableRowThree.Name = "XrTableRow15"
        Me.GroupFooterTableRowThree.Weight = 1.0R
        '
        'GroupFooterRowThreeCellOne
        '
        Me.GroupFooterRowThreeCellOne.CanGrow = False
        Me.GroupFooterRowThreeCellOne.Dpi = 254.0!
        Me.GroupFooterRowThreeCellOne.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GroupFooterRowThreeCellOne.Name = "XrTableCell57"
        Me.GroupFooterRowThreeCellOne.StylePriority.UseFont = False
        Me.GroupFooterRowThreeCellOne.StylePriority.UseTextAlignment = False
        Me.GroupFooterRowThreeCellOne.Text = "Tgl.Cetak"
        Me.GroupFooterRowThreeCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterRowThreeCellOne.Weight = 0.3584720554628501R
        '
        'GroupFooterRowThreeCellTwo
        '
        Me.GroupFooterRowThreeCellTwo.CanGrow = False
        Me.GroupFooterRowThreeCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PrintDate")})
        Me.GroupFooterRowThreeCellTwo.Dpi = 254.0!
        Me.GroupFooterRowThreeCellTwo.Name = "XrTableCell58"
        Me.GroupFooterRowThreeCellTwo.StylePriority.UseTextAlignment = False
        XrSummary17.FormatString = "{0:n2}"
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowThreeCellTwo.Summary = XrSummary17
        Me.GroupFooterRowThreeCellTwo.Text = "XrTableCell58"
        Me.GroupFooterRowThreeCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowThreeCellTwo.Weight = 0.35025029602891994R
        '
        'GroupFooterRowThreeCellThree
        '
        Me.GroupFooterRowThreeCellThree.CanGrow = False
        Me.GroupFooterRowThreeCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PrintTime")})
        Me.GroupFooterRowThreeCellThree.Dpi = 254.0!
        Me.GroupFooterRowThreeCellThree.Name = "XrTableCell59"
        Me.GroupFooterRowThreeCellThree.StylePriority.UseTextAlignment = False
        XrSummary18.FormatString = "{0:n2}"
        XrSummary18.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowThreeCellThree.Summary = XrSummary18
        Me.GroupFooterRowThreeCellThree.Text = "XrTableCell59"
        Me.GroupFooterRowThreeCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowThreeCellThree.Weight = 0.34060052741892505R
        '
        'GroupFooterRowThreeCellFour
        '
        Me.GroupFooterRowThreeCellFour.CanGrow = False
        Me.GroupFooterRowThreeCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Logo")})
        Me.GroupFooterRowThreeCellFour.Dpi = 254.0!
        Me.GroupFooterRowThreeCellFour.Name = "XrTableCell60"
        Me.GroupFooterRowThreeCellFour.StylePriority.UseTextAlignment = False
        XrSummary19.FormatString = "{0:n2}"
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRowThreeCellFour.Summary = XrSummary19
        Me.GroupFooterRowThreeCellFour.Text = "XrTableCell60"
        Me.GroupFooterRowThreeCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRowThreeCellFour.Weight = 0.3374824861586027R
        '
        'GroupFooterSummaryTable
        '
        Me.GroupFooterSummaryTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterSummaryTable.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterSummaryTable.Dpi = 254.0!
        Me.GroupFooterSummaryTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupFooterSummaryTable.LocationFloat = New DevExpress.Utils.PointFloat(637.662!, 17.06241!)
        Me.GroupFooterSummaryTable.Name = "XrTable7"
        Me.GroupFooterSummaryTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupFooterSummaryRow})
        Me.GroupFooterSummaryTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.GroupFooterSummaryTable.StylePriority.UseBackColor = False
        Me.GroupFooterSummaryTable.StylePriority.UseBorders = False
        Me.GroupFooterSummaryTable.StylePriority.UseFont = False
        Me.GroupFooterSummaryTable.StylePriority.UseTextAlignment = False
        Me.GroupFooterSummaryTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupFooterSummaryRow
        '
        Me.GroupFooterSummaryRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFooterSummaryCellOne, Me.GroupFooterSummaryCellTwo, Me.GroupFooterSummaryCellThree})
        Me.GroupFooterSummaryRow.Dpi = 254.0!
        Me.GroupFooterSummaryRow.Name = "XrTableRow18"
        Me.GroupFooterSummaryRow.Weight = 1.0R
        '
        'GroupFooterSummaryCellOne
        '
        Me.GroupFooterSummaryCellOne.CanGrow = False
        Me.GroupFooterSummaryCellOne.Dpi = 254.0!
        Me.GroupFooterSummaryCellOne.Name = "XrTableCell61"
        Me.GroupFooterSummaryCellOne.StylePriority.UseTextAlignment = False
        Me.GroupFooterSummaryCellOne.Text = "XrTableCell5"
        Me.GroupFooterSummaryCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterSummaryCellOne.Weight = 0.3798793793458103R
        '
        'GroupFooterSummaryCellTwo
        '
        Me.GroupFooterSummaryCellTwo.CanGrow = False
        Me.GroupFooterSummaryCellTwo.Dpi = 254.0!
        Me.GroupFooterSummaryCellTwo.Name = "XrTableCell62"
        Me.GroupFooterSummaryCellTwo.StylePriority.UseTextAlignment = False
        Me.GroupFooterSummaryCellTwo.Text = "Tanggal"
        Me.GroupFooterSummaryCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterSummaryCellTwo.Weight = 0.3694123554584879R
        '
        'GroupFooterSummaryCellThree
        '
        Me.GroupFooterSummaryCellThree.CanGrow = False
        Me.GroupFooterSummaryCellThree.Dpi = 254.0!
        Me.GroupFooterSummaryCellThree.Name = "XrTableCell63"
        Me.GroupFooterSummaryCellThree.StylePriority.UseTextAlignment = False
        Me.GroupFooterSummaryCellThree.Text = "Douments"
        Me.GroupFooterSummaryCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterSummaryCellThree.Weight = 0.3660302614453219R
        '
        'GroupFooterLabel
        '
        Me.GroupFooterLabel.Dpi = 254.0!
        Me.GroupFooterLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupFooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(336.0373!, 11.77075!)
        Me.GroupFooterLabel.Name = "XrLabel4"
        Me.GroupFooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel.SizeF = New System.Drawing.SizeF(280.4583!, 62.31249!)
        Me.GroupFooterLabel.StylePriority.UseFont = False
        Me.GroupFooterLabel.Text = "XrLabel4"
        '
        'GroupFooterLine
        '
        Me.GroupFooterLine.Dpi = 254.0!
        Me.GroupFooterLine.LineWidth = 3.0!
        Me.GroupFooterLine.LocationFloat = New DevExpress.Utils.PointFloat(132.3228!, 0!)
        Me.GroupFooterLine.Name = "XrLine4"
        Me.GroupFooterLine.SizeF = New System.Drawing.SizeF(1601.354!, 11.77075!)
        '
        'DetailReportGroupHeaderBand
        '
        Me.DetailReportGroupHeaderBand.Dpi = 254.0!
        Me.DetailReportGroupHeaderBand.Expanded = False
        Me.DetailReportGroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Type", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.DetailReportGroupHeaderBand.HeightF = 0!
        Me.DetailReportGroupHeaderBand.Name = "ReportHeader1"
        '
        'GroupedListReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.DetailReportBand, Me.PageFooterBand, Me.GroupFooterBand, Me.DetailReportGroupHeaderBand})
        Me.DataMember = "M_site"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Account Payable Analysis Jatuh Tempo"
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(104, 132, 102, 94)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "14.1"
        CType(Me.ReportFooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportFooterTotalsTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NestedDetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFooterSummaryTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents NestedDetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents NestedDetailTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedDetailCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupHeaderCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PeriodLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents StartDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FromCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailSeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents NestedDetailTableRowTwo As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedDetailRowTwoCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailRowTwoCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailRowTwoCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailRowTwoCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailTableRowThree As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedDetailRowThreeCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailRowThreeCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailRowThreeCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailRowThreeCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ReportHeaderTableRowOne As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ReportHeaderRowOneCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowOneCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowOneCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowOneCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderTableRowTwo As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ReportHeaderRowTwoCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowTwoCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowTwoCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowTwoCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderTableRowThree As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ReportHeaderRowThreeCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowThreeCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowThreeCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderRowThreeCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooterTotalsTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ReportFooterTotalsRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ReportFooterTotalsCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooterTotalsCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooterTotalsCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupFooterTableRowOne As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFooterRowOneCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowOneCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowOneCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowOneCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterTableRowTwo As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFooterRowTwoCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowTwoCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowTwoCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowTwoCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterTableRowThree As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFooterRowThreeCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowThreeCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowThreeCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRowThreeCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterSummaryTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupFooterSummaryRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFooterSummaryCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterSummaryCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterSummaryCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReportGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
