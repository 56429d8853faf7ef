Partial NotInheritable Class GroupedListReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Visual Designer
    'It can be modified using the Visual Designer.  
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
        Dim XrSummary15 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary16 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary17 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary18 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary19 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary20 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary21 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary22 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary23 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary24 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary25 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary26 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedListReport3))
        Me.DetailSection = New DevExpress.XtraReports.UI.DetailBand()
        Me.MainTable = New DevExpress.XtraReports.UI.XRTable()
        Me.MainTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.MainCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.MainCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.MainCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdGroupCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.MainCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.MainCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdGroupCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.MainCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginSection = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginSection = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderSection = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.HeaderInfoLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportParameter3 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SidePanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.FooterLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportParameter1 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportParameter2 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterSection = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ThirdGroupLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.CaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportSumLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DividerLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportSumLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.NameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AddressLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NestedTable = New DevExpress.XtraReports.UI.XRTable()
        Me.NestedTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NestedCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondGroupCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdGroupCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdGroupCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterSection = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderSection = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.GroupRule2 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterSection = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PhoneLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupRule1 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupHeaderSection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondGroupLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupFooterSection = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.SecondGroupLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupRule = New DevExpress.XtraReports.UI.XRLine()
        Me.ThirdGroupLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupHeaderSection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.ThirdGroupFooterSection = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.NoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupRule2 = New DevExpress.XtraReports.UI.XRLine()
        Me.ThirdGroupLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.MainTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.MainTable})
        Me.DetailSection.Dpi = 254.0!
        Me.DetailSection.HeightF = 51.72916!
        Me.DetailSection.Name = CallerVerifier.GetString2(-1144180372)
        Me.DetailSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'MainTable
        '
        Me.MainTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.MainTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.MainTable.Dpi = 254.0!
        Me.MainTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.MainTable.Name = CallerVerifier.GetString2(-1144178504)
        Me.MainTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.MainTableRow})
        Me.MainTable.SizeF = New System.Drawing.SizeF(2840.0!, 51.72915!)
        Me.MainTable.StylePriority.UseBorders = False
        '
        'MainTableRow
        '
        Me.MainTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.MainCell1, Me.HeaderCell3, Me.HeaderCell1, Me.MainCell2, Me.MainCell3, Me.SecondGroupCell1, Me.HeaderCell5, Me.ThirdGroupCell1, Me.MainCell4, Me.MainCell5, Me.ThirdGroupCell3, Me.MainCell6})
        Me.MainTableRow.Dpi = 254.0!
        Me.MainTableRow.Name = CallerVerifier.GetString2(-1144178551)
        Me.MainTableRow.Weight = 1.0R
        '
        'MainCell1
        '
        Me.MainCell1.CanGrow = False
        Me.MainCell1.Dpi = 254.0!
        Me.MainCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797922))})
        Me.MainCell1.Name = CallerVerifier.GetString2(-1144177862)
        Me.MainCell1.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.MainCell1.Summary = XrSummary1
        Me.MainCell1.Text = CallerVerifier.GetString2(-1144177862)
        Me.MainCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.MainCell1.Weight = 0.08761163041055957R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798656))})
        Me.HeaderCell3.Name = CallerVerifier.GetString2(-1144192274)
        Me.HeaderCell3.StylePriority.UseTextAlignment = False
        Me.HeaderCell3.Text = CallerVerifier.GetString2(-1144192274)
        Me.HeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell3.Weight = 0.1774596952178017R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798663))})
        Me.HeaderCell1.Name = CallerVerifier.GetString2(-1144178667)
        Me.HeaderCell1.Text = CallerVerifier.GetString2(-1144178667)
        Me.HeaderCell1.Weight = 0.7154085649656371R
        '
        'MainCell2
        '
        Me.MainCell2.Dpi = 254.0!
        Me.MainCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191432))})
        Me.MainCell2.Name = CallerVerifier.GetString2(-1144177461)
        Me.MainCell2.Text = CallerVerifier.GetString2(-1144178327)
        Me.MainCell2.Weight = 0.1944716357671244R
        '
        'MainCell3
        '
        Me.MainCell3.Dpi = 254.0!
        Me.MainCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798698))})
        Me.MainCell3.Name = CallerVerifier.GetString2(-1144178529)
        Me.MainCell3.StylePriority.UseTextAlignment = False
        Me.MainCell3.Text = CallerVerifier.GetString2(-1144178529)
        Me.MainCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.MainCell3.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.MainCell3.Weight = 0.15419471338595828R
        '
        'SecondGroupCell1
        '
        Me.SecondGroupCell1.Dpi = 254.0!
        Me.SecondGroupCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797477))})
        Me.SecondGroupCell1.Name = CallerVerifier.GetString2(-1144192269)
        Me.SecondGroupCell1.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell1.Text = CallerVerifier.GetString2(-1144192269)
        Me.SecondGroupCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondGroupCell1.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.SecondGroupCell1.Weight = 0.15372449072231395R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798265))})
        Me.HeaderCell5.Name = CallerVerifier.GetString2(-1144178212)
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = CallerVerifier.GetString2(-1144178212)
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell5.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.HeaderCell5.Weight = 0.14882170392934177R
        '
        'ThirdGroupCell1
        '
        Me.ThirdGroupCell1.Dpi = 254.0!
        Me.ThirdGroupCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797510))})
        Me.ThirdGroupCell1.Name = CallerVerifier.GetString2(-1144178327)
        Me.ThirdGroupCell1.StylePriority.UseTextAlignment = False
        Me.ThirdGroupCell1.Text = CallerVerifier.GetString2(-1144178327)
        Me.ThirdGroupCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupCell1.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ThirdGroupCell1.Weight = 0.16754258124904864R
        '
        'MainCell4
        '
        Me.MainCell4.CanGrow = False
        Me.MainCell4.Dpi = 254.0!
        Me.MainCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798286))})
        Me.MainCell4.Name = CallerVerifier.GetString2(-1144178589)
        Me.MainCell4.StylePriority.UseTextAlignment = False
        Me.MainCell4.Text = CallerVerifier.GetString2(-1144178589)
        Me.MainCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.MainCell4.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.MainCell4.Weight = 0.15704409067262204R
        '
        'MainCell5
        '
        Me.MainCell5.CanGrow = False
        Me.MainCell5.Dpi = 254.0!
        Me.MainCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798357))})
        Me.MainCell5.Name = CallerVerifier.GetString2(-1144178597)
        Me.MainCell5.StylePriority.UseTextAlignment = False
        Me.MainCell5.Text = CallerVerifier.GetString2(-1144178597)
        Me.MainCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.MainCell5.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.MainCell5.Weight = 0.1638034165567704R
        '
        'ThirdGroupCell3
        '
        Me.ThirdGroupCell3.Dpi = 254.0!
        Me.ThirdGroupCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797537))})
        Me.ThirdGroupCell3.Name = CallerVerifier.GetString2(-1144178569)
        Me.ThirdGroupCell3.StylePriority.UseTextAlignment = False
        Me.ThirdGroupCell3.Text = CallerVerifier.GetString2(-1144178569)
        Me.ThirdGroupCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupCell3.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ThirdGroupCell3.Weight = 0.19926869671716432R
        '
        'MainCell6
        '
        Me.MainCell6.Dpi = 254.0!
        Me.MainCell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797600))})
        Me.MainCell6.Name = CallerVerifier.GetString2(-1144178637)
        Me.MainCell6.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Max
        Me.MainCell6.Summary = XrSummary2
        Me.MainCell6.Text = CallerVerifier.GetString2(-1144178637)
        Me.MainCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.MainCell6.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.MainCell6.Weight = 0.19242151224772072R
        '
        'TopMarginSection
        '
        Me.TopMarginSection.Dpi = 254.0!
        Me.TopMarginSection.HeightF = 48.0!
        Me.TopMarginSection.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMarginSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginSection
        '
        Me.BottomMarginSection.Dpi = 254.0!
        Me.BottomMarginSection.HeightF = 95.0!
        Me.BottomMarginSection.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMarginSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderSection
        '
        Me.ReportHeaderSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderInfoLabel, Me.TitleLabel, Me.SidePanel})
        Me.ReportHeaderSection.Dpi = 254.0!
        Me.ReportHeaderSection.HeightF = 97.89584!
        Me.ReportHeaderSection.Name = CallerVerifier.GetString2(-1144180032)
        '
        'HeaderInfoLabel
        '
        Me.HeaderInfoLabel.AutoWidth = True
        Me.HeaderInfoLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.HeaderInfoLabel.CanShrink = True
        Me.HeaderInfoLabel.Dpi = 254.0!
        Me.HeaderInfoLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797627))})
        Me.HeaderInfoLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.HeaderInfoLabel.LocationFloat = New DevExpress.Utils.PointFloat(1492.25!, 11.77084!)
        Me.HeaderInfoLabel.Name = CallerVerifier.GetString2(-1144799144)
        Me.HeaderInfoLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderInfoLabel.SizeF = New System.Drawing.SizeF(243.9832!, 53.18749!)
        Me.HeaderInfoLabel.StylePriority.UseBorders = False
        Me.HeaderInfoLabel.StylePriority.UseFont = False
        Me.HeaderInfoLabel.Text = CallerVerifier.GetString2(-1144799144)
        '
        'ReportParameter3
        '
        Me.ReportParameter3.Description = CallerVerifier.GetString2(-1144125052)
        Me.ReportParameter3.Name = CallerVerifier.GetString2(-1144125052)
        Me.ReportParameter3.Visible = False
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(62.14705!, 6.749992!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144179759)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1311.041!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144797614)
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'SidePanel
        '
        Me.SidePanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SidePanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterLabel4, Me.FooterLabel3, Me.FooterLabel2, Me.FooterLabel1})
        Me.SidePanel.Dpi = 254.0!
        Me.SidePanel.LocationFloat = New DevExpress.Utils.PointFloat(1979.083!, 6.749992!)
        Me.SidePanel.Name = CallerVerifier.GetString2(-1144180079)
        Me.SidePanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.SidePanel.StylePriority.UseBorders = False
        '
        'FooterLabel4
        '
        Me.FooterLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FooterLabel4.CanGrow = False
        Me.FooterLabel4.Dpi = 254.0!
        Me.FooterLabel4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191815))})
        Me.FooterLabel4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.FooterLabel4.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.FooterLabel4.Name = CallerVerifier.GetString2(-1144180107)
        Me.FooterLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel4.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.FooterLabel4.StylePriority.UseBorders = False
        Me.FooterLabel4.StylePriority.UseFont = False
        Me.FooterLabel4.Text = CallerVerifier.GetString2(-1144180155)
        Me.FooterLabel4.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'ReportParameter1
        '
        Me.ReportParameter1.Description = CallerVerifier.GetString2(-1144180139)
        Me.ReportParameter1.Name = CallerVerifier.GetString2(-1144180139)
        Me.ReportParameter1.Type = GetType(Date)
        Me.ReportParameter1.ValueInfo = CallerVerifier.GetString2(-1144798436)
        Me.ReportParameter1.Visible = False
        '
        'FooterLabel3
        '
        Me.FooterLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FooterLabel3.Dpi = 254.0!
        Me.FooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.FooterLabel3.Name = CallerVerifier.GetString2(-1144180215)
        Me.FooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel3.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FooterLabel3.StylePriority.UseBorders = False
        Me.FooterLabel3.Text = CallerVerifier.GetString2(-1144180199)
        '
        'FooterLabel2
        '
        Me.FooterLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FooterLabel2.CanGrow = False
        Me.FooterLabel2.Dpi = 254.0!
        Me.FooterLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191818))})
        Me.FooterLabel2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.FooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.FooterLabel2.Name = CallerVerifier.GetString2(-1144179734)
        Me.FooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel2.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.FooterLabel2.StylePriority.UseBorders = False
        Me.FooterLabel2.StylePriority.UseFont = False
        Me.FooterLabel2.Text = CallerVerifier.GetString2(-1144179734)
        Me.FooterLabel2.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'ReportParameter2
        '
        Me.ReportParameter2.Description = CallerVerifier.GetString2(-1144179718)
        Me.ReportParameter2.Name = CallerVerifier.GetString2(-1144179718)
        Me.ReportParameter2.Type = GetType(Date)
        Me.ReportParameter2.ValueInfo = CallerVerifier.GetString2(-1144798436)
        Me.ReportParameter2.Visible = False
        '
        'FooterLabel1
        '
        Me.FooterLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FooterLabel1.Dpi = 254.0!
        Me.FooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.FooterLabel1.Name = CallerVerifier.GetString2(-1144179728)
        Me.FooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel1.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FooterLabel1.StylePriority.UseBorders = False
        Me.FooterLabel1.Text = CallerVerifier.GetString2(-1144179776)
        '
        'ReportFooterSection
        '
        Me.ReportFooterSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ThirdGroupLabel16, Me.CaptionLabel, Me.ReportSumLabel1, Me.DividerLine, Me.TotalLabel, Me.ReportSumLabel2, Me.NameLabel, Me.AddressLabel})
        Me.ReportFooterSection.Dpi = 254.0!
        Me.ReportFooterSection.HeightF = 111.125!
        Me.ReportFooterSection.Name = CallerVerifier.GetString2(-1144179827)
        '
        'ThirdGroupLabel16
        '
        Me.ThirdGroupLabel16.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel16.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel16.Dpi = 254.0!
        Me.ThirdGroupLabel16.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797213))})
        Me.ThirdGroupLabel16.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel16.LocationFloat = New DevExpress.Utils.PointFloat(2389.781!, 37.04167!)
        Me.ThirdGroupLabel16.Name = CallerVerifier.GetString2(-1144178889)
        Me.ThirdGroupLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel16.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.ThirdGroupLabel16.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel16.StylePriority.UseBorders = False
        Me.ThirdGroupLabel16.StylePriority.UseFont = False
        Me.ThirdGroupLabel16.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ThirdGroupLabel16.Summary = XrSummary3
        Me.ThirdGroupLabel16.Text = CallerVerifier.GetString2(-1144178889)
        Me.ThirdGroupLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel16.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'CaptionLabel
        '
        Me.CaptionLabel.BackColor = System.Drawing.Color.LightGray
        Me.CaptionLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CaptionLabel.Dpi = 254.0!
        Me.CaptionLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798204))})
        Me.CaptionLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.CaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 37.04167!)
        Me.CaptionLabel.Name = CallerVerifier.GetString2(-1144180011)
        Me.CaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CaptionLabel.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.CaptionLabel.StylePriority.UseBackColor = False
        Me.CaptionLabel.StylePriority.UseBorders = False
        Me.CaptionLabel.StylePriority.UseFont = False
        Me.CaptionLabel.StylePriority.UseTextAlignment = False
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.CaptionLabel.Summary = XrSummary4
        Me.CaptionLabel.Text = CallerVerifier.GetString2(-1144180011)
        Me.CaptionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.CaptionLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ReportSumLabel1
        '
        Me.ReportSumLabel1.BackColor = System.Drawing.Color.LightGray
        Me.ReportSumLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportSumLabel1.Dpi = 254.0!
        Me.ReportSumLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797244))})
        Me.ReportSumLabel1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ReportSumLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2622.434!, 37.04167!)
        Me.ReportSumLabel1.Name = CallerVerifier.GetString2(-1144192349)
        Me.ReportSumLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportSumLabel1.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.ReportSumLabel1.StylePriority.UseBackColor = False
        Me.ReportSumLabel1.StylePriority.UseBorders = False
        Me.ReportSumLabel1.StylePriority.UseFont = False
        Me.ReportSumLabel1.StylePriority.UseTextAlignment = False
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportSumLabel1.Summary = XrSummary5
        Me.ReportSumLabel1.Text = CallerVerifier.GetString2(-1144192349)
        Me.ReportSumLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportSumLabel1.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'DividerLine
        '
        Me.DividerLine.Dpi = 254.0!
        Me.DividerLine.LocationFloat = New DevExpress.Utils.PointFloat(893.256!, 14.68757!)
        Me.DividerLine.Name = CallerVerifier.GetString2(-1144177169)
        Me.DividerLine.SizeF = New System.Drawing.SizeF(1946.744!, 7.9375!)
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797958))})
        Me.TotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1279.548!, 37.04167!)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144177655)
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.TotalLabel.StylePriority.UseBackColor = False
        Me.TotalLabel.StylePriority.UseBorders = False
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabel.Summary = XrSummary6
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1144177655)
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ReportSumLabel2
        '
        Me.ReportSumLabel2.BackColor = System.Drawing.Color.LightGray
        Me.ReportSumLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportSumLabel2.Dpi = 254.0!
        Me.ReportSumLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798021))})
        Me.ReportSumLabel2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ReportSumLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 35.85424!)
        Me.ReportSumLabel2.Name = CallerVerifier.GetString2(-1144192919)
        Me.ReportSumLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportSumLabel2.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.ReportSumLabel2.StylePriority.UseBackColor = False
        Me.ReportSumLabel2.StylePriority.UseBorders = False
        Me.ReportSumLabel2.StylePriority.UseFont = False
        Me.ReportSumLabel2.StylePriority.UseTextAlignment = False
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportSumLabel2.Summary = XrSummary7
        Me.ReportSumLabel2.Text = CallerVerifier.GetString2(-1144192919)
        Me.ReportSumLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportSumLabel2.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.LightGray
        Me.NameLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NameLabel.Dpi = 254.0!
        Me.NameLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798106))})
        Me.NameLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.NameLabel.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 37.04167!)
        Me.NameLabel.Name = CallerVerifier.GetString2(-1144192871)
        Me.NameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NameLabel.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.NameLabel.StylePriority.UseBackColor = False
        Me.NameLabel.StylePriority.UseBorders = False
        Me.NameLabel.StylePriority.UseFont = False
        Me.NameLabel.StylePriority.UseTextAlignment = False
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.NameLabel.Summary = XrSummary8
        Me.NameLabel.Text = CallerVerifier.GetString2(-1144192871)
        Me.NameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NameLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'AddressLabel
        '
        Me.AddressLabel.Dpi = 254.0!
        Me.AddressLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.AddressLabel.LocationFloat = New DevExpress.Utils.PointFloat(904.8753!, 35.85424!)
        Me.AddressLabel.Name = CallerVerifier.GetString2(-1144799192)
        Me.AddressLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AddressLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31247!)
        Me.AddressLabel.StylePriority.UseFont = False
        Me.AddressLabel.Text = CallerVerifier.GetString2(-1144178944)
        '
        'NestedTable
        '
        Me.NestedTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.NestedTable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NestedTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NestedTable.Dpi = 254.0!
        Me.NestedTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.NestedTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 87.31258!)
        Me.NestedTable.Name = CallerVerifier.GetString2(-1144177945)
        Me.NestedTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.NestedTableRow})
        Me.NestedTable.SizeF = New System.Drawing.SizeF(2840.0!, 132.2916!)
        Me.NestedTable.StylePriority.UseBackColor = False
        Me.NestedTable.StylePriority.UseBorders = False
        Me.NestedTable.StylePriority.UseFont = False
        Me.NestedTable.StylePriority.UseTextAlignment = False
        Me.NestedTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'NestedTableRow
        '
        Me.NestedTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NestedCell1, Me.HeaderCell4, Me.HeaderCell2, Me.NestedCell2, Me.NestedCell3, Me.SecondGroupCell2, Me.NestedCell5, Me.ThirdGroupCell2, Me.NestedCell4, Me.NestedCell6, Me.ThirdGroupCell4, Me.NestedCell7})
        Me.NestedTableRow.Dpi = 254.0!
        Me.NestedTableRow.Name = CallerVerifier.GetString2(-1144177936)
        Me.NestedTableRow.Weight = 1.0R
        '
        'NestedCell1
        '
        Me.NestedCell1.CanGrow = False
        Me.NestedCell1.Dpi = 254.0!
        Me.NestedCell1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.NestedCell1.Name = CallerVerifier.GetString2(-1144177509)
        Me.NestedCell1.StylePriority.UseFont = False
        Me.NestedCell1.StylePriority.UseTextAlignment = False
        Me.NestedCell1.Text = CallerVerifier.GetString2(-1144376843)
        Me.NestedCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.NestedCell1.Weight = 0.09177000265641132R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell4.Name = CallerVerifier.GetString2(-1144178182)
        Me.HeaderCell4.StylePriority.UseFont = False
        Me.HeaderCell4.StylePriority.UseTextAlignment = False
        Me.HeaderCell4.Text = CallerVerifier.GetString2(-1144798619)
        Me.HeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell4.Weight = 0.1858826269583465R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = CallerVerifier.GetString2(-1144192743)
        Me.HeaderCell2.StylePriority.UseTextAlignment = False
        Me.HeaderCell2.Text = CallerVerifier.GetString2(-1144250686)
        Me.HeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell2.Weight = 0.7493642029321751R
        '
        'NestedCell2
        '
        Me.NestedCell2.CanGrow = False
        Me.NestedCell2.Dpi = 254.0!
        Me.NestedCell2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.NestedCell2.Name = CallerVerifier.GetString2(-1144177675)
        Me.NestedCell2.StylePriority.UseFont = False
        Me.NestedCell2.StylePriority.UseTextAlignment = False
        Me.NestedCell2.Text = CallerVerifier.GetString2(-1144099841)
        Me.NestedCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.NestedCell2.Weight = 0.2037018045951915R
        '
        'NestedCell3
        '
        Me.NestedCell3.CanGrow = False
        Me.NestedCell3.Dpi = 254.0!
        Me.NestedCell3.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.NestedCell3.Name = CallerVerifier.GetString2(-1144177703)
        Me.NestedCell3.StylePriority.UseFont = False
        Me.NestedCell3.StylePriority.UseTextAlignment = False
        Me.NestedCell3.Text = CallerVerifier.GetString2(-1144682288)
        Me.NestedCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedCell3.Weight = 0.1615135012556437R
        '
        'SecondGroupCell2
        '
        Me.SecondGroupCell2.CanGrow = False
        Me.SecondGroupCell2.Dpi = 254.0!
        Me.SecondGroupCell2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.SecondGroupCell2.Name = CallerVerifier.GetString2(-1144178249)
        Me.SecondGroupCell2.StylePriority.UseFont = False
        Me.SecondGroupCell2.StylePriority.UseTextAlignment = False
        Me.SecondGroupCell2.Text = CallerVerifier.GetString2(-1144232838)
        Me.SecondGroupCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondGroupCell2.Weight = 0.16102077846502122R
        '
        'NestedCell5
        '
        Me.NestedCell5.CanGrow = False
        Me.NestedCell5.Dpi = 254.0!
        Me.NestedCell5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.NestedCell5.Name = CallerVerifier.GetString2(-1144178225)
        Me.NestedCell5.StylePriority.UseFont = False
        Me.NestedCell5.StylePriority.UseTextAlignment = False
        Me.NestedCell5.Text = CallerVerifier.GetString2(-1144682355)
        Me.NestedCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedCell5.Weight = 0.15588541645185006R
        '
        'ThirdGroupCell2
        '
        Me.ThirdGroupCell2.CanGrow = False
        Me.ThirdGroupCell2.Dpi = 254.0!
        Me.ThirdGroupCell2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.ThirdGroupCell2.Name = CallerVerifier.GetString2(-1144178300)
        Me.ThirdGroupCell2.StylePriority.UseFont = False
        Me.ThirdGroupCell2.StylePriority.UseTextAlignment = False
        Me.ThirdGroupCell2.Text = CallerVerifier.GetString2(-1144234542)
        Me.ThirdGroupCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ThirdGroupCell2.Weight = 0.1754946261502977R
        '
        'NestedCell4
        '
        Me.NestedCell4.CanGrow = False
        Me.NestedCell4.Dpi = 254.0!
        Me.NestedCell4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.NestedCell4.Name = CallerVerifier.GetString2(-1144177978)
        Me.NestedCell4.StylePriority.UseFont = False
        Me.NestedCell4.StylePriority.UseTextAlignment = False
        Me.NestedCell4.Text = CallerVerifier.GetString2(-1144799031)
        Me.NestedCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedCell4.Weight = 0.1644979737056194R
        '
        'NestedCell6
        '
        Me.NestedCell6.CanGrow = False
        Me.NestedCell6.Dpi = 254.0!
        Me.NestedCell6.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.NestedCell6.Name = CallerVerifier.GetString2(-1144178006)
        Me.NestedCell6.StylePriority.UseFont = False
        Me.NestedCell6.StylePriority.UseTextAlignment = False
        Me.NestedCell6.Text = CallerVerifier.GetString2(-1144798998)
        Me.NestedCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedCell6.Weight = 0.17157778174662083R
        '
        'ThirdGroupCell4
        '
        Me.ThirdGroupCell4.CanGrow = False
        Me.ThirdGroupCell4.Dpi = 254.0!
        Me.ThirdGroupCell4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.ThirdGroupCell4.Name = CallerVerifier.GetString2(-1144178307)
        Me.ThirdGroupCell4.StylePriority.UseFont = False
        Me.ThirdGroupCell4.StylePriority.UseTextAlignment = False
        Me.ThirdGroupCell4.Text = CallerVerifier.GetString2(-1144797303)
        Me.ThirdGroupCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ThirdGroupCell4.Weight = 0.2087270272516278R
        '
        'NestedCell7
        '
        Me.NestedCell7.CanGrow = False
        Me.NestedCell7.Dpi = 254.0!
        Me.NestedCell7.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.NestedCell7.Name = CallerVerifier.GetString2(-1144177986)
        Me.NestedCell7.StylePriority.UseFont = False
        Me.NestedCell7.StylePriority.UseTextAlignment = False
        Me.NestedCell7.Text = CallerVerifier.GetString2(-1144797344)
        Me.NestedCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.NestedCell7.Weight = 0.20155476655726667R
        '
        'PageFooterSection
        '
        Me.PageFooterSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterSection.Dpi = 254.0!
        Me.PageFooterSection.HeightF = 74.08334!
        Me.PageFooterSection.Name = CallerVerifier.GetString2(-1144178046)
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2473.854!, 9.184194!)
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
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupRule2, Me.GroupPageInfo, Me.GroupLabel10})
        Me.PageHeaderSection.Dpi = 254.0!
        Me.PageHeaderSection.HeightF = 84.66666!
        Me.PageHeaderSection.Name = CallerVerifier.GetString2(-1144376896)
        '
        'GroupRule2
        '
        Me.GroupRule2.Dpi = 254.0!
        Me.GroupRule2.LocationFloat = New DevExpress.Utils.PointFloat(392.1772!, 63.60586!)
        Me.GroupRule2.Name = CallerVerifier.GetString2(-1144178457)
        Me.GroupRule2.SizeF = New System.Drawing.SizeF(1997.604!, 7.9375!)
        '
        'GroupPageInfo
        '
        Me.GroupPageInfo.Dpi = 254.0!
        Me.GroupPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2198.123!, 7.831644!)
        Me.GroupPageInfo.Name = CallerVerifier.GetString2(-1144797745)
        Me.GroupPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.GroupPageInfo.SizeF = New System.Drawing.SizeF(174.7634!, 45.2967!)
        Me.GroupPageInfo.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'GroupLabel10
        '
        Me.GroupLabel10.Dpi = 254.0!
        Me.GroupLabel10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797731))})
        Me.GroupLabel10.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupLabel10.LocationFloat = New DevExpress.Utils.PointFloat(423.6594!, 13.22917!)
        Me.GroupLabel10.Name = CallerVerifier.GetString2(-1144816157)
        Me.GroupLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel10.SizeF = New System.Drawing.SizeF(1639.042!, 39.89915!)
        Me.GroupLabel10.StylePriority.UseFont = False
        Me.GroupLabel10.Text = CallerVerifier.GetString2(-1144816157)
        '
        'GroupHeaderSection
        '
        Me.GroupHeaderSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel3, Me.GroupLabel2, Me.GroupLabel1})
        Me.GroupHeaderSection.Dpi = 254.0!
        Me.GroupHeaderSection.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144099425), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderSection.HeightF = 108.4791!
        Me.GroupHeaderSection.Level = 2
        Me.GroupHeaderSection.Name = CallerVerifier.GetString2(-1144797375)
        '
        'GroupLabel3
        '
        Me.GroupLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupLabel3.Dpi = 254.0!
        Me.GroupLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797814))})
        Me.GroupLabel3.LocationFloat = New DevExpress.Utils.PointFloat(791.1042!, 24.78838!)
        Me.GroupLabel3.Name = CallerVerifier.GetString2(-1144192957)
        Me.GroupLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel3.SizeF = New System.Drawing.SizeF(510.6461!, 50.48249!)
        Me.GroupLabel3.StylePriority.UseBorders = False
        Me.GroupLabel3.Text = CallerVerifier.GetString2(-1144192957)
        Me.GroupLabel3.TextFormatString = CallerVerifier.GetString2(-1144797845)
        '
        'GroupLabel2
        '
        Me.GroupLabel2.Dpi = 254.0!
        Me.GroupLabel2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel2.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 25.00001!)
        Me.GroupLabel2.Name = CallerVerifier.GetString2(-1144192544)
        Me.GroupLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel2.SizeF = New System.Drawing.SizeF(452.4375!, 50.27083!)
        Me.GroupLabel2.StylePriority.UseFont = False
        Me.GroupLabel2.Text = CallerVerifier.GetString2(-1144797833)
        '
        'GroupLabel1
        '
        Me.GroupLabel1.Dpi = 254.0!
        Me.GroupLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797814))})
        Me.GroupLabel1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel1.LocationFloat = New DevExpress.Utils.PointFloat(478.8958!, 25.00001!)
        Me.GroupLabel1.Name = CallerVerifier.GetString2(-1144193010)
        Me.GroupLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel1.SizeF = New System.Drawing.SizeF(286.4805!, 42.545!)
        Me.GroupLabel1.StylePriority.UseFont = False
        Me.GroupLabel1.Text = CallerVerifier.GetString2(-1144193010)
        Me.GroupLabel1.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'GroupFooterSection
        '
        Me.GroupFooterSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PhoneLabel, Me.ThirdGroupLabel1, Me.GroupLabel4, Me.GroupLabel5, Me.GroupLabel6, Me.GroupRule1, Me.GroupLabel7, Me.GroupLabel8, Me.GroupLabel9})
        Me.GroupFooterSection.Dpi = 254.0!
        Me.GroupFooterSection.HeightF = 129.6458!
        Me.GroupFooterSection.Level = 2
        Me.GroupFooterSection.Name = CallerVerifier.GetString2(-1144797397)
        Me.GroupFooterSection.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBandExceptLastEntry
        '
        'PhoneLabel
        '
        Me.PhoneLabel.Dpi = 254.0!
        Me.PhoneLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797814))})
        Me.PhoneLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.PhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(989.5417!, 35.58326!)
        Me.PhoneLabel.Name = CallerVerifier.GetString2(-1144799176)
        Me.PhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PhoneLabel.SizeF = New System.Drawing.SizeF(248.7087!, 42.545!)
        Me.PhoneLabel.StylePriority.UseFont = False
        Me.PhoneLabel.Text = CallerVerifier.GetString2(-1144193010)
        Me.PhoneLabel.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'ThirdGroupLabel1
        '
        Me.ThirdGroupLabel1.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel1.Dpi = 254.0!
        Me.ThirdGroupLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797213))})
        Me.ThirdGroupLabel1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2389.781!, 35.58334!)
        Me.ThirdGroupLabel1.Name = CallerVerifier.GetString2(-1144176772)
        Me.ThirdGroupLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel1.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.ThirdGroupLabel1.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel1.StylePriority.UseBorders = False
        Me.ThirdGroupLabel1.StylePriority.UseFont = False
        Me.ThirdGroupLabel1.StylePriority.UseTextAlignment = False
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel1.Summary = XrSummary9
        Me.ThirdGroupLabel1.Text = CallerVerifier.GetString2(-1144176772)
        Me.ThirdGroupLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel1.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupLabel4
        '
        Me.GroupLabel4.BackColor = System.Drawing.Color.LightGray
        Me.GroupLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupLabel4.Dpi = 254.0!
        Me.GroupLabel4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798106))})
        Me.GroupLabel4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.GroupLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 35.58334!)
        Me.GroupLabel4.Name = CallerVerifier.GetString2(-1144192887)
        Me.GroupLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel4.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.GroupLabel4.StylePriority.UseBackColor = False
        Me.GroupLabel4.StylePriority.UseBorders = False
        Me.GroupLabel4.StylePriority.UseFont = False
        Me.GroupLabel4.StylePriority.UseTextAlignment = False
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupLabel4.Summary = XrSummary10
        Me.GroupLabel4.Text = CallerVerifier.GetString2(-1144192887)
        Me.GroupLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupLabel4.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupLabel5
        '
        Me.GroupLabel5.BackColor = System.Drawing.Color.LightGray
        Me.GroupLabel5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupLabel5.Dpi = 254.0!
        Me.GroupLabel5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798021))})
        Me.GroupLabel5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.GroupLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 34.39583!)
        Me.GroupLabel5.Name = CallerVerifier.GetString2(-1144192830)
        Me.GroupLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel5.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.GroupLabel5.StylePriority.UseBackColor = False
        Me.GroupLabel5.StylePriority.UseBorders = False
        Me.GroupLabel5.StylePriority.UseFont = False
        Me.GroupLabel5.StylePriority.UseTextAlignment = False
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupLabel5.Summary = XrSummary11
        Me.GroupLabel5.Text = CallerVerifier.GetString2(-1144192830)
        Me.GroupLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupLabel5.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupLabel6
        '
        Me.GroupLabel6.BackColor = System.Drawing.Color.LightGray
        Me.GroupLabel6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupLabel6.Dpi = 254.0!
        Me.GroupLabel6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797958))})
        Me.GroupLabel6.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.GroupLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1279.548!, 35.58334!)
        Me.GroupLabel6.Name = CallerVerifier.GetString2(-1144783801)
        Me.GroupLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel6.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.GroupLabel6.StylePriority.UseBackColor = False
        Me.GroupLabel6.StylePriority.UseBorders = False
        Me.GroupLabel6.StylePriority.UseFont = False
        Me.GroupLabel6.StylePriority.UseTextAlignment = False
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupLabel6.Summary = XrSummary12
        Me.GroupLabel6.Text = CallerVerifier.GetString2(-1144783801)
        Me.GroupLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupLabel6.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupRule1
        '
        Me.GroupRule1.Dpi = 254.0!
        Me.GroupRule1.LocationFloat = New DevExpress.Utils.PointFloat(893.2562!, 13.22917!)
        Me.GroupRule1.Name = CallerVerifier.GetString2(-1144192728)
        Me.GroupRule1.SizeF = New System.Drawing.SizeF(1946.744!, 7.9375!)
        '
        'GroupLabel7
        '
        Me.GroupLabel7.BackColor = System.Drawing.Color.LightGray
        Me.GroupLabel7.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupLabel7.Dpi = 254.0!
        Me.GroupLabel7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797244))})
        Me.GroupLabel7.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.GroupLabel7.LocationFloat = New DevExpress.Utils.PointFloat(2622.434!, 35.58334!)
        Me.GroupLabel7.Name = CallerVerifier.GetString2(-1144178409)
        Me.GroupLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel7.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.GroupLabel7.StylePriority.UseBackColor = False
        Me.GroupLabel7.StylePriority.UseBorders = False
        Me.GroupLabel7.StylePriority.UseFont = False
        Me.GroupLabel7.StylePriority.UseTextAlignment = False
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupLabel7.Summary = XrSummary13
        Me.GroupLabel7.Text = CallerVerifier.GetString2(-1144178409)
        Me.GroupLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupLabel7.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupLabel8
        '
        Me.GroupLabel8.BackColor = System.Drawing.Color.LightGray
        Me.GroupLabel8.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupLabel8.Dpi = 254.0!
        Me.GroupLabel8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798204))})
        Me.GroupLabel8.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.GroupLabel8.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 35.58334!)
        Me.GroupLabel8.Name = CallerVerifier.GetString2(-1144178348)
        Me.GroupLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel8.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.GroupLabel8.StylePriority.UseBackColor = False
        Me.GroupLabel8.StylePriority.UseBorders = False
        Me.GroupLabel8.StylePriority.UseFont = False
        Me.GroupLabel8.StylePriority.UseTextAlignment = False
        XrSummary14.IgnoreNullValues = True
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupLabel8.Summary = XrSummary14
        Me.GroupLabel8.Text = CallerVerifier.GetString2(-1144178348)
        Me.GroupLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupLabel8.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupLabel9
        '
        Me.GroupLabel9.Dpi = 254.0!
        Me.GroupLabel9.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel9.LocationFloat = New DevExpress.Utils.PointFloat(664.1047!, 24.99993!)
        Me.GroupLabel9.Name = CallerVerifier.GetString2(-1144180479)
        Me.GroupLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel9.SizeF = New System.Drawing.SizeF(301.625!, 62.31247!)
        Me.GroupLabel9.StylePriority.UseFont = False
        Me.GroupLabel9.Text = CallerVerifier.GetString2(-1144797918)
        '
        'SecondGroupHeaderSection
        '
        Me.SecondGroupHeaderSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SecondGroupLabel1, Me.NestedTable})
        Me.SecondGroupHeaderSection.Dpi = 254.0!
        Me.SecondGroupHeaderSection.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144149968), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.SecondGroupHeaderSection.HeightF = 219.6042!
        Me.SecondGroupHeaderSection.Level = 1
        Me.SecondGroupHeaderSection.Name = CallerVerifier.GetString2(-1144797379)
        '
        'SecondGroupLabel1
        '
        Me.SecondGroupLabel1.Dpi = 254.0!
        Me.SecondGroupLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797434))})
        Me.SecondGroupLabel1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.SecondGroupLabel1.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 14.55208!)
        Me.SecondGroupLabel1.Name = CallerVerifier.GetString2(-1144176820)
        Me.SecondGroupLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondGroupLabel1.SizeF = New System.Drawing.SizeF(500.793!, 42.545!)
        Me.SecondGroupLabel1.StylePriority.UseFont = False
        Me.SecondGroupLabel1.Text = CallerVerifier.GetString2(-1144176820)
        '
        'SecondGroupFooterSection
        '
        Me.SecondGroupFooterSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SecondGroupLabel2, Me.ThirdGroupLabel2, Me.ThirdGroupLabel3, Me.ThirdGroupLabel4, Me.ThirdGroupRule, Me.ThirdGroupLabel5, Me.ThirdGroupLabel6, Me.ThirdGroupLabel7, Me.ThirdGroupLabel8})
        Me.SecondGroupFooterSection.Dpi = 254.0!
        Me.SecondGroupFooterSection.HeightF = 133.75!
        Me.SecondGroupFooterSection.Level = 1
        Me.SecondGroupFooterSection.Name = CallerVerifier.GetString2(-1144796947)
        '
        'SecondGroupLabel2
        '
        Me.SecondGroupLabel2.Dpi = 254.0!
        Me.SecondGroupLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797434))})
        Me.SecondGroupLabel2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.SecondGroupLabel2.LocationFloat = New DevExpress.Utils.PointFloat(873.125!, 44.97917!)
        Me.SecondGroupLabel2.Name = CallerVerifier.GetString2(-1144784610)
        Me.SecondGroupLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondGroupLabel2.SizeF = New System.Drawing.SizeF(384.3764!, 56.04504!)
        Me.SecondGroupLabel2.StylePriority.UseFont = False
        Me.SecondGroupLabel2.Text = CallerVerifier.GetString2(-1144176820)
        '
        'ThirdGroupLabel2
        '
        Me.ThirdGroupLabel2.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel2.Dpi = 254.0!
        Me.ThirdGroupLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798204))})
        Me.ThirdGroupLabel2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 44.97917!)
        Me.ThirdGroupLabel2.Name = CallerVerifier.GetString2(-1144784366)
        Me.ThirdGroupLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel2.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.ThirdGroupLabel2.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel2.StylePriority.UseBorders = False
        Me.ThirdGroupLabel2.StylePriority.UseFont = False
        Me.ThirdGroupLabel2.StylePriority.UseTextAlignment = False
        XrSummary15.IgnoreNullValues = True
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel2.Summary = XrSummary15
        Me.ThirdGroupLabel2.Text = CallerVerifier.GetString2(-1144178348)
        Me.ThirdGroupLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel2.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel3
        '
        Me.ThirdGroupLabel3.Dpi = 254.0!
        Me.ThirdGroupLabel3.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.ThirdGroupLabel3.LocationFloat = New DevExpress.Utils.PointFloat(518.5833!, 38.71178!)
        Me.ThirdGroupLabel3.Name = CallerVerifier.GetString2(-1144784320)
        Me.ThirdGroupLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel3.SizeF = New System.Drawing.SizeF(354.5417!, 62.31243!)
        Me.ThirdGroupLabel3.StylePriority.UseFont = False
        Me.ThirdGroupLabel3.Text = CallerVerifier.GetString2(-1144796981)
        '
        'ThirdGroupLabel4
        '
        Me.ThirdGroupLabel4.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel4.Dpi = 254.0!
        Me.ThirdGroupLabel4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797244))})
        Me.ThirdGroupLabel4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2622.433!, 44.97917!)
        Me.ThirdGroupLabel4.Name = CallerVerifier.GetString2(-1144180155)
        Me.ThirdGroupLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel4.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.ThirdGroupLabel4.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel4.StylePriority.UseBorders = False
        Me.ThirdGroupLabel4.StylePriority.UseFont = False
        Me.ThirdGroupLabel4.StylePriority.UseTextAlignment = False
        XrSummary16.IgnoreNullValues = True
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel4.Summary = XrSummary16
        Me.ThirdGroupLabel4.Text = CallerVerifier.GetString2(-1144178409)
        Me.ThirdGroupLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel4.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupRule
        '
        Me.ThirdGroupRule.Dpi = 254.0!
        Me.ThirdGroupRule.LocationFloat = New DevExpress.Utils.PointFloat(791.1042!, 23.8125!)
        Me.ThirdGroupRule.Name = CallerVerifier.GetString2(-1144180463)
        Me.ThirdGroupRule.SizeF = New System.Drawing.SizeF(2048.895!, 10.58334!)
        '
        'ThirdGroupLabel5
        '
        Me.ThirdGroupLabel5.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel5.Dpi = 254.0!
        Me.ThirdGroupLabel5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797958))})
        Me.ThirdGroupLabel5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1279.547!, 46.16668!)
        Me.ThirdGroupLabel5.Name = CallerVerifier.GetString2(-1144784202)
        Me.ThirdGroupLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel5.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.ThirdGroupLabel5.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel5.StylePriority.UseBorders = False
        Me.ThirdGroupLabel5.StylePriority.UseFont = False
        Me.ThirdGroupLabel5.StylePriority.UseTextAlignment = False
        XrSummary17.IgnoreNullValues = True
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel5.Summary = XrSummary17
        Me.ThirdGroupLabel5.Text = CallerVerifier.GetString2(-1144783801)
        Me.ThirdGroupLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel5.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel6
        '
        Me.ThirdGroupLabel6.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel6.Dpi = 254.0!
        Me.ThirdGroupLabel6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798021))})
        Me.ThirdGroupLabel6.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 44.97917!)
        Me.ThirdGroupLabel6.Name = CallerVerifier.GetString2(-1144784218)
        Me.ThirdGroupLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel6.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.ThirdGroupLabel6.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel6.StylePriority.UseBorders = False
        Me.ThirdGroupLabel6.StylePriority.UseFont = False
        Me.ThirdGroupLabel6.StylePriority.UseTextAlignment = False
        XrSummary18.IgnoreNullValues = True
        XrSummary18.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel6.Summary = XrSummary18
        Me.ThirdGroupLabel6.Text = CallerVerifier.GetString2(-1144192830)
        Me.ThirdGroupLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel6.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel7
        '
        Me.ThirdGroupLabel7.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel7.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel7.Dpi = 254.0!
        Me.ThirdGroupLabel7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798106))})
        Me.ThirdGroupLabel7.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel7.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 44.97917!)
        Me.ThirdGroupLabel7.Name = CallerVerifier.GetString2(-1144799208)
        Me.ThirdGroupLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel7.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.ThirdGroupLabel7.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel7.StylePriority.UseBorders = False
        Me.ThirdGroupLabel7.StylePriority.UseFont = False
        Me.ThirdGroupLabel7.StylePriority.UseTextAlignment = False
        XrSummary19.IgnoreNullValues = True
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel7.Summary = XrSummary19
        Me.ThirdGroupLabel7.Text = CallerVerifier.GetString2(-1144192887)
        Me.ThirdGroupLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel7.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel8
        '
        Me.ThirdGroupLabel8.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel8.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel8.Dpi = 254.0!
        Me.ThirdGroupLabel8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797213))})
        Me.ThirdGroupLabel8.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel8.LocationFloat = New DevExpress.Utils.PointFloat(2389.782!, 44.97917!)
        Me.ThirdGroupLabel8.Name = CallerVerifier.GetString2(-1144799224)
        Me.ThirdGroupLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel8.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.ThirdGroupLabel8.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel8.StylePriority.UseBorders = False
        Me.ThirdGroupLabel8.StylePriority.UseFont = False
        Me.ThirdGroupLabel8.StylePriority.UseTextAlignment = False
        XrSummary20.IgnoreNullValues = True
        XrSummary20.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel8.Summary = XrSummary20
        Me.ThirdGroupLabel8.Text = CallerVerifier.GetString2(-1144176772)
        Me.ThirdGroupLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel8.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupHeaderSection
        '
        Me.ThirdGroupHeaderSection.Dpi = 254.0!
        Me.ThirdGroupHeaderSection.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144099841), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.ThirdGroupHeaderSection.HeightF = 0.0!
        Me.ThirdGroupHeaderSection.Name = CallerVerifier.GetString2(-1144786017)
        '
        'ThirdGroupFooterSection
        '
        Me.ThirdGroupFooterSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NoteLabel, Me.ThirdGroupLabel9, Me.ThirdGroupLabel10, Me.ThirdGroupLabel11, Me.ThirdGroupRule2, Me.ThirdGroupLabel12, Me.ThirdGroupLabel13, Me.ThirdGroupLabel14, Me.ThirdGroupLabel15})
        Me.ThirdGroupFooterSection.Dpi = 254.0!
        Me.ThirdGroupFooterSection.HeightF = 100.5417!
        Me.ThirdGroupFooterSection.Name = CallerVerifier.GetString2(-1144192320)
        '
        'NoteLabel
        '
        Me.NoteLabel.Dpi = 254.0!
        Me.NoteLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191432))})
        Me.NoteLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.NoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(1029.229!, 27.64576!)
        Me.NoteLabel.Name = CallerVerifier.GetString2(-1144784626)
        Me.NoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NoteLabel.SizeF = New System.Drawing.SizeF(228.2725!, 62.31246!)
        Me.NoteLabel.StylePriority.UseFont = False
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1144784626)
        '
        'ThirdGroupLabel9
        '
        Me.ThirdGroupLabel9.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel9.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel9.Dpi = 254.0!
        Me.ThirdGroupLabel9.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798204))})
        Me.ThirdGroupLabel9.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel9.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 27.64584!)
        Me.ThirdGroupLabel9.Name = CallerVerifier.GetString2(-1144783656)
        Me.ThirdGroupLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel9.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.ThirdGroupLabel9.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel9.StylePriority.UseBorders = False
        Me.ThirdGroupLabel9.StylePriority.UseFont = False
        Me.ThirdGroupLabel9.StylePriority.UseTextAlignment = False
        XrSummary21.IgnoreNullValues = True
        XrSummary21.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel9.Summary = XrSummary21
        Me.ThirdGroupLabel9.Text = CallerVerifier.GetString2(-1144178348)
        Me.ThirdGroupLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel9.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel10
        '
        Me.ThirdGroupLabel10.Dpi = 254.0!
        Me.ThirdGroupLabel10.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.ThirdGroupLabel10.LocationFloat = New DevExpress.Utils.PointFloat(582.0835!, 27.64576!)
        Me.ThirdGroupLabel10.Name = CallerVerifier.GetString2(-1144783672)
        Me.ThirdGroupLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel10.SizeF = New System.Drawing.SizeF(433.9167!, 62.31247!)
        Me.ThirdGroupLabel10.StylePriority.UseFont = False
        Me.ThirdGroupLabel10.Text = CallerVerifier.GetString2(-1144797010)
        '
        'ThirdGroupLabel11
        '
        Me.ThirdGroupLabel11.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel11.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel11.Dpi = 254.0!
        Me.ThirdGroupLabel11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797244))})
        Me.ThirdGroupLabel11.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel11.LocationFloat = New DevExpress.Utils.PointFloat(2622.433!, 27.64584!)
        Me.ThirdGroupLabel11.Name = CallerVerifier.GetString2(-1144784044)
        Me.ThirdGroupLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel11.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.ThirdGroupLabel11.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel11.StylePriority.UseBorders = False
        Me.ThirdGroupLabel11.StylePriority.UseFont = False
        Me.ThirdGroupLabel11.StylePriority.UseTextAlignment = False
        XrSummary22.IgnoreNullValues = True
        XrSummary22.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel11.Summary = XrSummary22
        Me.ThirdGroupLabel11.Text = CallerVerifier.GetString2(-1144178409)
        Me.ThirdGroupLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel11.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupRule2
        '
        Me.ThirdGroupRule2.Dpi = 254.0!
        Me.ThirdGroupRule2.LocationFloat = New DevExpress.Utils.PointFloat(753.0267!, 5.291667!)
        Me.ThirdGroupRule2.Name = CallerVerifier.GetString2(-1144192784)
        Me.ThirdGroupRule2.SizeF = New System.Drawing.SizeF(2086.973!, 7.9375!)
        '
        'ThirdGroupLabel12
        '
        Me.ThirdGroupLabel12.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel12.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel12.Dpi = 254.0!
        Me.ThirdGroupLabel12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797958))})
        Me.ThirdGroupLabel12.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel12.LocationFloat = New DevExpress.Utils.PointFloat(1279.548!, 27.64584!)
        Me.ThirdGroupLabel12.Name = CallerVerifier.GetString2(-1144784060)
        Me.ThirdGroupLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel12.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.ThirdGroupLabel12.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel12.StylePriority.UseBorders = False
        Me.ThirdGroupLabel12.StylePriority.UseFont = False
        Me.ThirdGroupLabel12.StylePriority.UseTextAlignment = False
        XrSummary23.IgnoreNullValues = True
        XrSummary23.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel12.Summary = XrSummary23
        Me.ThirdGroupLabel12.Text = CallerVerifier.GetString2(-1144783801)
        Me.ThirdGroupLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel12.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel13
        '
        Me.ThirdGroupLabel13.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel13.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel13.Dpi = 254.0!
        Me.ThirdGroupLabel13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798021))})
        Me.ThirdGroupLabel13.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel13.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 26.45833!)
        Me.ThirdGroupLabel13.Name = CallerVerifier.GetString2(-1144176759)
        Me.ThirdGroupLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel13.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.ThirdGroupLabel13.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel13.StylePriority.UseBorders = False
        Me.ThirdGroupLabel13.StylePriority.UseFont = False
        Me.ThirdGroupLabel13.StylePriority.UseTextAlignment = False
        XrSummary24.IgnoreNullValues = True
        XrSummary24.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel13.Summary = XrSummary24
        Me.ThirdGroupLabel13.Text = CallerVerifier.GetString2(-1144192830)
        Me.ThirdGroupLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel13.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel14
        '
        Me.ThirdGroupLabel14.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel14.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel14.Dpi = 254.0!
        Me.ThirdGroupLabel14.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798106))})
        Me.ThirdGroupLabel14.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel14.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 27.64584!)
        Me.ThirdGroupLabel14.Name = CallerVerifier.GetString2(-1144176711)
        Me.ThirdGroupLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel14.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.ThirdGroupLabel14.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel14.StylePriority.UseBorders = False
        Me.ThirdGroupLabel14.StylePriority.UseFont = False
        Me.ThirdGroupLabel14.StylePriority.UseTextAlignment = False
        XrSummary25.IgnoreNullValues = True
        XrSummary25.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel14.Summary = XrSummary25
        Me.ThirdGroupLabel14.Text = CallerVerifier.GetString2(-1144192887)
        Me.ThirdGroupLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel14.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ThirdGroupLabel15
        '
        Me.ThirdGroupLabel15.BackColor = System.Drawing.Color.LightGray
        Me.ThirdGroupLabel15.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ThirdGroupLabel15.Dpi = 254.0!
        Me.ThirdGroupLabel15.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797213))})
        Me.ThirdGroupLabel15.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ThirdGroupLabel15.LocationFloat = New DevExpress.Utils.PointFloat(2389.781!, 27.64592!)
        Me.ThirdGroupLabel15.Name = CallerVerifier.GetString2(-1144783902)
        Me.ThirdGroupLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdGroupLabel15.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.ThirdGroupLabel15.StylePriority.UseBackColor = False
        Me.ThirdGroupLabel15.StylePriority.UseBorders = False
        Me.ThirdGroupLabel15.StylePriority.UseFont = False
        Me.ThirdGroupLabel15.StylePriority.UseTextAlignment = False
        XrSummary26.IgnoreNullValues = True
        XrSummary26.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdGroupLabel15.Summary = XrSummary26
        Me.ThirdGroupLabel15.Text = CallerVerifier.GetString2(-1144176772)
        Me.ThirdGroupLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdGroupLabel15.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupedListReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSection, Me.TopMarginSection, Me.BottomMarginSection, Me.ReportHeaderSection, Me.ReportFooterSection, Me.PageFooterSection, Me.PageHeaderSection, Me.GroupHeaderSection, Me.GroupFooterSection, Me.SecondGroupHeaderSection, Me.SecondGroupFooterSection, Me.ThirdGroupHeaderSection, Me.ThirdGroupFooterSection})
        Me.DataMember = CallerVerifier.GetString2(-1144192324)
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1144195291)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(82, 40, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.ReportParameter1, Me.ReportParameter2, Me.ReportParameter3})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle})
        Me.Version = CallerVerifier.GetString2(-1144191046)
        CType(Me.MainTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
