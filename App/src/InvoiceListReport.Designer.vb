<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class InvoiceListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Report overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceListReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ParametersPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.FromDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FromDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FromCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ToCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GridStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.FirstGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.FirstGroupLine = New DevExpress.XtraReports.UI.XRLine()
        Me.FirstGroupTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FirstGroupValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondGroupTable = New DevExpress.XtraReports.UI.XRTable()
        Me.SecondGroupRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SecondGroupCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.FooterGroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72915!
        Me.DetailBand.Name = CallerVerifier.GetString2(-1144180372)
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
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(434.497!, 0.0!)
        Me.DetailTable.Name = CallerVerifier.GetString2(-1144178504)
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(1479.208!, 51.72915!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailNumberCell, Me.DetailNameCell, Me.DetailCodeCell, Me.DetailAmountCell, Me.DetailPriceCell, Me.DetailTotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = CallerVerifier.GetString2(-1144178551)
        Me.DetailRow.Weight = 1.0R
        '
        'DetailNumberCell
        '
        Me.DetailNumberCell.CanGrow = False
        Me.DetailNumberCell.Dpi = 254.0!
        Me.DetailNumberCell.Name = CallerVerifier.GetString2(-1144177862)
        Me.DetailNumberCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.DetailNumberCell.Summary = XrSummary1
        Me.DetailNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailNumberCell.Weight = 0.15611473549370142R
        '
        'DetailNameCell
        '
        Me.DetailNameCell.CanGrow = False
        Me.DetailNameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144798755), CallerVerifier.GetString2(-1144180126))})
        Me.DetailNameCell.Dpi = 254.0!
        Me.DetailNameCell.Name = CallerVerifier.GetString2(-1144177433)
        Me.DetailNameCell.StylePriority.UseTextAlignment = False
        Me.DetailNameCell.Text = CallerVerifier.GetString2(-1144177433)
        Me.DetailNameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailNameCell.Weight = 0.3320097226669779R
        '
        'DetailCodeCell
        '
        Me.DetailCodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144176804))})
        Me.DetailCodeCell.Dpi = 254.0!
        Me.DetailCodeCell.Name = CallerVerifier.GetString2(-1144177461)
        Me.DetailCodeCell.Text = CallerVerifier.GetString2(-1144178327)
        Me.DetailCodeCell.Weight = 0.3501692309736027R
        '
        'DetailAmountCell
        '
        Me.DetailAmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795751), CallerVerifier.GetString2(-1144179510))})
        Me.DetailAmountCell.Dpi = 254.0!
        Me.DetailAmountCell.Name = CallerVerifier.GetString2(-1144178529)
        Me.DetailAmountCell.StylePriority.UseTextAlignment = False
        Me.DetailAmountCell.Text = CallerVerifier.GetString2(-1144178529)
        Me.DetailAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailAmountCell.Weight = 0.4510383194011971R
        '
        'DetailPriceCell
        '
        Me.DetailPriceCell.CanGrow = False
        Me.DetailPriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795832), CallerVerifier.GetString2(-1144179510))})
        Me.DetailPriceCell.Dpi = 254.0!
        Me.DetailPriceCell.Name = CallerVerifier.GetString2(-1144178597)
        Me.DetailPriceCell.StylePriority.UseTextAlignment = False
        Me.DetailPriceCell.Text = CallerVerifier.GetString2(-1144178597)
        Me.DetailPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailPriceCell.Weight = 0.37181205298051323R
        '
        'DetailTotalCell
        '
        Me.DetailTotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795871), CallerVerifier.GetString2(-1144179510))})
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.Name = CallerVerifier.GetString2(-1144178637)
        Me.DetailTotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.DetailTotalCell.Summary = XrSummary2
        Me.DetailTotalCell.Text = CallerVerifier.GetString2(-1144178637)
        Me.DetailTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailTotalCell.Weight = 0.4239793681108603R
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 48.0!
        Me.TopMarginBand.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 95.0!
        Me.BottomMarginBand.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = CallerVerifier.GetString2(-1144180032)
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.Expanded = False
        Me.ReportFooterBand.HeightF = 34.39583!
        Me.ReportFooterBand.Name = CallerVerifier.GetString2(-1144179827)
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 25.27082!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144179759)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1199.916!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144795900)
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ParametersPanel
        '
        Me.ParametersPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ParametersPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FromDateLabel, Me.FromCaptionLabel, Me.ToDateLabel, Me.ToCaptionLabel})
        Me.ParametersPanel.Dpi = 254.0!
        Me.ParametersPanel.LocationFloat = New DevExpress.Utils.PointFloat(1238.144!, 25.00001!)
        Me.ParametersPanel.Name = CallerVerifier.GetString2(-1144180079)
        Me.ParametersPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.ParametersPanel.StylePriority.UseBorders = False
        '
        'FromDateLabel
        '
        Me.FromDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromDateLabel.CanGrow = False
        Me.FromDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.FromDateParameter, CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144180126))})
        Me.FromDateLabel.Dpi = 254.0!
        Me.FromDateLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.FromDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.FromDateLabel.Name = CallerVerifier.GetString2(-1144180107)
        Me.FromDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromDateLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.FromDateLabel.StylePriority.UseBorders = False
        Me.FromDateLabel.StylePriority.UseFont = False
        Me.FromDateLabel.Text = CallerVerifier.GetString2(-1144180155)
        '
        'FromDateParameter
        '
        Me.FromDateParameter.Description = CallerVerifier.GetString2(-1144180139)
        Me.FromDateParameter.Name = CallerVerifier.GetString2(-1144180139)
        Me.FromDateParameter.Type = GetType(Date)
        Me.FromDateParameter.ValueInfo = CallerVerifier.GetString2(-1144795425)
        Me.FromDateParameter.Visible = False
        '
        'FromCaptionLabel
        '
        Me.FromCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromCaptionLabel.Dpi = 254.0!
        Me.FromCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.FromCaptionLabel.Name = CallerVerifier.GetString2(-1144180215)
        Me.FromCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FromCaptionLabel.StylePriority.UseBorders = False
        Me.FromCaptionLabel.Text = CallerVerifier.GetString2(-1144180199)
        '
        'ToDateLabel
        '
        Me.ToDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToDateLabel.CanGrow = False
        Me.ToDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ToDateParameter, CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144180126))})
        Me.ToDateLabel.Dpi = 254.0!
        Me.ToDateLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ToDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ToDateLabel.Name = CallerVerifier.GetString2(-1144179734)
        Me.ToDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToDateLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ToDateLabel.StylePriority.UseBorders = False
        Me.ToDateLabel.StylePriority.UseFont = False
        Me.ToDateLabel.Text = CallerVerifier.GetString2(-1144179734)
        '
        'ToDateParameter
        '
        Me.ToDateParameter.Description = CallerVerifier.GetString2(-1144179718)
        Me.ToDateParameter.Name = CallerVerifier.GetString2(-1144179718)
        Me.ToDateParameter.Type = GetType(Date)
        Me.ToDateParameter.ValueInfo = CallerVerifier.GetString2(-1144795425)
        Me.ToDateParameter.Visible = False
        '
        'ToCaptionLabel
        '
        Me.ToCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToCaptionLabel.Dpi = 254.0!
        Me.ToCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ToCaptionLabel.Name = CallerVerifier.GetString2(-1144179728)
        Me.ToCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ToCaptionLabel.StylePriority.UseBorders = False
        Me.ToCaptionLabel.Text = CallerVerifier.GetString2(-1144179776)
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 74.08334!
        Me.PageFooterBand.Name = CallerVerifier.GetString2(-1144178046)
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = CallerVerifier.GetString2(-1144178031)
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 24.99993!)
        Me.PageInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GridStyle
        '
        Me.GridStyle.Name = CallerVerifier.GetString2(-1144178084)
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.ParametersPanel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 116.4167!
        Me.PageHeaderBand.Name = CallerVerifier.GetString2(-1144376896)
        '
        'FirstGroupHeader
        '
        Me.FirstGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FirstGroupLine, Me.FirstGroupTitleLabel, Me.FirstGroupValueLabel})
        Me.FirstGroupHeader.Dpi = 254.0!
        Me.FirstGroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144223305), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.FirstGroupHeader.HeightF = 116.4167!
        Me.FirstGroupHeader.Level = 1
        Me.FirstGroupHeader.Name = CallerVerifier.GetString2(-1144786017)
        '
        'FirstGroupLine
        '
        Me.FirstGroupLine.Dpi = 254.0!
        Me.FirstGroupLine.LineWidth = 3.0!
        Me.FirstGroupLine.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 78.29335!)
        Me.FirstGroupLine.Name = CallerVerifier.GetString2(-1144192728)
        Me.FirstGroupLine.SizeF = New System.Drawing.SizeF(1923.0!, 13.12331!)
        '
        'FirstGroupTitleLabel
        '
        Me.FirstGroupTitleLabel.Dpi = 254.0!
        Me.FirstGroupTitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.FirstGroupTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.04167!, 23.54168!)
        Me.FirstGroupTitleLabel.Name = CallerVerifier.GetString2(-1144783801)
        Me.FirstGroupTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FirstGroupTitleLabel.SizeF = New System.Drawing.SizeF(415.3959!, 54.31585!)
        Me.FirstGroupTitleLabel.StylePriority.UseFont = False
        Me.FirstGroupTitleLabel.Text = CallerVerifier.GetString2(-1144281934)
        '
        'FirstGroupValueLabel
        '
        Me.FirstGroupValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144796883))})
        Me.FirstGroupValueLabel.Dpi = 254.0!
        Me.FirstGroupValueLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.FirstGroupValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(465.6667!, 23.54168!)
        Me.FirstGroupValueLabel.Name = CallerVerifier.GetString2(-1144193010)
        Me.FirstGroupValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FirstGroupValueLabel.SizeF = New System.Drawing.SizeF(1391.708!, 54.31584!)
        Me.FirstGroupValueLabel.StylePriority.UseFont = False
        Me.FirstGroupValueLabel.Text = CallerVerifier.GetString2(-1144193010)
        '
        'SecondGroupHeader
        '
        Me.SecondGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SecondGroupTable, Me.SecondGroupTitleLabel, Me.SecondGroupValueLabel, Me.SecondGroupLine})
        Me.SecondGroupHeader.Dpi = 254.0!
        Me.SecondGroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144250686), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.SecondGroupHeader.HeightF = 179.9167!
        Me.SecondGroupHeader.Name = CallerVerifier.GetString2(-1144795483)
        '
        'SecondGroupTable
        '
        Me.SecondGroupTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.SecondGroupTable.BackColor = System.Drawing.Color.LightGray
        Me.SecondGroupTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.SecondGroupTable.Dpi = 254.0!
        Me.SecondGroupTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.SecondGroupTable.LocationFloat = New DevExpress.Utils.PointFloat(434.4971!, 79.37516!)
        Me.SecondGroupTable.Name = CallerVerifier.GetString2(-1144795510)
        Me.SecondGroupTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.SecondGroupRow})
        Me.SecondGroupTable.SizeF = New System.Drawing.SizeF(1479.208!, 100.5416!)
        Me.SecondGroupTable.StylePriority.UseBackColor = False
        Me.SecondGroupTable.StylePriority.UseBorders = False
        Me.SecondGroupTable.StylePriority.UseFont = False
        Me.SecondGroupTable.StylePriority.UseTextAlignment = False
        Me.SecondGroupTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SecondGroupRow
        '
        Me.SecondGroupRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SecondGroupCell1, Me.SecondGroupCell2, Me.SecondGroupCell3, Me.SecondGroupCell4, Me.SecondGroupCell5, Me.SecondGroupCell6})
        Me.SecondGroupRow.Dpi = 254.0!
        Me.SecondGroupRow.Name = CallerVerifier.GetString2(-1144177936)
        Me.SecondGroupRow.Weight = 1.0R
        '
        'SecondGroupCell1
        '
        Me.SecondGroupCell1.CanGrow = False
        Me.SecondGroupCell1.Dpi = 254.0!
        Me.SecondGroupCell1.Name = CallerVerifier.GetString2(-1144177509)
        Me.SecondGroupCell1.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell1.Text = CallerVerifier.GetString2(-1144376843)
        Me.SecondGroupCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.SecondGroupCell1.Weight = 0.15918830565406014R
        '
        'SecondGroupCell2
        '
        Me.SecondGroupCell2.CanGrow = False
        Me.SecondGroupCell2.Dpi = 254.0!
        Me.SecondGroupCell2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!, System.Drawing.FontStyle.Bold)
        Me.SecondGroupCell2.Name = CallerVerifier.GetString2(-1144177695)
        Me.SecondGroupCell2.StylePriority.UseFont = False
        Me.SecondGroupCell2.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell2.Text = CallerVerifier.GetString2(-1144099425)
        Me.SecondGroupCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.SecondGroupCell2.Weight = 0.34416720617869845R
        '
        'SecondGroupCell3
        '
        Me.SecondGroupCell3.CanGrow = False
        Me.SecondGroupCell3.Dpi = 254.0!
        Me.SecondGroupCell3.Name = CallerVerifier.GetString2(-1144177675)
        Me.SecondGroupCell3.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell3.Text = CallerVerifier.GetString2(-1144099841)
        Me.SecondGroupCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.SecondGroupCell3.Weight = 0.3656341537920217R
        '
        'SecondGroupCell4
        '
        Me.SecondGroupCell4.CanGrow = False
        Me.SecondGroupCell4.Dpi = 254.0!
        Me.SecondGroupCell4.Name = CallerVerifier.GetString2(-1144178225)
        Me.SecondGroupCell4.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell4.Text = CallerVerifier.GetString2(-1144795491)
        Me.SecondGroupCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondGroupCell4.Weight = 0.4675536368997018R
        '
        'SecondGroupCell5
        '
        Me.SecondGroupCell5.CanGrow = False
        Me.SecondGroupCell5.Dpi = 254.0!
        Me.SecondGroupCell5.Name = CallerVerifier.GetString2(-1144177978)
        Me.SecondGroupCell5.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell5.Text = CallerVerifier.GetString2(-1144795576)
        Me.SecondGroupCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.SecondGroupCell5.Weight = 0.3854268920866624R
        '
        'SecondGroupCell6
        '
        Me.SecondGroupCell6.CanGrow = False
        Me.SecondGroupCell6.Dpi = 254.0!
        Me.SecondGroupCell6.Name = CallerVerifier.GetString2(-1144177986)
        Me.SecondGroupCell6.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell6.Text = CallerVerifier.GetString2(-1144031158)
        Me.SecondGroupCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.SecondGroupCell6.Weight = 0.4395043089840273R
        '
        'SecondGroupTitleLabel
        '
        Me.SecondGroupTitleLabel.Dpi = 254.0!
        Me.SecondGroupTitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.SecondGroupTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(37.04167!, 14.58164!)
        Me.SecondGroupTitleLabel.Name = CallerVerifier.GetString2(-1144176820)
        Me.SecondGroupTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondGroupTitleLabel.SizeF = New System.Drawing.SizeF(296.3334!, 49.02418!)
        Me.SecondGroupTitleLabel.StylePriority.UseFont = False
        Me.SecondGroupTitleLabel.Text = CallerVerifier.GetString2(-1144250686)
        '
        'SecondGroupValueLabel
        '
        Me.SecondGroupValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144798865))})
        Me.SecondGroupValueLabel.Dpi = 254.0!
        Me.SecondGroupValueLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.SecondGroupValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(354.0862!, 13.12331!)
        Me.SecondGroupValueLabel.Name = CallerVerifier.GetString2(-1144192544)
        Me.SecondGroupValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondGroupValueLabel.SizeF = New System.Drawing.SizeF(1383.772!, 50.4825!)
        Me.SecondGroupValueLabel.StylePriority.UseFont = False
        Me.SecondGroupValueLabel.Text = CallerVerifier.GetString2(-1144192544)
        '
        'SecondGroupLine
        '
        Me.SecondGroupLine.Dpi = 254.0!
        Me.SecondGroupLine.LineWidth = 3.0!
        Me.SecondGroupLine.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.SecondGroupLine.Name = CallerVerifier.GetString2(-1144177169)
        Me.SecondGroupLine.SizeF = New System.Drawing.SizeF(1923.0!, 13.12331!)
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterGroupLabel, Me.TotalAmountLabel, Me.SecondTotalLabel, Me.FooterValueLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 79.375!
        Me.GroupFooter.Name = CallerVerifier.GetString2(-1144376385)
        '
        'FooterGroupLabel
        '
        Me.FooterGroupLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144798865))})
        Me.FooterGroupLabel.Dpi = 254.0!
        Me.FooterGroupLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterGroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 10.50719!)
        Me.FooterGroupLabel.Name = CallerVerifier.GetString2(-1144176772)
        Me.FooterGroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterGroupLabel.SizeF = New System.Drawing.SizeF(970.1722!, 50.4825!)
        Me.FooterGroupLabel.StylePriority.UseFont = False
        Me.FooterGroupLabel.Text = CallerVerifier.GetString2(-1144192544)
        '
        'TotalAmountLabel
        '
        Me.TotalAmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.TotalAmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalAmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795751))})
        Me.TotalAmountLabel.Dpi = 254.0!
        Me.TotalAmountLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.TotalAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1029.191!, 11.90633!)
        Me.TotalAmountLabel.Name = CallerVerifier.GetString2(-1144192919)
        Me.TotalAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalAmountLabel.SizeF = New System.Drawing.SizeF(319.9714!, 49.08332!)
        Me.TotalAmountLabel.StylePriority.UseBackColor = False
        Me.TotalAmountLabel.StylePriority.UseBorders = False
        Me.TotalAmountLabel.StylePriority.UseFont = False
        Me.TotalAmountLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TotalAmountLabel.Summary = XrSummary3
        Me.TotalAmountLabel.Text = CallerVerifier.GetString2(-1144192919)
        Me.TotalAmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SecondTotalLabel
        '
        Me.SecondTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.SecondTotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SecondTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144377289))})
        Me.SecondTotalLabel.Dpi = 254.0!
        Me.SecondTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.SecondTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1612.93!, 11.90633!)
        Me.SecondTotalLabel.Name = CallerVerifier.GetString2(-1144192349)
        Me.SecondTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondTotalLabel.SizeF = New System.Drawing.SizeF(300.7751!, 49.08332!)
        Me.SecondTotalLabel.StylePriority.UseBackColor = False
        Me.SecondTotalLabel.StylePriority.UseBorders = False
        Me.SecondTotalLabel.StylePriority.UseFont = False
        Me.SecondTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondTotalLabel.Summary = XrSummary4
        Me.SecondTotalLabel.Text = CallerVerifier.GetString2(-1144192349)
        Me.SecondTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterValueLabel
        '
        Me.FooterValueLabel.Dpi = 254.0!
        Me.FooterValueLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(1391.254!, 11.90633!)
        Me.FooterValueLabel.Name = CallerVerifier.GetString2(-1144177655)
        Me.FooterValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterValueLabel.SizeF = New System.Drawing.SizeF(169.3333!, 49.08332!)
        Me.FooterValueLabel.StylePriority.UseFont = False
        Me.FooterValueLabel.Text = CallerVerifier.GetString2(-1144177638)
        '
        'InvoiceListReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand, Me.FirstGroupHeader, Me.SecondGroupHeader, Me.GroupFooter})
        Me.DataMember = CallerVerifier.GetString2(-1144192324)
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1144795587)
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(58, 69, 48, 95)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FromDateParameter, Me.ToDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.GridStyle})
        Me.Version = CallerVerifier.GetString2(-1144177252)
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GridStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ToCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FromDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents FromCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FromDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParametersPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents FirstGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents FirstGroupValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents FirstGroupTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents SecondTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterGroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondGroupTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents SecondGroupRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SecondGroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondGroupCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FirstGroupLine As DevExpress.XtraReports.UI.XRLine
End Class
