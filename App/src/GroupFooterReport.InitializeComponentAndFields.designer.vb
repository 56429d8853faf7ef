Partial Class GroupFooterReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupFooterReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.FooterPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.Label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Table3 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Table4 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.DividerLine = New DevExpress.XtraReports.UI.XRLine()
        Me.Label09 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label03 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label04 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label05 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label06 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label07 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label08 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label01 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label02 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.Table2 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.AddressLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SignatureLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryTable = New DevExpress.XtraReports.UI.XRTable()
        Me.SummaryRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SummaryCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ItemRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ItemCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ClosingCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondItemRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SecondItemCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondItemCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondItemCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.FooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Table1 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell01 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell02 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell03 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell04 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell05 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell06 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell07 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell08 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell09 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterBand2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.CustomerLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.Table3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterPanel, Me.DetailPanel, Me.Table3, Me.Table4})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 464.4792!
        Me.DetailBand.KeepTogetherWithDetailReports = True
        Me.DetailBand.Name = CallerVerifier.GetString2(-1142414422)
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FooterPanel
        '
        Me.FooterPanel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FooterPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TotalLabel, Me.AmountLabel, Me.PageLabel, Me.DateLabel, Me.SubtitleLabel, Me.TitleLabel})
        Me.FooterPanel.Dpi = 254.0!
        Me.FooterPanel.LocationFloat = New DevExpress.Utils.PointFloat(1380.678!, 118.9566!)
        Me.FooterPanel.Name = CallerVerifier.GetString2(-1144784454)
        Me.FooterPanel.SizeF = New System.Drawing.SizeF(709.0562!, 334.9392!)
        Me.FooterPanel.StylePriority.UseBorders = False
        '
        'TotalLabel
        '
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.0!)
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(19.61234!, 67.43919!)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144180215)
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(324.9894!, 42.43915!)
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1142414401)
        '
        'AmountLabel
        '
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.0!)
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(19.61234!, 25.00001!)
        Me.AmountLabel.Name = CallerVerifier.GetString2(-1144180107)
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(324.9894!, 42.43915!)
        Me.AmountLabel.StylePriority.UseFont = False
        Me.AmountLabel.Text = CallerVerifier.GetString2(-1142414442)
        '
        'PageLabel
        '
        Me.PageLabel.Dpi = 254.0!
        Me.PageLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.0!)
        Me.PageLabel.LocationFloat = New DevExpress.Utils.PointFloat(19.61234!, 109.8784!)
        Me.PageLabel.Name = CallerVerifier.GetString2(-1144179734)
        Me.PageLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel.SizeF = New System.Drawing.SizeF(324.9894!, 42.43916!)
        Me.PageLabel.StylePriority.UseFont = False
        Me.PageLabel.Text = CallerVerifier.GetString2(-1142414513)
        '
        'DateLabel
        '
        Me.DateLabel.Dpi = 254.0!
        Me.DateLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414556))})
        Me.DateLabel.LocationFloat = New DevExpress.Utils.PointFloat(344.6017!, 25.00001!)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144799208)
        Me.DateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateLabel.SizeF = New System.Drawing.SizeF(343.9583!, 42.43915!)
        Me.DateLabel.Text = CallerVerifier.GetString2(-1144799208)
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Dpi = 254.0!
        Me.SubtitleLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414563))})
        Me.SubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(344.6017!, 67.43919!)
        Me.SubtitleLabel.Name = CallerVerifier.GetString2(-1144799224)
        Me.SubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtitleLabel.SizeF = New System.Drawing.SizeF(343.9583!, 42.43915!)
        Me.SubtitleLabel.Text = CallerVerifier.GetString2(-1144799224)
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414092))})
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(344.6017!, 109.8784!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144799192)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(343.9583!, 42.43915!)
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144799192)
        '
        'DetailPanel
        '
        Me.DetailPanel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label10, Me.Label27, Me.Label28, Me.Label29, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label14, Me.Label26, Me.Label11, Me.Label12, Me.Label13, Me.Label19})
        Me.DetailPanel.Dpi = 254.0!
        Me.DetailPanel.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 118.9566!)
        Me.DetailPanel.Name = CallerVerifier.GetString2(-1144180079)
        Me.DetailPanel.SizeF = New System.Drawing.SizeF(1354.711!, 334.9392!)
        Me.DetailPanel.StylePriority.UseBorders = False
        '
        'Label10
        '
        Me.Label10.Dpi = 254.0!
        Me.Label10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414169))})
        Me.Label10.LocationFloat = New DevExpress.Utils.PointFloat(172.6731!, 140.5467!)
        Me.Label10.Name = CallerVerifier.GetString2(-1144192919)
        Me.Label10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label10.SizeF = New System.Drawing.SizeF(256.6458!, 44.36748!)
        Me.Label10.Text = CallerVerifier.GetString2(-1144192919)
        '
        'Label27
        '
        Me.Label27.Dpi = 254.0!
        Me.Label27.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414184))})
        Me.Label27.LocationFloat = New DevExpress.Utils.PointFloat(1218.673!, 227.3535!)
        Me.Label27.Name = CallerVerifier.GetString2(-1144784202)
        Me.Label27.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label27.SizeF = New System.Drawing.SizeF(122.7651!, 44.36749!)
        Me.Label27.Text = CallerVerifier.GetString2(-1144784202)
        '
        'Label28
        '
        Me.Label28.Dpi = 254.0!
        Me.Label28.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414221))})
        Me.Label28.LocationFloat = New DevExpress.Utils.PointFloat(815.6104!, 229.2818!)
        Me.Label28.Name = CallerVerifier.GetString2(-1144180155)
        Me.Label28.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label28.SizeF = New System.Drawing.SizeF(321.2026!, 44.36749!)
        Me.Label28.Text = CallerVerifier.GetString2(-1144180155)
        '
        'Label29
        '
        Me.Label29.Dpi = 254.0!
        Me.Label29.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414294))})
        Me.Label29.LocationFloat = New DevExpress.Utils.PointFloat(299.6731!, 229.2818!)
        Me.Label29.Name = CallerVerifier.GetString2(-1144784320)
        Me.Label29.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label29.SizeF = New System.Drawing.SizeF(357.1863!, 44.36749!)
        Me.Label29.Text = CallerVerifier.GetString2(-1144784320)
        '
        'Label20
        '
        Me.Label20.Dpi = 254.0!
        Me.Label20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414309))})
        Me.Label20.LocationFloat = New DevExpress.Utils.PointFloat(299.6731!, 184.9143!)
        Me.Label20.Name = CallerVerifier.GetString2(-1144784366)
        Me.Label20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label20.SizeF = New System.Drawing.SizeF(682.6238!, 44.36749!)
        Me.Label20.Text = CallerVerifier.GetString2(-1144784366)
        '
        'Label21
        '
        Me.Label21.Dpi = 254.0!
        Me.Label21.LocationFloat = New DevExpress.Utils.PointFloat(1141.398!, 227.3534!)
        Me.Label21.Name = CallerVerifier.GetString2(-1144783902)
        Me.Label21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label21.SizeF = New System.Drawing.SizeF(68.79163!, 42.43915!)
        Me.Label21.Text = CallerVerifier.GetString2(-1142413880)
        '
        'Label22
        '
        Me.Label22.Dpi = 254.0!
        Me.Label22.LocationFloat = New DevExpress.Utils.PointFloat(10.58337!, 277.3425!)
        Me.Label22.Name = CallerVerifier.GetString2(-1144176711)
        Me.Label22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label22.SizeF = New System.Drawing.SizeF(269.875!, 42.43915!)
        Me.Label22.Text = CallerVerifier.GetString2(-1142413861)
        '
        'Label23
        '
        Me.Label23.Dpi = 254.0!
        Me.Label23.LocationFloat = New DevExpress.Utils.PointFloat(675.3813!, 231.2101!)
        Me.Label23.Name = CallerVerifier.GetString2(-1144176759)
        Me.Label23.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label23.SizeF = New System.Drawing.SizeF(140.2291!, 42.43915!)
        Me.Label23.Text = CallerVerifier.GetString2(-1143053871)
        '
        'Label24
        '
        Me.Label24.Dpi = 254.0!
        Me.Label24.LocationFloat = New DevExpress.Utils.PointFloat(10.58467!, 227.3534!)
        Me.Label24.Name = CallerVerifier.GetString2(-1144784060)
        Me.Label24.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label24.SizeF = New System.Drawing.SizeF(269.875!, 42.43915!)
        Me.Label24.Text = CallerVerifier.GetString2(-1142413896)
        '
        'Label25
        '
        Me.Label25.Dpi = 254.0!
        Me.Label25.LocationFloat = New DevExpress.Utils.PointFloat(10.58337!, 184.9143!)
        Me.Label25.Name = CallerVerifier.GetString2(-1144784044)
        Me.Label25.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label25.SizeF = New System.Drawing.SizeF(281.6445!, 42.43915!)
        Me.Label25.Text = CallerVerifier.GetString2(-1142413973)
        '
        'Label15
        '
        Me.Label15.Dpi = 254.0!
        Me.Label15.LocationFloat = New DevExpress.Utils.PointFloat(453.1316!, 142.4751!)
        Me.Label15.Name = CallerVerifier.GetString2(-1144783672)
        Me.Label15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label15.SizeF = New System.Drawing.SizeF(140.5542!, 42.43913!)
        Me.Label15.Text = CallerVerifier.GetString2(-1142414004)
        '
        'Label16
        '
        Me.Label16.Dpi = 254.0!
        Me.Label16.LocationFloat = New DevExpress.Utils.PointFloat(10.58337!, 140.5467!)
        Me.Label16.Name = CallerVerifier.GetString2(-1144783656)
        Me.Label16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label16.SizeF = New System.Drawing.SizeF(150.8125!, 42.43915!)
        Me.Label16.Text = CallerVerifier.GetString2(-1142413995)
        '
        'Label17
        '
        Me.Label17.Dpi = 254.0!
        Me.Label17.LocationFloat = New DevExpress.Utils.PointFloat(10.58337!, 95.46172!)
        Me.Label17.Name = CallerVerifier.GetString2(-1144176772)
        Me.Label17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label17.SizeF = New System.Drawing.SizeF(269.875!, 42.43915!)
        Me.Label17.Text = CallerVerifier.GetString2(-1142414024)
        '
        'Label18
        '
        Me.Label18.Dpi = 254.0!
        Me.Label18.LocationFloat = New DevExpress.Utils.PointFloat(10.58337!, 53.02252!)
        Me.Label18.Name = CallerVerifier.GetString2(-1144176820)
        Me.Label18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label18.SizeF = New System.Drawing.SizeF(269.875!, 42.43915!)
        Me.Label18.Text = CallerVerifier.GetString2(-1143053647)
        '
        'Label14
        '
        Me.Label14.Dpi = 254.0!
        Me.Label14.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142414049))})
        Me.Label14.LocationFloat = New DevExpress.Utils.PointFloat(299.6731!, 10.58333!)
        Me.Label14.Name = CallerVerifier.GetString2(-1144192544)
        Me.Label14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label14.SizeF = New System.Drawing.SizeF(343.9583!, 42.43915!)
        Me.Label14.Text = CallerVerifier.GetString2(-1144192544)
        '
        'Label26
        '
        Me.Label26.Dpi = 254.0!
        Me.Label26.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413606))})
        Me.Label26.LocationFloat = New DevExpress.Utils.PointFloat(299.6731!, 277.3425!)
        Me.Label26.Name = CallerVerifier.GetString2(-1144784218)
        Me.Label26.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label26.SizeF = New System.Drawing.SizeF(424.3901!, 44.36749!)
        Me.Label26.Text = CallerVerifier.GetString2(-1144784218)
        '
        'Label11
        '
        Me.Label11.Dpi = 254.0!
        Me.Label11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413677))})
        Me.Label11.LocationFloat = New DevExpress.Utils.PointFloat(606.5895!, 137.9009!)
        Me.Label11.Name = CallerVerifier.GetString2(-1144177655)
        Me.Label11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label11.SizeF = New System.Drawing.SizeF(481.5417!, 44.36734!)
        Me.Label11.Text = CallerVerifier.GetString2(-1144177655)
        '
        'Label12
        '
        Me.Label12.Dpi = 254.0!
        Me.Label12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413708))})
        Me.Label12.LocationFloat = New DevExpress.Utils.PointFloat(299.6731!, 95.46172!)
        Me.Label12.Name = CallerVerifier.GetString2(-1144192349)
        Me.Label12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label12.SizeF = New System.Drawing.SizeF(682.625!, 42.43915!)
        Me.Label12.Text = CallerVerifier.GetString2(-1144192349)
        '
        'Label13
        '
        Me.Label13.Dpi = 254.0!
        Me.Label13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413767))})
        Me.Label13.LocationFloat = New DevExpress.Utils.PointFloat(299.672!, 53.02252!)
        Me.Label13.Name = CallerVerifier.GetString2(-1144192957)
        Me.Label13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label13.SizeF = New System.Drawing.SizeF(682.625!, 42.43915!)
        Me.Label13.Text = CallerVerifier.GetString2(-1144192957)
        '
        'Label19
        '
        Me.Label19.Dpi = 254.0!
        Me.Label19.LocationFloat = New DevExpress.Utils.PointFloat(10.58337!, 10.58333!)
        Me.Label19.Name = CallerVerifier.GetString2(-1144178889)
        Me.Label19.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label19.SizeF = New System.Drawing.SizeF(269.875!, 42.43915!)
        Me.Label19.Text = CallerVerifier.GetString2(-1142413336)
        '
        'Table3
        '
        Me.Table3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table3.Dpi = 254.0!
        Me.Table3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 50.27083!)
        Me.Table3.Name = CallerVerifier.GetString2(-1144178504)
        Me.Table3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row3})
        Me.Table3.SizeF = New System.Drawing.SizeF(1740.958!, 50.27083!)
        Me.Table3.StylePriority.UseBorders = False
        '
        'Row3
        '
        Me.Row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell25, Me.Cell26, Me.Cell27, Me.Cell28, Me.Cell29})
        Me.Row3.Dpi = 254.0!
        Me.Row3.Name = CallerVerifier.GetString2(-1144178551)
        Me.Row3.Weight = 1.0R
        '
        'Cell25
        '
        Me.Cell25.Dpi = 254.0!
        Me.Cell25.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413361))})
        Me.Cell25.Name = CallerVerifier.GetString2(-1144178006)
        Me.Cell25.Text = CallerVerifier.GetString2(-1144178006)
        Me.Cell25.Weight = 1.5780783121163606R
        '
        'Cell26
        '
        Me.Cell26.Dpi = 254.0!
        Me.Cell26.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413358))})
        Me.Cell26.Name = CallerVerifier.GetString2(-1144177986)
        Me.Cell26.StylePriority.UseTextAlignment = False
        Me.Cell26.Text = CallerVerifier.GetString2(-1144177986)
        Me.Cell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell26.Weight = 0.3887673415332048R
        '
        'Cell27
        '
        Me.Cell27.Dpi = 254.0!
        Me.Cell27.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797814))})
        Me.Cell27.Name = CallerVerifier.GetString2(-1144177794)
        Me.Cell27.StylePriority.UseTextAlignment = False
        Me.Cell27.Text = CallerVerifier.GetString2(-1144177794)
        Me.Cell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell27.TextFormatString = CallerVerifier.GetString2(-1144180126)
        Me.Cell27.Weight = 0.44682946509837973R
        '
        'Cell28
        '
        Me.Cell28.Dpi = 254.0!
        Me.Cell28.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142400994))})
        Me.Cell28.Name = CallerVerifier.GetString2(-1144177854)
        Me.Cell28.Text = CallerVerifier.GetString2(-1144177854)
        Me.Cell28.Weight = 0.24058530363104405R
        '
        'Cell29
        '
        Me.Cell29.Dpi = 254.0!
        Me.Cell29.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142400543))})
        Me.Cell29.Name = CallerVerifier.GetString2(-1144177862)
        Me.Cell29.StylePriority.UseTextAlignment = False
        Me.Cell29.Text = CallerVerifier.GetString2(-1144177862)
        Me.Cell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell29.Weight = 0.3457395776210108R
        '
        'Table4
        '
        Me.Table4.BackColor = System.Drawing.Color.Gainsboro
        Me.Table4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table4.Dpi = 254.0!
        Me.Table4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Table4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.Table4.Name = CallerVerifier.GetString2(-1144177945)
        Me.Table4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row4})
        Me.Table4.SizeF = New System.Drawing.SizeF(1741.961!, 50.27084!)
        Me.Table4.StylePriority.UseBackColor = False
        Me.Table4.StylePriority.UseBorders = False
        Me.Table4.StylePriority.UseFont = False
        '
        'Row4
        '
        Me.Row4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell30, Me.Cell31, Me.Cell32, Me.Cell33, Me.Cell34})
        Me.Row4.Dpi = 254.0!
        Me.Row4.Name = CallerVerifier.GetString2(-1144177936)
        Me.Row4.Weight = 1.0R
        '
        'Cell30
        '
        Me.Cell30.Dpi = 254.0!
        Me.Cell30.Name = CallerVerifier.GetString2(-1144177509)
        Me.Cell30.Text = CallerVerifier.GetString2(-1143053435)
        Me.Cell30.Weight = 1.634999817375123R
        '
        'Cell31
        '
        Me.Cell31.Dpi = 254.0!
        Me.Cell31.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Cell31.Name = CallerVerifier.GetString2(-1144177695)
        Me.Cell31.StylePriority.UseFont = False
        Me.Cell31.StylePriority.UseTextAlignment = False
        Me.Cell31.Text = CallerVerifier.GetString2(-1142413407)
        Me.Cell31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell31.Weight = 0.40279033924162494R
        '
        'Cell32
        '
        Me.Cell32.Dpi = 254.0!
        Me.Cell32.Name = CallerVerifier.GetString2(-1144177675)
        Me.Cell32.StylePriority.UseTextAlignment = False
        Me.Cell32.Text = CallerVerifier.GetString2(-1142413428)
        Me.Cell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell32.Weight = 0.462209843383252R
        '
        'Cell33
        '
        Me.Cell33.Dpi = 254.0!
        Me.Cell33.Name = CallerVerifier.GetString2(-1144177703)
        Me.Cell33.StylePriority.UseTextAlignment = False
        Me.Cell33.Text = CallerVerifier.GetString2(-1142413463)
        Me.Cell33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell33.Weight = 0.25179057456924697R
        '
        'Cell34
        '
        Me.Cell34.Dpi = 254.0!
        Me.Cell34.Name = CallerVerifier.GetString2(-1144177978)
        Me.Cell34.StylePriority.UseTextAlignment = False
        Me.Cell34.Text = CallerVerifier.GetString2(-1142413448)
        Me.Cell34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell34.Weight = 0.35820927164138294R
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 60.0!
        Me.TopMarginBand.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 80.77091!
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
        Me.ReportFooterBand.HeightF = 314.8542!
        Me.ReportFooterBand.Name = CallerVerifier.GetString2(-1144179827)
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 60.85417!
        Me.PageFooterBand.Name = CallerVerifier.GetString2(-1144178046)
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2427.97!, 6.538361!)
        Me.PageInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = CallerVerifier.GetString2(-1144178031)
        '
        'ControlStyle
        '
        Me.ControlStyle.Name = CallerVerifier.GetString2(-1144178084)
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DividerLine, Me.Label09, Me.Label03, Me.Label04, Me.Label05, Me.Label06, Me.Label07, Me.Label08, Me.Label01, Me.Label02})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 250.2725!
        Me.PageHeaderBand.Name = CallerVerifier.GetString2(-1144376896)
        '
        'DividerLine
        '
        Me.DividerLine.Dpi = 254.0!
        Me.DividerLine.LocationFloat = New DevExpress.Utils.PointFloat(10.58463!, 231.6458!)
        Me.DividerLine.Name = CallerVerifier.GetString2(-1144192728)
        Me.DividerLine.SizeF = New System.Drawing.SizeF(2783.417!, 5.291687!)
        '
        'Label09
        '
        Me.Label09.Dpi = 254.0!
        Me.Label09.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144938677))})
        Me.Label09.LocationFloat = New DevExpress.Utils.PointFloat(1380.678!, 172.6141!)
        Me.Label09.Name = CallerVerifier.GetString2(-1144783801)
        Me.Label09.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label09.SizeF = New System.Drawing.SizeF(301.625!, 48.44838!)
        Me.Label09.Text = CallerVerifier.GetString2(-1144783801)
        '
        'Label03
        '
        Me.Label03.Dpi = 254.0!
        Me.Label03.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144938710))})
        Me.Label03.LocationFloat = New DevExpress.Utils.PointFloat(1380.678!, 127.4233!)
        Me.Label03.Name = CallerVerifier.GetString2(-1144192830)
        Me.Label03.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label03.SizeF = New System.Drawing.SizeF(576.7917!, 45.19086!)
        Me.Label03.Text = CallerVerifier.GetString2(-1144192830)
        '
        'Label04
        '
        Me.Label04.Dpi = 254.0!
        Me.Label04.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144938745))})
        Me.Label04.LocationFloat = New DevExpress.Utils.PointFloat(606.5907!, 172.6141!)
        Me.Label04.Name = CallerVerifier.GetString2(-1144192887)
        Me.Label04.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label04.SizeF = New System.Drawing.SizeF(254.0!, 48.44838!)
        Me.Label04.Text = CallerVerifier.GetString2(-1144192887)
        '
        'Label05
        '
        Me.Label05.Dpi = 254.0!
        Me.Label05.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143054106))})
        Me.Label05.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 172.6142!)
        Me.Label05.Name = CallerVerifier.GetString2(-1144180479)
        Me.Label05.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label05.SizeF = New System.Drawing.SizeF(568.8711!, 48.4483!)
        Me.Label05.Text = CallerVerifier.GetString2(-1144180479)
        '
        'Label06
        '
        Me.Label06.Dpi = 254.0!
        Me.Label06.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143054139))})
        Me.Label06.LocationFloat = New DevExpress.Utils.PointFloat(1114.942!, 127.4233!)
        Me.Label06.Name = CallerVerifier.GetString2(-1144178348)
        Me.Label06.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label06.SizeF = New System.Drawing.SizeF(254.0!, 45.19086!)
        Me.Label06.Text = CallerVerifier.GetString2(-1144178348)
        '
        'Label07
        '
        Me.Label07.Dpi = 254.0!
        Me.Label07.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143054148))})
        Me.Label07.LocationFloat = New DevExpress.Utils.PointFloat(606.5893!, 127.4233!)
        Me.Label07.Name = CallerVerifier.GetString2(-1144192871)
        Me.Label07.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label07.SizeF = New System.Drawing.SizeF(492.1249!, 45.19084!)
        Me.Label07.Text = CallerVerifier.GetString2(-1144192871)
        '
        'Label08
        '
        Me.Label08.Dpi = 254.0!
        Me.Label08.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143054191))})
        Me.Label08.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 82.23251!)
        Me.Label08.Name = CallerVerifier.GetString2(-1144179759)
        Me.Label08.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label08.SizeF = New System.Drawing.SizeF(568.871!, 45.19082!)
        Me.Label08.Text = CallerVerifier.GetString2(-1144179759)
        '
        'Label01
        '
        Me.Label01.Dpi = 254.0!
        Me.Label01.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143054260))})
        Me.Label01.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 127.4233!)
        Me.Label01.Name = CallerVerifier.GetString2(-1144193010)
        Me.Label01.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label01.SizeF = New System.Drawing.SizeF(568.871!, 45.19084!)
        Me.Label01.Text = CallerVerifier.GetString2(-1144193010)
        '
        'Label02
        '
        Me.Label02.Dpi = 254.0!
        Me.Label02.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797731))})
        Me.Label02.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 20.0!)
        Me.Label02.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 0.0!)
        Me.Label02.Name = CallerVerifier.GetString2(-1144180011)
        Me.Label02.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label02.SizeF = New System.Drawing.SizeF(1941.771!, 82.23251!)
        Me.Label02.StylePriority.UseFont = False
        Me.Label02.Text = CallerVerifier.GetString2(-1144180011)
        '
        'DetailReportBand
        '
        Me.DetailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetailBand, Me.GroupFooterBand, Me.GroupHeaderBand})
        Me.DetailReportBand.DataMember = CallerVerifier.GetString2(-1142413501)
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = CallerVerifier.GetString2(-1144819403)
        '
        'NestedDetailBand
        '
        Me.NestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table2})
        Me.NestedDetailBand.Dpi = 254.0!
        Me.NestedDetailBand.HeightF = 50.27083!
        Me.NestedDetailBand.Name = CallerVerifier.GetString2(-1144178514)
        '
        'Table2
        '
        Me.Table2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.Table2.BorderColor = System.Drawing.Color.Gray
        Me.Table2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table2.Dpi = 254.0!
        Me.Table2.LocationFloat = New DevExpress.Utils.PointFloat(0.001251539!, 0.0!)
        Me.Table2.Name = CallerVerifier.GetString2(-1144192527)
        Me.Table2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row2})
        Me.Table2.SizeF = New System.Drawing.SizeF(2729.593!, 50.27083!)
        Me.Table2.StylePriority.UseBorderColor = False
        Me.Table2.StylePriority.UseBorders = False
        '
        'Row2
        '
        Me.Row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell13, Me.Cell14, Me.Cell15, Me.Cell16, Me.Cell17, Me.Cell18, Me.Cell19, Me.Cell20, Me.Cell21, Me.Cell22, Me.Cell23, Me.Cell24})
        Me.Row2.Dpi = 254.0!
        Me.Row2.Name = CallerVerifier.GetString2(-1144178271)
        Me.Row2.Weight = 1.0R
        '
        'Cell13
        '
        Me.Cell13.CanGrow = False
        Me.Cell13.Dpi = 254.0!
        Me.Cell13.Name = CallerVerifier.GetString2(-1144178182)
        Me.Cell13.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell13.Summary = XrSummary1
        Me.Cell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell13.Weight = 0.1039919797114225R
        '
        'Cell14
        '
        Me.Cell14.CanGrow = False
        Me.Cell14.Dpi = 254.0!
        Me.Cell14.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413536))})
        Me.Cell14.Name = CallerVerifier.GetString2(-1144178212)
        Me.Cell14.StylePriority.UseTextAlignment = False
        Me.Cell14.Text = CallerVerifier.GetString2(-1144178212)
        Me.Cell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell14.Weight = 0.21432603401642578R
        '
        'Cell15
        '
        Me.Cell15.CanGrow = False
        Me.Cell15.Dpi = 254.0!
        Me.Cell15.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413543))})
        Me.Cell15.Name = CallerVerifier.GetString2(-1144192269)
        Me.Cell15.Text = CallerVerifier.GetString2(-1144192269)
        Me.Cell15.Weight = 0.9954226588528614R
        '
        'Cell16
        '
        Me.Cell16.CanGrow = False
        Me.Cell16.Dpi = 254.0!
        Me.Cell16.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413066))})
        Me.Cell16.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.0!)
        Me.Cell16.Name = CallerVerifier.GetString2(-1144192630)
        Me.Cell16.StylePriority.UseFont = False
        Me.Cell16.StylePriority.UseTextAlignment = False
        Me.Cell16.Text = CallerVerifier.GetString2(-1144192630)
        Me.Cell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell16.Weight = 0.12330180398508495R
        '
        'Cell17
        '
        Me.Cell17.CanGrow = False
        Me.Cell17.Dpi = 254.0!
        Me.Cell17.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142278340))})
        Me.Cell17.Name = CallerVerifier.GetString2(-1144178307)
        Me.Cell17.StylePriority.UseTextAlignment = False
        Me.Cell17.Text = CallerVerifier.GetString2(-1144178307)
        Me.Cell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell17.TextFormatString = CallerVerifier.GetString2(-1144795367)
        Me.Cell17.Weight = 0.17961908466483578R
        '
        'Cell18
        '
        Me.Cell18.CanGrow = False
        Me.Cell18.Dpi = 254.0!
        Me.Cell18.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413139))})
        Me.Cell18.Name = CallerVerifier.GetString2(-1144178327)
        Me.Cell18.StylePriority.UseTextAlignment = False
        Me.Cell18.Text = CallerVerifier.GetString2(-1144178327)
        Me.Cell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell18.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell18.Weight = 0.1997457230538337R
        '
        'Cell19
        '
        Me.Cell19.CanGrow = False
        Me.Cell19.Dpi = 254.0!
        Me.Cell19.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413182))})
        Me.Cell19.Name = CallerVerifier.GetString2(-1144178641)
        Me.Cell19.StylePriority.UseTextAlignment = False
        Me.Cell19.Text = CallerVerifier.GetString2(-1144178641)
        Me.Cell19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell19.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell19.Weight = 0.2368992140793199R
        '
        'Cell20
        '
        Me.Cell20.CanGrow = False
        Me.Cell20.Dpi = 254.0!
        Me.Cell20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413199))})
        Me.Cell20.Name = CallerVerifier.GetString2(-1144177814)
        Me.Cell20.StylePriority.UseTextAlignment = False
        Me.Cell20.Text = CallerVerifier.GetString2(-1144177814)
        Me.Cell20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell20.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell20.Weight = 0.14038487739451844R
        '
        'Cell21
        '
        Me.Cell21.CanGrow = False
        Me.Cell21.Dpi = 254.0!
        Me.Cell21.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413224))})
        Me.Cell21.Name = CallerVerifier.GetString2(-1144177747)
        Me.Cell21.StylePriority.UseTextAlignment = False
        Me.Cell21.Text = CallerVerifier.GetString2(-1144177747)
        Me.Cell21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell21.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell21.Weight = 0.16260362561992722R
        '
        'Cell22
        '
        Me.Cell22.CanGrow = False
        Me.Cell22.Dpi = 254.0!
        Me.Cell22.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191447))})
        Me.Cell22.Name = CallerVerifier.GetString2(-1144177834)
        Me.Cell22.StylePriority.UseTextAlignment = False
        Me.Cell22.Text = CallerVerifier.GetString2(-1144177834)
        Me.Cell22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell22.TextFormatString = CallerVerifier.GetString2(-1144376801)
        Me.Cell22.Weight = 0.09468043625727032R
        '
        'Cell23
        '
        Me.Cell23.CanGrow = False
        Me.Cell23.Dpi = 254.0!
        Me.Cell23.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413261))})
        Me.Cell23.Name = CallerVerifier.GetString2(-1144192656)
        Me.Cell23.StylePriority.UseTextAlignment = False
        Me.Cell23.Text = CallerVerifier.GetString2(-1144192656)
        Me.Cell23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell23.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell23.Weight = 0.1780399738571209R
        '
        'Cell24
        '
        Me.Cell24.CanGrow = False
        Me.Cell24.Dpi = 254.0!
        Me.Cell24.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142413288))})
        Me.Cell24.Name = CallerVerifier.GetString2(-1144178569)
        Me.Cell24.StylePriority.UseTextAlignment = False
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.Cell24.Summary = XrSummary2
        Me.Cell24.Text = CallerVerifier.GetString2(-1144178569)
        Me.Cell24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell24.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell24.Weight = 0.23636603200546677R
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.AddressLabel, Me.NoteLabel, Me.SignatureLabel, Me.SummaryTable, Me.HeaderTable, Me.FooterTable})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 343.9583!
        Me.GroupFooterBand.Name = CallerVerifier.GetString2(-1142412801)
        '
        'AddressLabel
        '
        Me.AddressLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.AddressLabel.Dpi = 254.0!
        Me.AddressLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412863))})
        Me.AddressLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.AddressLabel.LocationFloat = New DevExpress.Utils.PointFloat(2414.181!, 277.8125!)
        Me.AddressLabel.Name = CallerVerifier.GetString2(-1144784626)
        Me.AddressLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AddressLabel.SizeF = New System.Drawing.SizeF(315.4133!, 55.56253!)
        Me.AddressLabel.StylePriority.UseBorders = False
        Me.AddressLabel.StylePriority.UseFont = False
        Me.AddressLabel.StylePriority.UseTextAlignment = False
        Me.AddressLabel.Text = CallerVerifier.GetString2(-1144784626)
        Me.AddressLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.AddressLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'NoteLabel
        '
        Me.NoteLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.NoteLabel.Dpi = 254.0!
        Me.NoteLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412920))})
        Me.NoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(267.2304!, 97.89584!)
        Me.NoteLabel.Name = CallerVerifier.GetString2(-1144799176)
        Me.NoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NoteLabel.SizeF = New System.Drawing.SizeF(278.2341!, 55.56252!)
        Me.NoteLabel.StylePriority.UseBorders = False
        Me.NoteLabel.StylePriority.UseTextAlignment = False
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1144799176)
        Me.NoteLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NoteLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'SignatureLabel
        '
        Me.SignatureLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SignatureLabel.Dpi = 254.0!
        Me.SignatureLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412929))})
        Me.SignatureLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.001251539!, 97.89584!)
        Me.SignatureLabel.Name = CallerVerifier.GetString2(-1144178409)
        Me.SignatureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SignatureLabel.SizeF = New System.Drawing.SizeF(267.2292!, 55.56252!)
        Me.SignatureLabel.StylePriority.UseBorders = False
        Me.SignatureLabel.StylePriority.UseTextAlignment = False
        Me.SignatureLabel.Text = CallerVerifier.GetString2(-1144178409)
        Me.SignatureLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SignatureLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'SummaryTable
        '
        Me.SummaryTable.BackColor = System.Drawing.Color.Gainsboro
        Me.SummaryTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SummaryTable.Dpi = 254.0!
        Me.SummaryTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryTable.LocationFloat = New DevExpress.Utils.PointFloat(0.001251539!, 0.0!)
        Me.SummaryTable.Name = CallerVerifier.GetString2(-1144179822)
        Me.SummaryTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.SummaryRow})
        Me.SummaryTable.SizeF = New System.Drawing.SizeF(545.4633!, 97.89584!)
        Me.SummaryTable.StylePriority.UseBackColor = False
        Me.SummaryTable.StylePriority.UseBorders = False
        Me.SummaryTable.StylePriority.UseFont = False
        '
        'SummaryRow
        '
        Me.SummaryRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SummaryCell1, Me.SummaryCell2})
        Me.SummaryRow.Dpi = 254.0!
        Me.SummaryRow.Name = CallerVerifier.GetString2(-1144178157)
        Me.SummaryRow.Weight = 1.0R
        '
        'SummaryCell1
        '
        Me.SummaryCell1.Dpi = 254.0!
        Me.SummaryCell1.Name = CallerVerifier.GetString2(-1144178849)
        Me.SummaryCell1.StylePriority.UseTextAlignment = False
        Me.SummaryCell1.Text = CallerVerifier.GetString2(-1142412994)
        Me.SummaryCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell1.Weight = 0.9946064722589772R
        '
        'SummaryCell2
        '
        Me.SummaryCell2.Dpi = 254.0!
        Me.SummaryCell2.Name = CallerVerifier.GetString2(-1142413039)
        Me.SummaryCell2.StylePriority.UseTextAlignment = False
        Me.SummaryCell2.Text = CallerVerifier.GetString2(-1142412571)
        Me.SummaryCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell2.Weight = 1.035566243176213R
        '
        'HeaderTable
        '
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(988.6362!, 97.89584!)
        Me.HeaderTable.Name = CallerVerifier.GetString2(-1144177553)
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ItemRow, Me.HeaderRow, Me.SecondItemRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(1740.958!, 166.6875!)
        Me.HeaderTable.StylePriority.UseBorders = False
        '
        'ItemRow
        '
        Me.ItemRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ItemCell1, Me.ItemCell2, Me.ItemCell3, Me.ItemCell4, Me.ItemCell5, Me.ClosingCell})
        Me.ItemRow.Dpi = 254.0!
        Me.ItemRow.Name = CallerVerifier.GetString2(-1144192604)
        Me.ItemRow.Weight = 1.0R
        '
        'ItemCell1
        '
        Me.ItemCell1.Dpi = 254.0!
        Me.ItemCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412602))})
        Me.ItemCell1.Name = CallerVerifier.GetString2(-1144179482)
        Me.ItemCell1.StylePriority.UseTextAlignment = False
        Me.ItemCell1.Text = CallerVerifier.GetString2(-1144179482)
        Me.ItemCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell1.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ItemCell1.Weight = 0.3316686834264295R
        '
        'ItemCell2
        '
        Me.ItemCell2.Dpi = 254.0!
        Me.ItemCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412635))})
        Me.ItemCell2.Name = CallerVerifier.GetString2(-1144179558)
        Me.ItemCell2.StylePriority.UseTextAlignment = False
        Me.ItemCell2.Text = CallerVerifier.GetString2(-1144179558)
        Me.ItemCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell2.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ItemCell2.Weight = 0.548342263604369R
        '
        'ItemCell3
        '
        Me.ItemCell3.Dpi = 254.0!
        Me.ItemCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412650))})
        Me.ItemCell3.Name = CallerVerifier.GetString2(-1144179673)
        Me.ItemCell3.StylePriority.UseTextAlignment = False
        Me.ItemCell3.Text = CallerVerifier.GetString2(-1144179673)
        Me.ItemCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell3.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ItemCell3.Weight = 0.4545844596675833R
        '
        'ItemCell4
        '
        Me.ItemCell4.Dpi = 254.0!
        Me.ItemCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412709))})
        Me.ItemCell4.Name = CallerVerifier.GetString2(-1144179688)
        Me.ItemCell4.StylePriority.UseTextAlignment = False
        Me.ItemCell4.Text = CallerVerifier.GetString2(-1144179688)
        Me.ItemCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell4.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ItemCell4.Weight = 0.5628046509217832R
        '
        'ItemCell5
        '
        Me.ItemCell5.Dpi = 254.0!
        Me.ItemCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412798))})
        Me.ItemCell5.Name = CallerVerifier.GetString2(-1144179326)
        Me.ItemCell5.StylePriority.UseTextAlignment = False
        Me.ItemCell5.Text = CallerVerifier.GetString2(-1144179326)
        Me.ItemCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell5.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ItemCell5.Weight = 0.5590831778315027R
        '
        'ClosingCell
        '
        Me.ClosingCell.Dpi = 254.0!
        Me.ClosingCell.Name = CallerVerifier.GetString2(-1144179415)
        Me.ClosingCell.Weight = 0.5435167645483323R
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = CallerVerifier.GetString2(-1144192574)
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412295))})
        Me.HeaderCell1.Name = CallerVerifier.GetString2(-1144177441)
        Me.HeaderCell1.StylePriority.UseTextAlignment = False
        Me.HeaderCell1.Text = CallerVerifier.GetString2(-1144177441)
        Me.HeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell1.TextFormatString = CallerVerifier.GetString2(-1144376801)
        Me.HeaderCell1.Weight = 0.3316686834264295R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412336))})
        Me.HeaderCell2.Name = CallerVerifier.GetString2(-1144179856)
        Me.HeaderCell2.StylePriority.UseTextAlignment = False
        Me.HeaderCell2.Text = CallerVerifier.GetString2(-1144179856)
        Me.HeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell2.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.HeaderCell2.Weight = 0.548342263604369R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412415))})
        Me.HeaderCell3.Name = CallerVerifier.GetString2(-1144177481)
        Me.HeaderCell3.StylePriority.UseTextAlignment = False
        Me.HeaderCell3.Text = CallerVerifier.GetString2(-1144177481)
        Me.HeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell3.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.HeaderCell3.Weight = 0.4545844596675833R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412426))})
        Me.HeaderCell4.Name = CallerVerifier.GetString2(-1144177587)
        Me.HeaderCell4.StylePriority.UseTextAlignment = False
        Me.HeaderCell4.Text = CallerVerifier.GetString2(-1144177587)
        Me.HeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell4.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.HeaderCell4.Weight = 0.5628046509217832R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412295))})
        Me.HeaderCell5.Name = CallerVerifier.GetString2(-1144177583)
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = CallerVerifier.GetString2(-1144177583)
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell5.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.HeaderCell5.Weight = 0.5590831778315027R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Name = CallerVerifier.GetString2(-1144177627)
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell6.Weight = 0.5435167645483323R
        '
        'SecondItemRow
        '
        Me.SecondItemRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SecondItemCell1, Me.SecondItemCell2, Me.SecondItemCell3, Me.ItemCell6, Me.ItemCell7, Me.ItemCell8})
        Me.SecondItemRow.Dpi = 254.0!
        Me.SecondItemRow.Name = CallerVerifier.GetString2(-1144192670)
        Me.SecondItemRow.Weight = 1.0R
        '
        'SecondItemCell1
        '
        Me.SecondItemCell1.Dpi = 254.0!
        Me.SecondItemCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412483))})
        Me.SecondItemCell1.Name = CallerVerifier.GetString2(-1144178956)
        Me.SecondItemCell1.StylePriority.UseTextAlignment = False
        Me.SecondItemCell1.Text = CallerVerifier.GetString2(-1144178956)
        Me.SecondItemCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondItemCell1.TextFormatString = CallerVerifier.GetString2(-1144376801)
        Me.SecondItemCell1.Weight = 0.3316686834264295R
        '
        'SecondItemCell2
        '
        Me.SecondItemCell2.Dpi = 254.0!
        Me.SecondItemCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412516))})
        Me.SecondItemCell2.Name = CallerVerifier.GetString2(-1144179027)
        Me.SecondItemCell2.StylePriority.UseTextAlignment = False
        Me.SecondItemCell2.Text = CallerVerifier.GetString2(-1144179027)
        Me.SecondItemCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondItemCell2.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.SecondItemCell2.Weight = 0.548342263604369R
        '
        'SecondItemCell3
        '
        Me.SecondItemCell3.Dpi = 254.0!
        Me.SecondItemCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412083))})
        Me.SecondItemCell3.Name = CallerVerifier.GetString2(-1144179117)
        Me.SecondItemCell3.StylePriority.UseTextAlignment = False
        Me.SecondItemCell3.Text = CallerVerifier.GetString2(-1144179117)
        Me.SecondItemCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondItemCell3.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.SecondItemCell3.Weight = 0.4545844596675833R
        '
        'ItemCell6
        '
        Me.ItemCell6.Dpi = 254.0!
        Me.ItemCell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412110))})
        Me.ItemCell6.Name = CallerVerifier.GetString2(-1144178716)
        Me.ItemCell6.StylePriority.UseTextAlignment = False
        Me.ItemCell6.Text = CallerVerifier.GetString2(-1144178716)
        Me.ItemCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell6.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ItemCell6.Weight = 0.5628046509217832R
        '
        'ItemCell7
        '
        Me.ItemCell7.Dpi = 254.0!
        Me.ItemCell7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142412167))})
        Me.ItemCell7.Name = CallerVerifier.GetString2(-1144178815)
        Me.ItemCell7.StylePriority.UseTextAlignment = False
        Me.ItemCell7.Text = CallerVerifier.GetString2(-1144178815)
        Me.ItemCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell7.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ItemCell7.Weight = 0.5590831778315027R
        '
        'ItemCell8
        '
        Me.ItemCell8.Dpi = 254.0!
        Me.ItemCell8.Name = CallerVerifier.GetString2(-1144178869)
        Me.ItemCell8.StylePriority.UseTextAlignment = False
        Me.ItemCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell8.Weight = 0.5435167645483323R
        '
        'FooterTable
        '
        Me.FooterTable.BackColor = System.Drawing.Color.Gainsboro
        Me.FooterTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FooterTable.Dpi = 254.0!
        Me.FooterTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FooterTable.LocationFloat = New DevExpress.Utils.PointFloat(987.6329!, 0.0!)
        Me.FooterTable.Name = CallerVerifier.GetString2(-1144178174)
        Me.FooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FooterRow})
        Me.FooterTable.SizeF = New System.Drawing.SizeF(1741.961!, 97.89584!)
        Me.FooterTable.StylePriority.UseBackColor = False
        Me.FooterTable.StylePriority.UseBorders = False
        Me.FooterTable.StylePriority.UseFont = False
        '
        'FooterRow
        '
        Me.FooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterCell1, Me.FooterCell2, Me.FooterCell3, Me.FooterCell4, Me.FooterCell6, Me.FooterCell5})
        Me.FooterRow.Dpi = 254.0!
        Me.FooterRow.Name = CallerVerifier.GetString2(-1144192757)
        Me.FooterRow.Weight = 1.0R
        '
        'FooterCell1
        '
        Me.FooterCell1.Dpi = 254.0!
        Me.FooterCell1.Name = CallerVerifier.GetString2(-1144177433)
        Me.FooterCell1.StylePriority.UseTextAlignment = False
        Me.FooterCell1.Text = CallerVerifier.GetString2(-1142412208)
        Me.FooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell1.Weight = 0.3454234609033726R
        '
        'FooterCell2
        '
        Me.FooterCell2.Dpi = 254.0!
        Me.FooterCell2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.0!, System.Drawing.FontStyle.Bold)
        Me.FooterCell2.Name = CallerVerifier.GetString2(-1144177461)
        Me.FooterCell2.StylePriority.UseFont = False
        Me.FooterCell2.StylePriority.UseTextAlignment = False
        Me.FooterCell2.Text = CallerVerifier.GetString2(-1142412237)
        Me.FooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell2.Weight = 0.568120827159071R
        '
        'FooterCell3
        '
        Me.FooterCell3.Dpi = 254.0!
        Me.FooterCell3.Name = CallerVerifier.GetString2(-1144178529)
        Me.FooterCell3.StylePriority.UseTextAlignment = False
        Me.FooterCell3.Text = CallerVerifier.GetString2(-1142412260)
        Me.FooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell3.Weight = 0.47098079227969014R
        '
        'FooterCell4
        '
        Me.FooterCell4.Dpi = 254.0!
        Me.FooterCell4.Name = CallerVerifier.GetString2(-1144178589)
        Me.FooterCell4.StylePriority.UseTextAlignment = False
        Me.FooterCell4.Text = CallerVerifier.GetString2(-1144376666)
        Me.FooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell4.Weight = 0.5831065720514254R
        '
        'FooterCell6
        '
        Me.FooterCell6.Dpi = 254.0!
        Me.FooterCell6.Name = CallerVerifier.GetString2(-1144178637)
        Me.FooterCell6.StylePriority.UseTextAlignment = False
        Me.FooterCell6.Text = CallerVerifier.GetString2(-1142411789)
        Me.FooterCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell6.Weight = 0.5792477707976047R
        '
        'FooterCell5
        '
        Me.FooterCell5.Dpi = 254.0!
        Me.FooterCell5.Name = CallerVerifier.GetString2(-1144178597)
        Me.FooterCell5.StylePriority.UseTextAlignment = False
        Me.FooterCell5.Text = CallerVerifier.GetString2(-1142411816)
        Me.FooterCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell5.Weight = 0.5631204230194663R
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table1})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.HeightF = 105.8333!
        Me.GroupHeaderBand.Name = CallerVerifier.GetString2(-1142411841)
        Me.GroupHeaderBand.RepeatEveryPage = True
        '
        'Table1
        '
        Me.Table1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.Table1.BackColor = System.Drawing.Color.LightGray
        Me.Table1.BorderColor = System.Drawing.Color.Gray
        Me.Table1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Table1.Dpi = 254.0!
        Me.Table1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Table1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.Table1.Name = CallerVerifier.GetString2(-1144192710)
        Me.Table1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row1})
        Me.Table1.SizeF = New System.Drawing.SizeF(2729.594!, 105.8333!)
        Me.Table1.StylePriority.UseBackColor = False
        Me.Table1.StylePriority.UseBorderColor = False
        Me.Table1.StylePriority.UseBorders = False
        Me.Table1.StylePriority.UseFont = False
        Me.Table1.StylePriority.UseTextAlignment = False
        Me.Table1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Row1
        '
        Me.Row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell01, Me.Cell02, Me.Cell03, Me.Cell04, Me.Cell05, Me.Cell06, Me.Cell07, Me.Cell08, Me.Cell09, Me.Cell10, Me.Cell11, Me.Cell12})
        Me.Row1.Dpi = 254.0!
        Me.Row1.Name = CallerVerifier.GetString2(-1144178681)
        Me.Row1.Weight = 1.0R
        '
        'Cell01
        '
        Me.Cell01.CanGrow = False
        Me.Cell01.Dpi = 254.0!
        Me.Cell01.Name = CallerVerifier.GetString2(-1144192743)
        Me.Cell01.StylePriority.UseTextAlignment = False
        Me.Cell01.Text = CallerVerifier.GetString2(-1144376843)
        Me.Cell01.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell01.Weight = 0.10892779962988045R
        '
        'Cell02
        '
        Me.Cell02.CanGrow = False
        Me.Cell02.Dpi = 254.0!
        Me.Cell02.Name = CallerVerifier.GetString2(-1144178667)
        Me.Cell02.StylePriority.UseTextAlignment = False
        Me.Cell02.Text = CallerVerifier.GetString2(-1144246835)
        Me.Cell02.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell02.Weight = 0.2244995803838031R
        '
        'Cell03
        '
        Me.Cell03.CanGrow = False
        Me.Cell03.Dpi = 254.0!
        Me.Cell03.Name = CallerVerifier.GetString2(-1144192274)
        Me.Cell03.StylePriority.UseTextAlignment = False
        Me.Cell03.Text = CallerVerifier.GetString2(-1144246832)
        Me.Cell03.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell03.Weight = 1.0426680532420463R
        '
        'Cell04
        '
        Me.Cell04.CanGrow = False
        Me.Cell04.Dpi = 254.0!
        Me.Cell04.Name = CallerVerifier.GetString2(-1144177743)
        Me.Cell04.StylePriority.UseTextAlignment = False
        Me.Cell04.Text = CallerVerifier.GetString2(-1144212449)
        Me.Cell04.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell04.Weight = 0.1291533608961022R
        '
        'Cell05
        '
        Me.Cell05.CanGrow = False
        Me.Cell05.Dpi = 254.0!
        Me.Cell05.Name = CallerVerifier.GetString2(-1144178225)
        Me.Cell05.StylePriority.UseTextAlignment = False
        Me.Cell05.Text = CallerVerifier.GetString2(-1144234618)
        Me.Cell05.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell05.Weight = 0.18814508158450513R
        '
        'Cell06
        '
        Me.Cell06.CanGrow = False
        Me.Cell06.Dpi = 254.0!
        Me.Cell06.Name = CallerVerifier.GetString2(-1144178300)
        Me.Cell06.StylePriority.UseTextAlignment = False
        Me.Cell06.Text = CallerVerifier.GetString2(-1144234542)
        Me.Cell06.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell06.Weight = 0.20922618480279187R
        '
        'Cell07
        '
        Me.Cell07.CanGrow = False
        Me.Cell07.Dpi = 254.0!
        Me.Cell07.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.Cell07.Multiline = True
        Me.Cell07.Name = CallerVerifier.GetString2(-1144192560)
        Me.Cell07.StylePriority.UseFont = False
        Me.Cell07.StylePriority.UseTextAlignment = False
        Me.Cell07.Text = CallerVerifier.GetString2(-1143394979)
        Me.Cell07.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell07.Weight = 0.24814309900574272R
        '
        'Cell08
        '
        Me.Cell08.CanGrow = False
        Me.Cell08.Dpi = 254.0!
        Me.Cell08.Name = CallerVerifier.GetString2(-1144177501)
        Me.Cell08.StylePriority.UseTextAlignment = False
        Me.Cell08.Text = CallerVerifier.GetString2(-1142278233)
        Me.Cell08.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell08.Weight = 0.14704765788404592R
        '
        'Cell09
        '
        Me.Cell09.CanGrow = False
        Me.Cell09.Dpi = 254.0!
        Me.Cell09.Name = CallerVerifier.GetString2(-1144192700)
        Me.Cell09.StylePriority.UseTextAlignment = False
        Me.Cell09.Text = CallerVerifier.GetString2(-1143361819)
        Me.Cell09.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell09.Weight = 0.1703217561925144R
        '
        'Cell10
        '
        Me.Cell10.CanGrow = False
        Me.Cell10.Dpi = 254.0!
        Me.Cell10.Name = CallerVerifier.GetString2(-1144192610)
        Me.Cell10.StylePriority.UseTextAlignment = False
        Me.Cell10.Text = CallerVerifier.GetString2(-1144211970)
        Me.Cell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell10.Weight = 0.0991739664468318R
        '
        'Cell11
        '
        Me.Cell11.CanGrow = False
        Me.Cell11.Dpi = 254.0!
        Me.Cell11.Name = CallerVerifier.GetString2(-1144177906)
        Me.Cell11.StylePriority.UseTextAlignment = False
        Me.Cell11.Text = CallerVerifier.GetString2(-1144212019)
        Me.Cell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell11.Weight = 0.1864899633707845R
        '
        'Cell12
        '
        Me.Cell12.CanGrow = False
        Me.Cell12.Dpi = 254.0!
        Me.Cell12.Name = CallerVerifier.GetString2(-1144178249)
        Me.Cell12.StylePriority.UseTextAlignment = False
        Me.Cell12.Text = CallerVerifier.GetString2(-1144031158)
        Me.Cell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell12.Weight = 0.24758471890771616R
        '
        'TaxLabel
        '
        Me.TaxLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.TaxLabel.Dpi = 254.0!
        Me.TaxLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142276356))})
        Me.TaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.58592!, 42.43911!)
        Me.TaxLabel.Multiline = True
        Me.TaxLabel.Name = CallerVerifier.GetString2(-1144179728)
        Me.TaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TaxLabel.SizeF = New System.Drawing.SizeF(713.4785!, 238.125!)
        Me.TaxLabel.StylePriority.UseBorders = False
        Me.TaxLabel.Text = CallerVerifier.GetString2(-1144179728)
        '
        'GroupFooterBand2
        '
        Me.GroupFooterBand2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CustomerLabel, Me.TaxLabel})
        Me.GroupFooterBand2.Dpi = 254.0!
        Me.GroupFooterBand2.HeightF = 291.0417!
        Me.GroupFooterBand2.Name = CallerVerifier.GetString2(-1142411903)
        '
        'CustomerLabel
        '
        Me.CustomerLabel.Dpi = 254.0!
        Me.CustomerLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.0!)
        Me.CustomerLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.58463!, 0.0!)
        Me.CustomerLabel.Name = CallerVerifier.GetString2(-1144784610)
        Me.CustomerLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CustomerLabel.SizeF = New System.Drawing.SizeF(298.531!, 42.43915!)
        Me.CustomerLabel.StylePriority.UseFont = False
        Me.CustomerLabel.Text = CallerVerifier.GetString2(-1144939306)
        '
        'GroupFooterReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand, Me.DetailReportBand, Me.GroupFooterBand2})
        Me.DataMember = CallerVerifier.GetString2(-1144110655)
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1144099841)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(64, 101, 60, 81)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle})
        Me.Version = CallerVerifier.GetString2(-1144797951)
        CType(Me.Table3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents FooterPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents Label10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Table3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Cell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Table4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Row4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Cell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ControlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DividerLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Label09 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label04 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label05 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label06 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label07 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label08 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label01 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label02 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Cell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents AddressLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SignatureLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ItemRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ItemCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ClosingCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondItemRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SecondItemCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondItemCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondItemCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Table1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Cell01 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell02 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell03 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell04 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell05 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell06 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell07 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell08 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell09 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterBand2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents CustomerLabel As DevExpress.XtraReports.UI.XRLabel
End Class
