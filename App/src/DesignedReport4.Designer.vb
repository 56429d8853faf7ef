Partial Public NotInheritable Class DesignedReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2, XrSummary3, XrSummary4, XrSummary5, XrSummary6, XrSummary7, XrSummary8, XrSummary9, XrSummary10, XrSummary11, XrSummary12, XrSummary13 As DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary14 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary2 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary3 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary4 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary5 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary6 = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary15 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary7 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary8 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary9 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary10 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary11 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary12 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary13 = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DesignedReport4))
        Me.Cell01 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell02 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label03 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Cell04 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailReport05 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail06 = New DevExpress.XtraReports.UI.DetailBand()
        Me.Table07 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row08 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell09 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondaryCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeader21 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Line22 = New DevExpress.XtraReports.UI.XRLine()
        Me.Table23 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row24 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondaryCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooter35 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.SecondaryTextLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryGroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label39 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line40 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line41 = New DevExpress.XtraReports.UI.XRLine()
        Me.Cell42 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell43 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label44 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Row45 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell46 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell47 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell48 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell49 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell50 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label51 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label52 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label53 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label54 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Param55 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Cell56 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin57 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.Label58 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label59 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label60 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label61 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label62 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Table63 = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupFooter64 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.Label65 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label66 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line67 = New DevExpress.XtraReports.UI.XRLine()
        Me.Label68 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label69 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label70 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label71 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label72 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line73 = New DevExpress.XtraReports.UI.XRLine()
        Me.Line74 = New DevExpress.XtraReports.UI.XRLine()
        Me.Label75 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader76 = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Label77 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label78 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Panel79 = New DevExpress.XtraReports.UI.XRPanel()
        Me.Label80 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Param81 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Label82 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader83 = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Label84 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.MainDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.IdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupKeyField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.GroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GrandTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NestedReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.SecondaryDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.SecondaryLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondaryKeyField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.SecondaryCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondaryCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.Table07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Cell01
        '
        Me.Cell01.CanGrow = False
        Me.Cell01.Dpi = 254.0!
        Me.Cell01.Name = CallerVerifier.GetString2(-1144177695)
        Me.Cell01.Text = CallerVerifier.GetString2(-1144099425)
        Me.Cell01.Weight = 0.26660977162394156R
        '
        'Cell02
        '
        Me.Cell02.CanGrow = False
        Me.Cell02.Dpi = 254.0!
        Me.Cell02.Name = CallerVerifier.GetString2(-1144177501)
        Me.Cell02.StylePriority.UseTextAlignment = False
        Me.Cell02.Text = CallerVerifier.GetString2(-1142278233)
        Me.Cell02.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell02.Weight = 0.10689754904584382R
        '
        'Label03
        '
        Me.Label03.Dpi = 254.0!
        Me.Label03.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142278264))})
        Me.Label03.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label03.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.Label03.Name = CallerVerifier.GetString2(-1144180479)
        Me.Label03.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label03.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.Label03.StylePriority.UseFont = False
        Me.Label03.Text = CallerVerifier.GetString2(-1144180479)
        '
        'Cell04
        '
        Me.Cell04.CanGrow = False
        Me.Cell04.Dpi = 254.0!
        Me.Cell04.Name = CallerVerifier.GetString2(-1144178300)
        Me.Cell04.StylePriority.UseTextAlignment = False
        Me.Cell04.Text = CallerVerifier.GetString2(-1144234542)
        Me.Cell04.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell04.Weight = 0.18915107663082348R
        '
        'DetailReport05
        '
        Me.DetailReport05.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail06, Me.GroupHeader21, Me.GroupFooter35})
        Me.DetailReport05.DataMember = CallerVerifier.GetString2(-1142278249)
        Me.DetailReport05.Dpi = 254.0!
        Me.DetailReport05.Level = 0
        Me.DetailReport05.Name = CallerVerifier.GetString2(-1144819403)
        Me.DetailReport05.ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        Me.DetailReport05.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'Detail06
        '
        Me.Detail06.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table07})
        Me.Detail06.Dpi = 254.0!
        Me.Detail06.HeightF = 52.91667!
        Me.Detail06.Name = CallerVerifier.GetString2(-1142278325)
        '
        'Table07
        '
        Me.Table07.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.Table07.BorderColor = System.Drawing.Color.Gray
        Me.Table07.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table07.Dpi = 254.0!
        Me.Table07.LocationFloat = New DevExpress.Utils.PointFloat(28.70226!, 0.0!)
        Me.Table07.Name = CallerVerifier.GetString2(-1144192527)
        Me.Table07.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row08})
        Me.Table07.SizeF = New System.Drawing.SizeF(2765.298!, 52.91667!)
        Me.Table07.StylePriority.UseBorderColor = False
        Me.Table07.StylePriority.UseBorders = False
        '
        'Row08
        '
        Me.Row08.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell09, Me.Cell10, Me.Cell11, Me.Cell12, Me.Cell13, Me.Cell14, Me.Cell15, Me.Cell16, Me.Cell17, Me.SecondaryCellOne, Me.Cell18, Me.Cell19, Me.Cell20})
        Me.Row08.Dpi = 254.0!
        Me.Row08.Name = CallerVerifier.GetString2(-1144178271)
        Me.Row08.Weight = 1.0R
        '
        'Cell09
        '
        Me.Cell09.CanGrow = False
        Me.Cell09.Dpi = 254.0!
        Me.Cell09.Name = CallerVerifier.GetString2(-1144178182)
        Me.Cell09.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell09.Summary = XrSummary1
        Me.Cell09.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell09.Weight = 0.1039919797114225R
        '
        'Cell10
        '
        Me.Cell10.CanGrow = False
        Me.Cell10.Dpi = 254.0!
        Me.Cell10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143962013))})
        Me.Cell10.Name = CallerVerifier.GetString2(-1144178212)
        Me.Cell10.StylePriority.UseTextAlignment = False
        Me.Cell10.Text = CallerVerifier.GetString2(-1144178182)
        Me.Cell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell10.Weight = 0.21432603401642578R
        '
        'Cell11
        '
        Me.Cell11.CanGrow = False
        Me.Cell11.Dpi = 254.0!
        Me.Cell11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142131194))})
        Me.Cell11.Name = CallerVerifier.GetString2(-1144192269)
        Me.Cell11.Text = CallerVerifier.GetString2(-1144178327)
        Me.Cell11.Weight = 0.9954226588528614R
        '
        'Cell12
        '
        Me.Cell12.CanGrow = False
        Me.Cell12.Dpi = 254.0!
        Me.Cell12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142278331))})
        Me.Cell12.Name = CallerVerifier.GetString2(-1144192630)
        Me.Cell12.StylePriority.UseTextAlignment = False
        Me.Cell12.Text = CallerVerifier.GetString2(-1144192630)
        Me.Cell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell12.Weight = 0.12138939458044018R
        '
        'Cell13
        '
        Me.Cell13.CanGrow = False
        Me.Cell13.Dpi = 254.0!
        Me.Cell13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142278340))})
        Me.Cell13.Name = CallerVerifier.GetString2(-1144178307)
        Me.Cell13.StylePriority.UseTextAlignment = False
        Me.Cell13.Text = CallerVerifier.GetString2(-1144178641)
        Me.Cell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell13.TextFormatString = CallerVerifier.GetString2(-1144795367)
        Me.Cell13.Weight = 0.17986028219007558R
        '
        'Cell14
        '
        Me.Cell14.CanGrow = False
        Me.Cell14.Dpi = 254.0!
        Me.Cell14.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797510))})
        Me.Cell14.Name = CallerVerifier.GetString2(-1144178327)
        Me.Cell14.StylePriority.UseTextAlignment = False
        Me.Cell14.Text = CallerVerifier.GetString2(-1144178327)
        Me.Cell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell14.TextFormatString = CallerVerifier.GetString2(-1144795367)
        Me.Cell14.Weight = 0.1808221130860515R
        '
        'Cell15
        '
        Me.Cell15.CanGrow = False
        Me.Cell15.Dpi = 254.0!
        Me.Cell15.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142278375))})
        Me.Cell15.Name = CallerVerifier.GetString2(-1144178641)
        Me.Cell15.StylePriority.UseTextAlignment = False
        Me.Cell15.Text = CallerVerifier.GetString2(-1144178641)
        Me.Cell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell15.TextFormatString = CallerVerifier.GetString2(-1144795367)
        Me.Cell15.Weight = 0.1933507518732788R
        '
        'Cell16
        '
        Me.Cell16.CanGrow = False
        Me.Cell16.Dpi = 254.0!
        Me.Cell16.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277896))})
        Me.Cell16.Name = CallerVerifier.GetString2(-1144177814)
        Me.Cell16.StylePriority.UseTextAlignment = False
        Me.Cell16.Text = CallerVerifier.GetString2(-1144177814)
        Me.Cell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell16.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell16.Weight = 0.10219073146099847R
        '
        'Cell17
        '
        Me.Cell17.CanGrow = False
        Me.Cell17.Dpi = 254.0!
        Me.Cell17.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277945))})
        Me.Cell17.Name = CallerVerifier.GetString2(-1144177747)
        Me.Cell17.StylePriority.UseTextAlignment = False
        Me.Cell17.Text = CallerVerifier.GetString2(-1144177747)
        Me.Cell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell17.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell17.Weight = 0.15121155970342365R
        '
        'SecondaryCellOne
        '
        Me.SecondaryCellOne.CanGrow = False
        Me.SecondaryCellOne.Dpi = 254.0!
        Me.SecondaryCellOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277958))})
        Me.SecondaryCellOne.Name = CallerVerifier.GetString2(-1144177854)
        Me.SecondaryCellOne.StylePriority.UseTextAlignment = False
        Me.SecondaryCellOne.Text = CallerVerifier.GetString2(-1144177854)
        Me.SecondaryCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondaryCellOne.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.SecondaryCellOne.Weight = 0.11372949590325179R
        '
        'Cell18
        '
        Me.Cell18.CanGrow = False
        Me.Cell18.Dpi = 254.0!
        Me.Cell18.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191447))})
        Me.Cell18.Name = CallerVerifier.GetString2(-1144177834)
        Me.Cell18.StylePriority.UseTextAlignment = False
        Me.Cell18.Text = CallerVerifier.GetString2(-1144177834)
        Me.Cell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell18.TextFormatString = CallerVerifier.GetString2(-1144376801)
        Me.Cell18.Weight = 0.09468043625727032R
        '
        'Cell19
        '
        Me.Cell19.CanGrow = False
        Me.Cell19.Dpi = 254.0!
        Me.Cell19.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142278033))})
        Me.Cell19.Name = CallerVerifier.GetString2(-1144192656)
        Me.Cell19.StylePriority.UseTextAlignment = False
        Me.Cell19.Text = CallerVerifier.GetString2(-1144192656)
        Me.Cell19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell19.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell19.Weight = 0.1780399738571209R
        '
        'Cell20
        '
        Me.Cell20.CanGrow = False
        Me.Cell20.Dpi = 254.0!
        Me.Cell20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143053171))})
        Me.Cell20.Name = CallerVerifier.GetString2(-1144178569)
        Me.Cell20.StylePriority.UseTextAlignment = False
        XrSummary14.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell20.Summary = XrSummary14
        Me.Cell20.Text = CallerVerifier.GetString2(-1144178569)
        Me.Cell20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell20.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell20.Weight = 0.23636603200546677R
        '
        'GroupHeader21
        '
        Me.GroupHeader21.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Line22, Me.Table23})
        Me.GroupHeader21.Dpi = 254.0!
        Me.GroupHeader21.HeightF = 124.3542!
        Me.GroupHeader21.Name = CallerVerifier.GetString2(-1142278028)
        '
        'Line22
        '
        Me.Line22.Dpi = 254.0!
        Me.Line22.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.Line22.LocationFloat = New DevExpress.Utils.PointFloat(5.291667!, 7.9375!)
        Me.Line22.Name = CallerVerifier.GetString2(-1144192784)
        Me.Line22.SizeF = New System.Drawing.SizeF(2788.708!, 7.9375!)
        '
        'Table23
        '
        Me.Table23.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Table23.BackColor = System.Drawing.Color.Transparent
        Me.Table23.BorderColor = System.Drawing.Color.Gray
        Me.Table23.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Table23.Dpi = 254.0!
        Me.Table23.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Table23.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 26.45849!)
        Me.Table23.Name = CallerVerifier.GetString2(-1144192710)
        Me.Table23.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row24})
        Me.Table23.SizeF = New System.Drawing.SizeF(2769.0!, 97.89567!)
        Me.Table23.StylePriority.UseBackColor = False
        Me.Table23.StylePriority.UseBorderColor = False
        Me.Table23.StylePriority.UseBorders = False
        Me.Table23.StylePriority.UseFont = False
        Me.Table23.StylePriority.UseTextAlignment = False
        Me.Table23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Row24
        '
        Me.Row24.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell25, Me.Cell26, Me.Cell27, Me.Cell28, Me.Cell29, Me.Cell04, Me.Cell30, Me.Cell02, Me.Cell31, Me.SecondaryCellTwo, Me.Cell32, Me.Cell33, Me.Cell34})
        Me.Row24.Dpi = 254.0!
        Me.Row24.Name = CallerVerifier.GetString2(-1144178681)
        Me.Row24.Weight = 1.0R
        '
        'Cell25
        '
        Me.Cell25.CanGrow = False
        Me.Cell25.Dpi = 254.0!
        Me.Cell25.Name = CallerVerifier.GetString2(-1144192743)
        Me.Cell25.StylePriority.UseTextAlignment = False
        Me.Cell25.Text = CallerVerifier.GetString2(-1144376843)
        Me.Cell25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell25.Weight = 0.10892779962988045R
        '
        'Cell26
        '
        Me.Cell26.CanGrow = False
        Me.Cell26.Dpi = 254.0!
        Me.Cell26.Name = CallerVerifier.GetString2(-1144178667)
        Me.Cell26.StylePriority.UseTextAlignment = False
        Me.Cell26.Text = CallerVerifier.GetString2(-1144246835)
        Me.Cell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell26.Weight = 0.2244995803838031R
        '
        'Cell27
        '
        Me.Cell27.CanGrow = False
        Me.Cell27.Dpi = 254.0!
        Me.Cell27.Name = CallerVerifier.GetString2(-1144192274)
        Me.Cell27.StylePriority.UseTextAlignment = False
        Me.Cell27.Text = CallerVerifier.GetString2(-1144246832)
        Me.Cell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell27.Weight = 1.0426680532420463R
        '
        'Cell28
        '
        Me.Cell28.CanGrow = False
        Me.Cell28.Dpi = 254.0!
        Me.Cell28.Name = CallerVerifier.GetString2(-1144177743)
        Me.Cell28.StylePriority.UseTextAlignment = False
        Me.Cell28.Text = CallerVerifier.GetString2(-1144212449)
        Me.Cell28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell28.Weight = 0.1291533608961022R
        '
        'Cell29
        '
        Me.Cell29.CanGrow = False
        Me.Cell29.Dpi = 254.0!
        Me.Cell29.Name = CallerVerifier.GetString2(-1144178225)
        Me.Cell29.StylePriority.UseTextAlignment = False
        Me.Cell29.Text = CallerVerifier.GetString2(-1144234618)
        Me.Cell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell29.Weight = 0.18814508158450513R
        '
        'Cell30
        '
        Me.Cell30.CanGrow = False
        Me.Cell30.Dpi = 254.0!
        Me.Cell30.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Cell30.Multiline = True
        Me.Cell30.Name = CallerVerifier.GetString2(-1144192560)
        Me.Cell30.StylePriority.UseFont = False
        Me.Cell30.StylePriority.UseTextAlignment = False
        Me.Cell30.Text = CallerVerifier.GetString2(-1144099913)
        Me.Cell30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell30.Weight = 0.20225697207637705R
        '
        'Cell31
        '
        Me.Cell31.CanGrow = False
        Me.Cell31.Dpi = 254.0!
        Me.Cell31.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Cell31.Name = CallerVerifier.GetString2(-1144192700)
        Me.Cell31.StylePriority.UseFont = False
        Me.Cell31.StylePriority.UseTextAlignment = False
        Me.Cell31.Text = CallerVerifier.GetString2(-1143361819)
        Me.Cell31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell31.Weight = 0.15817705299000323R
        '
        'SecondaryCellTwo
        '
        Me.SecondaryCellTwo.CanGrow = False
        Me.SecondaryCellTwo.Dpi = 254.0!
        Me.SecondaryCellTwo.Name = CallerVerifier.GetString2(-1144177794)
        Me.SecondaryCellTwo.Text = CallerVerifier.GetString2(-1144332922)
        Me.SecondaryCellTwo.Weight = 0.11825604714204736R
        '
        'Cell32
        '
        Me.Cell32.CanGrow = False
        Me.Cell32.Dpi = 254.0!
        Me.Cell32.Name = CallerVerifier.GetString2(-1144192610)
        Me.Cell32.StylePriority.UseTextAlignment = False
        Me.Cell32.Text = CallerVerifier.GetString2(-1144211970)
        Me.Cell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell32.Weight = 0.0991739664468318R
        '
        'Cell33
        '
        Me.Cell33.CanGrow = False
        Me.Cell33.Dpi = 254.0!
        Me.Cell33.Name = CallerVerifier.GetString2(-1144177906)
        Me.Cell33.StylePriority.UseTextAlignment = False
        Me.Cell33.Text = CallerVerifier.GetString2(-1144212019)
        Me.Cell33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell33.Weight = 0.1864899633707845R
        '
        'Cell34
        '
        Me.Cell34.CanGrow = False
        Me.Cell34.Dpi = 254.0!
        Me.Cell34.Name = CallerVerifier.GetString2(-1144178249)
        Me.Cell34.StylePriority.UseTextAlignment = False
        Me.Cell34.Text = CallerVerifier.GetString2(-1144099987)
        Me.Cell34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.Cell34.Weight = 0.24758471890771616R
        '
        'GroupFooter35
        '
        Me.GroupFooter35.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SecondaryTextLabel, Me.SecondaryGroupLabel, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Line40, Me.Line41})
        Me.GroupFooter35.Dpi = 254.0!
        Me.GroupFooter35.HeightF = 164.0417!
        Me.GroupFooter35.Name = CallerVerifier.GetString2(-1142278061)
        '
        'SecondaryTextLabel
        '
        Me.SecondaryTextLabel.BackColor = System.Drawing.Color.LightGray
        Me.SecondaryTextLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SecondaryTextLabel.Dpi = 254.0!
        Me.SecondaryTextLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142278086))})
        Me.SecondaryTextLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        Me.SecondaryTextLabel.LocationFloat = New DevExpress.Utils.PointFloat(2192.938!, 35.58326!)
        Me.SecondaryTextLabel.Name = CallerVerifier.GetString2(-1144784626)
        Me.SecondaryTextLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondaryTextLabel.SizeF = New System.Drawing.SizeF(119.8423!, 62.31249!)
        Me.SecondaryTextLabel.StylePriority.UseBackColor = False
        Me.SecondaryTextLabel.StylePriority.UseBorders = False
        Me.SecondaryTextLabel.StylePriority.UseFont = False
        Me.SecondaryTextLabel.StylePriority.UseTextAlignment = False
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondaryTextLabel.Summary = XrSummary2
        Me.SecondaryTextLabel.Text = CallerVerifier.GetString2(-1144784626)
        Me.SecondaryTextLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondaryTextLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'SecondaryGroupLabel
        '
        Me.SecondaryGroupLabel.BackColor = System.Drawing.Color.LightGray
        Me.SecondaryGroupLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SecondaryGroupLabel.Dpi = 254.0!
        Me.SecondaryGroupLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277633))})
        Me.SecondaryGroupLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        Me.SecondaryGroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(1722.714!, 35.58326!)
        Me.SecondaryGroupLabel.Name = CallerVerifier.GetString2(-1144784610)
        Me.SecondaryGroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondaryGroupLabel.SizeF = New System.Drawing.SizeF(225.6726!, 62.31249!)
        Me.SecondaryGroupLabel.StylePriority.UseBackColor = False
        Me.SecondaryGroupLabel.StylePriority.UseBorders = False
        Me.SecondaryGroupLabel.StylePriority.UseFont = False
        Me.SecondaryGroupLabel.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondaryGroupLabel.Summary = XrSummary3
        Me.SecondaryGroupLabel.Text = CallerVerifier.GetString2(-1144784610)
        Me.SecondaryGroupLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondaryGroupLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.LightGray
        Me.Label36.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label36.Dpi = 254.0!
        Me.Label36.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277714))})
        Me.Label36.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        Me.Label36.LocationFloat = New DevExpress.Utils.PointFloat(2009.646!, 35.58326!)
        Me.Label36.Name = CallerVerifier.GetString2(-1144799192)
        Me.Label36.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label36.SizeF = New System.Drawing.SizeF(183.2915!, 62.31249!)
        Me.Label36.StylePriority.UseBackColor = False
        Me.Label36.StylePriority.UseBorders = False
        Me.Label36.StylePriority.UseFont = False
        Me.Label36.StylePriority.UseTextAlignment = False
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label36.Summary = XrSummary4
        Me.Label36.Text = CallerVerifier.GetString2(-1144799192)
        Me.Label36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Label36.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.LightGray
        Me.Label37.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label37.Dpi = 254.0!
        Me.Label37.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277743))})
        Me.Label37.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        Me.Label37.LocationFloat = New DevExpress.Utils.PointFloat(2366.276!, 35.58326!)
        Me.Label37.Name = CallerVerifier.GetString2(-1144799208)
        Me.Label37.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label37.SizeF = New System.Drawing.SizeF(177.6902!, 62.31249!)
        Me.Label37.StylePriority.UseBackColor = False
        Me.Label37.StylePriority.UseBorders = False
        Me.Label37.StylePriority.UseFont = False
        Me.Label37.StylePriority.UseTextAlignment = False
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label37.Summary = XrSummary5
        Me.Label37.Text = CallerVerifier.GetString2(-1144799208)
        Me.Label37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Label37.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.LightGray
        Me.Label38.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label38.Dpi = 254.0!
        Me.Label38.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277810))})
        Me.Label38.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        Me.Label38.LocationFloat = New DevExpress.Utils.PointFloat(2543.967!, 35.58326!)
        Me.Label38.Name = CallerVerifier.GetString2(-1144799176)
        Me.Label38.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label38.SizeF = New System.Drawing.SizeF(235.8984!, 62.31249!)
        Me.Label38.StylePriority.UseBackColor = False
        Me.Label38.StylePriority.UseBorders = False
        Me.Label38.StylePriority.UseFont = False
        Me.Label38.StylePriority.UseTextAlignment = False
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label38.Summary = XrSummary6
        Me.Label38.Text = CallerVerifier.GetString2(-1144799176)
        Me.Label38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Label38.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'Label39
        '
        Me.Label39.Dpi = 254.0!
        Me.Label39.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.LocationFloat = New DevExpress.Utils.PointFloat(1324.133!, 35.58326!)
        Me.Label39.Name = CallerVerifier.GetString2(-1144799224)
        Me.Label39.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label39.SizeF = New System.Drawing.SizeF(349.25!, 62.31249!)
        Me.Label39.StylePriority.UseFont = False
        Me.Label39.Text = CallerVerifier.GetString2(-1142277853)
        '
        'Line40
        '
        Me.Line40.Dpi = 254.0!
        Me.Line40.LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 19.70826!)
        Me.Line40.Name = CallerVerifier.GetString2(-1144796428)
        Me.Line40.SizeF = New System.Drawing.SizeF(1058.929!, 7.9375!)
        '
        'Line41
        '
        Me.Line41.Dpi = 254.0!
        Me.Line41.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.Line41.LocationFloat = New DevExpress.Utils.PointFloat(5.291667!, 128.1874!)
        Me.Line41.Name = CallerVerifier.GetString2(-1144180463)
        Me.Line41.SizeF = New System.Drawing.SizeF(2788.708!, 7.9375!)
        '
        'Cell42
        '
        Me.Cell42.CanGrow = False
        Me.Cell42.Dpi = 254.0!
        Me.Cell42.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277882))})
        Me.Cell42.Name = CallerVerifier.GetString2(-1144178597)
        Me.Cell42.StylePriority.UseTextAlignment = False
        Me.Cell42.Text = CallerVerifier.GetString2(-1144178641)
        Me.Cell42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell42.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell42.Weight = 0.3095998346246639R
        '
        'Cell43
        '
        Me.Cell43.CanGrow = False
        Me.Cell43.Dpi = 254.0!
        Me.Cell43.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277395))})
        Me.Cell43.Name = CallerVerifier.GetString2(-1144178637)
        Me.Cell43.StylePriority.UseTextAlignment = False
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell43.Summary = XrSummary15
        Me.Cell43.Text = CallerVerifier.GetString2(-1144178637)
        Me.Cell43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell43.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell43.Weight = 0.3244158192286277R
        '
        'Label44
        '
        Me.Label44.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label44.Dpi = 254.0!
        Me.Label44.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.Label44.Name = CallerVerifier.GetString2(-1144179728)
        Me.Label44.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label44.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label44.StylePriority.UseBorders = False
        Me.Label44.Text = CallerVerifier.GetString2(-1144179776)
        '
        'Row45
        '
        Me.Row45.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell46, Me.Cell47, Me.Cell48, Me.Cell49, Me.Cell50, Me.Cell42, Me.Cell43, Me.SecondaryCellThree})
        Me.Row45.Dpi = 254.0!
        Me.Row45.Name = CallerVerifier.GetString2(-1144178551)
        Me.Row45.Weight = 1.0R
        '
        'Cell46
        '
        Me.Cell46.CanGrow = False
        Me.Cell46.Dpi = 254.0!
        Me.Cell46.Name = CallerVerifier.GetString2(-1144177862)
        Me.Cell46.StylePriority.UseTextAlignment = False
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell46.Summary = XrSummary7
        Me.Cell46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell46.Weight = 0.1039919797114225R
        '
        'Cell47
        '
        Me.Cell47.CanGrow = False
        Me.Cell47.Dpi = 254.0!
        Me.Cell47.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797814))})
        Me.Cell47.Name = CallerVerifier.GetString2(-1144177433)
        Me.Cell47.StylePriority.UseTextAlignment = False
        Me.Cell47.Text = CallerVerifier.GetString2(-1144178182)
        Me.Cell47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell47.TextFormatString = CallerVerifier.GetString2(-1144180126)
        Me.Cell47.Weight = 0.25452901879466033R
        '
        'Cell48
        '
        Me.Cell48.CanGrow = False
        Me.Cell48.Dpi = 254.0!
        Me.Cell48.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191432))})
        Me.Cell48.Name = CallerVerifier.GetString2(-1144177461)
        Me.Cell48.Text = CallerVerifier.GetString2(-1144178327)
        Me.Cell48.Weight = 0.48777483535506794R
        '
        'Cell49
        '
        Me.Cell49.CanGrow = False
        Me.Cell49.Dpi = 254.0!
        Me.Cell49.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277420))})
        Me.Cell49.Name = CallerVerifier.GetString2(-1144178529)
        Me.Cell49.Text = CallerVerifier.GetString2(-1144178225)
        Me.Cell49.Weight = 0.7036885388216387R
        '
        'Cell50
        '
        Me.Cell50.CanGrow = False
        Me.Cell50.Dpi = 254.0!
        Me.Cell50.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277451))})
        Me.Cell50.Name = CallerVerifier.GetString2(-1144178589)
        Me.Cell50.StylePriority.UseTextAlignment = False
        Me.Cell50.Text = CallerVerifier.GetString2(-1144178569)
        Me.Cell50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell50.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.Cell50.Weight = 0.2966154356712398R
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.LightGray
        Me.Label51.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label51.Dpi = 254.0!
        Me.Label51.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144798161))})
        Me.Label51.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.Label51.LocationFloat = New DevExpress.Utils.PointFloat(1991.855!, 37.04167!)
        Me.Label51.Name = CallerVerifier.GetString2(-1144192957)
        Me.Label51.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label51.SizeF = New System.Drawing.SizeF(288.897!, 62.31249!)
        Me.Label51.StylePriority.UseBackColor = False
        Me.Label51.StylePriority.UseBorders = False
        Me.Label51.StylePriority.UseFont = False
        Me.Label51.StylePriority.UseTextAlignment = False
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label51.Summary = XrSummary8
        Me.Label51.Text = CallerVerifier.GetString2(-1144192957)
        Me.Label51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Label51.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'Label52
        '
        Me.Label52.Dpi = 254.0!
        Me.Label52.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277474))})
        Me.Label52.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label52.LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        Me.Label52.Name = CallerVerifier.GetString2(-1144784060)
        Me.Label52.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label52.SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        Me.Label52.StylePriority.UseFont = False
        Me.Label52.Text = CallerVerifier.GetString2(-1144784060)
        '
        'Label53
        '
        Me.Label53.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label53.Dpi = 254.0!
        Me.Label53.LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        Me.Label53.Name = CallerVerifier.GetString2(-1144784202)
        Me.Label53.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label53.SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.Label53.StylePriority.UseBorders = False
        Me.Label53.Text = CallerVerifier.GetString2(-1142092795)
        '
        'Label54
        '
        Me.Label54.Dpi = 254.0!
        Me.Label54.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label54.LocationFloat = New DevExpress.Utils.PointFloat(750.0637!, 0.0!)
        Me.Label54.Name = CallerVerifier.GetString2(-1144179759)
        Me.Label54.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label54.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.Label54.StylePriority.UseFont = False
        Me.Label54.StylePriority.UseTextAlignment = False
        Me.Label54.Text = CallerVerifier.GetString2(-1142277533)
        Me.Label54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Param55
        '
        Me.Param55.Description = CallerVerifier.GetString2(-1144179718)
        Me.Param55.Name = CallerVerifier.GetString2(-1144179718)
        Me.Param55.Type = GetType(Date)
        Me.Param55.ValueInfo = CallerVerifier.GetString2(-1142277562)
        Me.Param55.Visible = False
        '
        'Cell56
        '
        Me.Cell56.CanGrow = False
        Me.Cell56.Dpi = 254.0!
        Me.Cell56.Name = CallerVerifier.GetString2(-1144178006)
        Me.Cell56.StylePriority.UseTextAlignment = False
        Me.Cell56.Text = CallerVerifier.GetString2(-1144149295)
        Me.Cell56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell56.Weight = 0.3242945463073576R
        '
        'TopMargin57
        '
        Me.TopMargin57.Dpi = 254.0!
        Me.TopMargin57.HeightF = 48.0!
        Me.TopMargin57.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMargin57.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label58
        '
        Me.Label58.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label58.Dpi = 254.0!
        Me.Label58.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.Label58.Name = CallerVerifier.GetString2(-1144176759)
        Me.Label58.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label58.SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.Label58.StylePriority.UseBorders = False
        Me.Label58.Text = CallerVerifier.GetString2(-1142277588)
        '
        'Label59
        '
        Me.Label59.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label59.Dpi = 254.0!
        Me.Label59.LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        Me.Label59.Name = CallerVerifier.GetString2(-1144783656)
        Me.Label59.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label59.SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        Me.Label59.StylePriority.UseBorders = False
        Me.Label59.Text = CallerVerifier.GetString2(-1142277627)
        '
        'Label60
        '
        Me.Label60.Dpi = 254.0!
        Me.Label60.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277138))})
        Me.Label60.LocationFloat = New DevExpress.Utils.PointFloat(1206.675!, 16.0!)
        Me.Label60.Name = CallerVerifier.GetString2(-1144817910)
        Me.Label60.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label60.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.Label60.Text = CallerVerifier.GetString2(-1144817910)
        Me.Label60.TextFormatString = CallerVerifier.GetString2(-1144786357)
        '
        'Label61
        '
        Me.Label61.Dpi = 254.0!
        Me.Label61.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277134))})
        Me.Label61.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label61.LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.Label61.Name = CallerVerifier.GetString2(-1144176711)
        Me.Label61.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label61.SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.Label61.StylePriority.UseFont = False
        Me.Label61.Text = CallerVerifier.GetString2(-1144176711)
        '
        'Label62
        '
        Me.Label62.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label62.Dpi = 254.0!
        Me.Label62.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.Label62.Name = CallerVerifier.GetString2(-1144176820)
        Me.Label62.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label62.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.Label62.StylePriority.UseBorders = False
        Me.Label62.Text = CallerVerifier.GetString2(-1143016484)
        '
        'Table63
        '
        Me.Table63.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Table63.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table63.Dpi = 254.0!
        Me.Table63.LocationFloat = New DevExpress.Utils.PointFloat(103.1889!, 60.85409!)
        Me.Table63.Name = CallerVerifier.GetString2(-1144178504)
        Me.Table63.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row45})
        Me.Table63.SizeF = New System.Drawing.SizeF(2696.811!, 52.91667!)
        Me.Table63.StylePriority.UseBorders = False
        '
        'GroupFooter64
        '
        Me.GroupFooter64.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label51, Me.Label65, Me.Label66, Me.Line67, Me.Label68})
        Me.GroupFooter64.Dpi = 254.0!
        Me.GroupFooter64.HeightF = 124.3542!
        Me.GroupFooter64.Name = CallerVerifier.GetString2(-1144376385)
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.LightGray
        Me.Label65.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label65.Dpi = 254.0!
        Me.Label65.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277207))})
        Me.Label65.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.Label65.LocationFloat = New DevExpress.Utils.PointFloat(1445.978!, 37.04167!)
        Me.Label65.Name = CallerVerifier.GetString2(-1144192544)
        Me.Label65.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label65.SizeF = New System.Drawing.SizeF(267.0923!, 62.31249!)
        Me.Label65.StylePriority.UseBackColor = False
        Me.Label65.StylePriority.UseBorders = False
        Me.Label65.StylePriority.UseFont = False
        Me.Label65.StylePriority.UseTextAlignment = False
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label65.Summary = XrSummary9
        Me.Label65.Text = CallerVerifier.GetString2(-1144192544)
        Me.Label65.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Label65.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'Label66
        '
        Me.Label66.Dpi = 254.0!
        Me.Label66.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label66.LocationFloat = New DevExpress.Utils.PointFloat(1076.854!, 37.04167!)
        Me.Label66.Name = CallerVerifier.GetString2(-1144193010)
        Me.Label66.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label66.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.Label66.StylePriority.UseFont = False
        Me.Label66.Text = CallerVerifier.GetString2(-1142277246)
        '
        'Line67
        '
        Me.Line67.Dpi = 254.0!
        Me.Line67.LocationFloat = New DevExpress.Utils.PointFloat(1428.75!, 18.52083!)
        Me.Line67.Name = CallerVerifier.GetString2(-1144192728)
        Me.Line67.SizeF = New System.Drawing.SizeF(862.5416!, 7.9375!)
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.LightGray
        Me.Label68.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label68.Dpi = 254.0!
        Me.Label68.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277279))})
        Me.Label68.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.Label68.LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 37.04167!)
        Me.Label68.Name = CallerVerifier.GetString2(-1144178889)
        Me.Label68.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label68.SizeF = New System.Drawing.SizeF(278.7842!, 62.31249!)
        Me.Label68.StylePriority.UseBackColor = False
        Me.Label68.StylePriority.UseBorders = False
        Me.Label68.StylePriority.UseFont = False
        Me.Label68.StylePriority.UseTextAlignment = False
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label68.Summary = XrSummary10
        Me.Label68.Text = CallerVerifier.GetString2(-1144178889)
        Me.Label68.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Label68.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'Label69
        '
        Me.Label69.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label69.Dpi = 254.0!
        Me.Label69.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        Me.Label69.Name = CallerVerifier.GetString2(-1144783801)
        Me.Label69.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label69.SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.Label69.StylePriority.UseBorders = False
        Me.Label69.Text = CallerVerifier.GetString2(-1144118397)
        '
        'Label70
        '
        Me.Label70.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label70.CanGrow = False
        Me.Label70.Dpi = 254.0!
        Me.Label70.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191818))})
        Me.Label70.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label70.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.Label70.Name = CallerVerifier.GetString2(-1144179734)
        Me.Label70.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label70.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.Label70.StylePriority.UseBorders = False
        Me.Label70.StylePriority.UseFont = False
        Me.Label70.Text = CallerVerifier.GetString2(-1144179734)
        Me.Label70.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'Label71
        '
        Me.Label71.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label71.Dpi = 254.0!
        Me.Label71.LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        Me.Label71.Name = CallerVerifier.GetString2(-1144784044)
        Me.Label71.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label71.SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        Me.Label71.StylePriority.UseBorders = False
        Me.Label71.Text = CallerVerifier.GetString2(-1142277288)
        '
        'Label72
        '
        Me.Label72.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label72.Dpi = 254.0!
        Me.Label72.LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.Label72.Name = CallerVerifier.GetString2(-1144783902)
        Me.Label72.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label72.SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        Me.Label72.StylePriority.UseBorders = False
        Me.Label72.Text = CallerVerifier.GetString2(-1142277329)
        '
        'Line73
        '
        Me.Line73.Dpi = 254.0!
        Me.Line73.LocationFloat = New DevExpress.Utils.PointFloat(21.99975!, 254.2708!)
        Me.Line73.Name = CallerVerifier.GetString2(-1144178457)
        Me.Line73.SizeF = New System.Drawing.SizeF(2750.0!, 7.9375!)
        '
        'Line74
        '
        Me.Line74.Dpi = 254.0!
        Me.Line74.LocationFloat = New DevExpress.Utils.PointFloat(1477.071!, 31.75!)
        Me.Line74.Name = CallerVerifier.GetString2(-1144177169)
        Me.Line74.SizeF = New System.Drawing.SizeF(963.7085!, 7.9375!)
        '
        'Label75
        '
        Me.Label75.Dpi = 254.0!
        Me.Label75.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277372))})
        Me.Label75.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label75.LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        Me.Label75.Name = CallerVerifier.GetString2(-1144783672)
        Me.Label75.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label75.SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        Me.Label75.StylePriority.UseFont = False
        Me.Label75.Text = CallerVerifier.GetString2(-1144783672)
        '
        'ReportHeader76
        '
        Me.ReportHeader76.Dpi = 254.0!
        Me.ReportHeader76.HeightF = 0.0!
        Me.ReportHeader76.Name = CallerVerifier.GetString2(-1144180032)
        '
        'Label77
        '
        Me.Label77.Dpi = 254.0!
        Me.Label77.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142276893))})
        Me.Label77.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label77.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        Me.Label77.Name = CallerVerifier.GetString2(-1144180155)
        Me.Label77.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label77.SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        Me.Label77.StylePriority.UseFont = False
        Me.Label77.Text = CallerVerifier.GetString2(-1144180155)
        '
        'Label78
        '
        Me.Label78.Dpi = 254.0!
        Me.Label78.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144316228))})
        Me.Label78.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label78.LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        Me.Label78.Name = CallerVerifier.GetString2(-1144784366)
        Me.Label78.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label78.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.Label78.StylePriority.UseFont = False
        Me.Label78.Text = CallerVerifier.GetString2(-1144784366)
        '
        'Panel79
        '
        Me.Panel79.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Panel79.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label80, Me.Label82, Me.Label70, Me.Label44})
        Me.Panel79.Dpi = 254.0!
        Me.Panel79.LocationFloat = New DevExpress.Utils.PointFloat(1479.325!, 0.0!)
        Me.Panel79.Name = CallerVerifier.GetString2(-1144180079)
        Me.Panel79.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.Panel79.StylePriority.UseBorders = False
        '
        'Label80
        '
        Me.Label80.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label80.CanGrow = False
        Me.Label80.Dpi = 254.0!
        Me.Label80.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191815))})
        Me.Label80.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.Label80.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.Label80.Name = CallerVerifier.GetString2(-1144180107)
        Me.Label80.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label80.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.Label80.StylePriority.UseBorders = False
        Me.Label80.StylePriority.UseFont = False
        Me.Label80.Text = CallerVerifier.GetString2(-1144180155)
        Me.Label80.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'Param81
        '
        Me.Param81.Description = CallerVerifier.GetString2(-1144180139)
        Me.Param81.Name = CallerVerifier.GetString2(-1144180139)
        Me.Param81.Type = GetType(Date)
        Me.Param81.ValueInfo = CallerVerifier.GetString2(-1142277562)
        Me.Param81.Visible = False
        '
        'Label82
        '
        Me.Label82.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label82.Dpi = 254.0!
        Me.Label82.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.Label82.Name = CallerVerifier.GetString2(-1144180215)
        Me.Label82.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label82.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label82.StylePriority.UseBorders = False
        Me.Label82.Text = CallerVerifier.GetString2(-1144180199)
        '
        'PageHeader83
        '
        Me.PageHeader83.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label84, Me.Label60, Me.PageInfo})
        Me.PageHeader83.Dpi = 254.0!
        Me.PageHeader83.HeightF = 71.4375!
        Me.PageHeader83.Name = CallerVerifier.GetString2(-1144376896)
        '
        'Label84
        '
        Me.Label84.Dpi = 254.0!
        Me.Label84.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144797731))})
        Me.Label84.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label84.LocationFloat = New DevExpress.Utils.PointFloat(28.70227!, 16.0!)
        Me.Label84.Name = CallerVerifier.GetString2(-1144816157)
        Me.Label84.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label84.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.Label84.StylePriority.UseFont = False
        Me.Label84.Text = CallerVerifier.GetString2(-1144816157)
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 16.00001!)
        Me.PageInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = CallerVerifier.GetString2(-1144178031)
        '
        'MainDetail
        '
        Me.MainDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table63, Me.DetailTable})
        Me.MainDetail.Dpi = 254.0!
        Me.MainDetail.HeightF = 113.7708!
        Me.MainDetail.Name = CallerVerifier.GetString2(-1144178514)
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.BackColor = System.Drawing.Color.LightGray
        Me.DetailTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(103.1877!, 0.0!)
        Me.DetailTable.Name = CallerVerifier.GetString2(-1144177945)
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2696.809!, 60.85409!)
        Me.DetailTable.StylePriority.UseBackColor = False
        Me.DetailTable.StylePriority.UseBorders = False
        Me.DetailTable.StylePriority.UseFont = False
        Me.DetailTable.StylePriority.UseTextAlignment = False
        Me.DetailTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.IdCell, Me.Cell01, Me.NameCell, Me.DescriptionCell, Me.QuantityCell, Me.Cell56, Me.TotalCell, Me.SecondaryCellFour})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = CallerVerifier.GetString2(-1144177936)
        Me.DetailRow.Weight = 1.0R
        '
        'IdCell
        '
        Me.IdCell.CanGrow = False
        Me.IdCell.Dpi = 254.0!
        Me.IdCell.Name = CallerVerifier.GetString2(-1144177509)
        Me.IdCell.Text = CallerVerifier.GetString2(-1144376843)
        Me.IdCell.Weight = 0.10892779962988045R
        '
        'NameCell
        '
        Me.NameCell.CanGrow = False
        Me.NameCell.Dpi = 254.0!
        Me.NameCell.Name = CallerVerifier.GetString2(-1144177675)
        Me.NameCell.Text = CallerVerifier.GetString2(-1144099841)
        Me.NameCell.Weight = 0.5109263989273276R
        '
        'DescriptionCell
        '
        Me.DescriptionCell.CanGrow = False
        Me.DescriptionCell.Dpi = 254.0!
        Me.DescriptionCell.Name = CallerVerifier.GetString2(-1144177703)
        Me.DescriptionCell.Text = CallerVerifier.GetString2(-1142276878)
        Me.DescriptionCell.Weight = 0.7370878344690909R
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = CallerVerifier.GetString2(-1144177978)
        Me.QuantityCell.StylePriority.UseTextAlignment = False
        Me.QuantityCell.Text = CallerVerifier.GetString2(-1144149300)
        Me.QuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.QuantityCell.Weight = 0.31069381162079984R
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = CallerVerifier.GetString2(-1144177986)
        Me.TotalCell.StylePriority.UseTextAlignment = False
        Me.TotalCell.Text = CallerVerifier.GetString2(-1144357670)
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.3398140169542876R
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.HeaderLabel.Dpi = 254.0!
        Me.HeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        Me.HeaderLabel.Name = CallerVerifier.GetString2(-1144784320)
        Me.HeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel.SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        Me.HeaderLabel.StylePriority.UseBorders = False
        Me.HeaderLabel.Text = CallerVerifier.GetString2(-1142276897)
        '
        'FooterLabel
        '
        Me.FooterLabel.Dpi = 254.0!
        Me.FooterLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143054077))})
        Me.FooterLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.FooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        Me.FooterLabel.Name = CallerVerifier.GetString2(-1144192830)
        Me.FooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.FooterLabel.StylePriority.UseFont = False
        Me.FooterLabel.Text = CallerVerifier.GetString2(-1144192830)
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = CallerVerifier.GetString2(-1144178084)
        '
        'TitleLabel
        '
        Me.TitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144192887)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.TitleLabel.StylePriority.UseBorders = False
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144167172)
        '
        'DateLabel
        '
        Me.DateLabel.Dpi = 254.0!
        Me.DateLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142276952))})
        Me.DateLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.DateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144784218)
        Me.DateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateLabel.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.DateLabel.StylePriority.UseFont = False
        Me.DateLabel.Text = CallerVerifier.GetString2(-1144784218)
        '
        'PageNumberLabel
        '
        Me.PageNumberLabel.Dpi = 254.0!
        Me.PageNumberLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1143053797))})
        Me.PageNumberLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.PageNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.PageNumberLabel.Name = CallerVerifier.GetString2(-1144180011)
        Me.PageNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberLabel.SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        Me.PageNumberLabel.StylePriority.UseFont = False
        Me.PageNumberLabel.Text = CallerVerifier.GetString2(-1144180011)
        '
        'SubtotalLabel
        '
        Me.SubtotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.SubtotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SubtotalLabel.Dpi = 254.0!
        Me.SubtotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142276985))})
        Me.SubtotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.SubtotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1496.945!, 50.27083!)
        Me.SubtotalLabel.Name = CallerVerifier.GetString2(-1144192919)
        Me.SubtotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtotalLabel.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.SubtotalLabel.StylePriority.UseBackColor = False
        Me.SubtotalLabel.StylePriority.UseBorders = False
        Me.SubtotalLabel.StylePriority.UseFont = False
        Me.SubtotalLabel.StylePriority.UseTextAlignment = False
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SubtotalLabel.Summary = XrSummary11
        Me.SubtotalLabel.Text = CallerVerifier.GetString2(-1144192919)
        Me.SubtotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SubtotalLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupKeyField
        '
        Me.GroupKeyField.Expression = CallerVerifier.GetString2(-1144786696)
        Me.GroupKeyField.Name = CallerVerifier.GetString2(-1144786745)
        '
        'GroupLabel
        '
        Me.GroupLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupLabel.Dpi = 254.0!
        Me.GroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.GroupLabel.Name = CallerVerifier.GetString2(-1144178348)
        Me.GroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.GroupLabel.StylePriority.UseBorders = False
        Me.GroupLabel.Text = CallerVerifier.GetString2(-1144167659)
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SubtotalLabel, Me.GroupTotalLabel, Me.GroupCountLabel, Me.GrandTotalLabel, Me.Line74})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 137.5833!
        Me.GroupFooter.Name = CallerVerifier.GetString2(-1142277054)
        '
        'GroupTotalLabel
        '
        Me.GroupTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.GroupTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupTotalLabel.Dpi = 254.0!
        Me.GroupTotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142277080))})
        Me.GroupTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.GroupTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1806.371!, 50.27083!)
        Me.GroupTotalLabel.Name = CallerVerifier.GetString2(-1144192871)
        Me.GroupTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTotalLabel.SizeF = New System.Drawing.SizeF(305.2421!, 62.31249!)
        Me.GroupTotalLabel.StylePriority.UseBackColor = False
        Me.GroupTotalLabel.StylePriority.UseBorders = False
        Me.GroupTotalLabel.StylePriority.UseFont = False
        Me.GroupTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.GroupTotalLabel.Summary = XrSummary12
        Me.GroupTotalLabel.Text = CallerVerifier.GetString2(-1144192871)
        Me.GroupTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupTotalLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'GroupCountLabel
        '
        Me.GroupCountLabel.Dpi = 254.0!
        Me.GroupCountLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1146.342!, 50.27083!)
        Me.GroupCountLabel.Name = CallerVerifier.GetString2(-1144177655)
        Me.GroupCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupCountLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.GroupCountLabel.StylePriority.UseFont = False
        Me.GroupCountLabel.Text = CallerVerifier.GetString2(-1144178944)
        '
        'GrandTotalLabel
        '
        Me.GrandTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.GrandTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GrandTotalLabel.Dpi = 254.0!
        Me.GrandTotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142276631))})
        Me.GrandTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.GrandTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2111.613!, 50.27083!)
        Me.GrandTotalLabel.Name = CallerVerifier.GetString2(-1144192349)
        Me.GrandTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GrandTotalLabel.SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.GrandTotalLabel.StylePriority.UseBackColor = False
        Me.GrandTotalLabel.StylePriority.UseBorders = False
        Me.GrandTotalLabel.StylePriority.UseFont = False
        Me.GrandTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.GrandTotalLabel.Summary = XrSummary13
        Me.GrandTotalLabel.Text = CallerVerifier.GetString2(-1144192349)
        Me.GrandTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GrandTotalLabel.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'NoteLabel
        '
        Me.NoteLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.NoteLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.NoteLabel.Dpi = 254.0!
        Me.NoteLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.NoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.NoteLabel.Name = CallerVerifier.GetString2(-1144178409)
        Me.NoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NoteLabel.SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        Me.NoteLabel.StylePriority.UseBackColor = False
        Me.NoteLabel.StylePriority.UseBorders = False
        Me.NoteLabel.StylePriority.UseFont = False
        Me.NoteLabel.StylePriority.UseTextAlignment = False
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1142276696)
        Me.NoteLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'NestedReport
        '
        Me.NestedReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.MainDetail, Me.GroupHeader, Me.GroupFooter64, Me.DetailReport05})
        Me.NestedReport.DataMember = CallerVerifier.GetString2(-1142276723)
        Me.NestedReport.Dpi = 254.0!
        Me.NestedReport.Level = 0
        Me.NestedReport.Name = CallerVerifier.GetString2(-1144178469)
        Me.NestedReport.ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        Me.NestedReport.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label54, Me.Panel79})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.HeightF = 92.60416!
        Me.GroupHeader.Name = CallerVerifier.GetString2(-1142276716)
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 95.0!
        Me.BottomMargin.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SecondaryDetail
        '
        Me.SecondaryDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DateLabel, Me.Label53, Me.Label77, Me.HeaderLabel, Me.Label78, Me.Label72, Me.Label61, Me.Label58, Me.Label52, Me.Label71, Me.Label75, Me.Label59, Me.SecondaryLabel, Me.Label62, Me.Label69, Me.FooterLabel, Me.TitleLabel, Me.Label03, Me.GroupLabel, Me.PageNumberLabel, Me.NoteLabel, Me.Line73})
        Me.SecondaryDetail.Dpi = 254.0!
        Me.SecondaryDetail.HeightF = 263.3958!
        Me.SecondaryDetail.Name = CallerVerifier.GetString2(-1144180372)
        Me.SecondaryDetail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.SecondaryDetail.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.SecondaryDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.Dpi = 254.0!
        Me.SecondaryLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142276750))})
        Me.SecondaryLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.SecondaryLabel.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.SecondaryLabel.Name = CallerVerifier.GetString2(-1144176772)
        Me.SecondaryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondaryLabel.SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        Me.SecondaryLabel.StylePriority.UseFont = False
        Me.SecondaryLabel.Text = CallerVerifier.GetString2(-1144176772)
        '
        'SecondaryGroupHeader
        '
        Me.SecondaryGroupHeader.Dpi = 254.0!
        Me.SecondaryGroupHeader.HeightF = 0.0!
        Me.SecondaryGroupHeader.Name = CallerVerifier.GetString2(-1142279586)
        '
        'SecondaryKeyField
        '
        Me.SecondaryKeyField.DisplayName = CallerVerifier.GetString2(-1142276771)
        Me.SecondaryKeyField.Expression = CallerVerifier.GetString2(-1142276817)
        Me.SecondaryKeyField.FieldType = DevExpress.XtraReports.UI.FieldType.[Decimal]
        Me.SecondaryKeyField.Name = CallerVerifier.GetString2(-1142276771)
        '
        'SecondaryCellThree
        '
        Me.SecondaryCellThree.CanGrow = False
        Me.SecondaryCellThree.Dpi = 254.0!
        Me.SecondaryCellThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1142276356))})
        Me.SecondaryCellThree.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 8.0!)
        Me.SecondaryCellThree.Multiline = True
        Me.SecondaryCellThree.Name = CallerVerifier.GetString2(-1144177441)
        Me.SecondaryCellThree.StylePriority.UseFont = False
        Me.SecondaryCellThree.StylePriority.UseTextAlignment = False
        Me.SecondaryCellThree.Text = CallerVerifier.GetString2(-1144177441)
        Me.SecondaryCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.SecondaryCellThree.Weight = 0.5142932630873516R
        '
        'SecondaryCellFour
        '
        Me.SecondaryCellFour.Dpi = 254.0!
        Me.SecondaryCellFour.Multiline = True
        Me.SecondaryCellFour.Name = CallerVerifier.GetString2(-1144177481)
        Me.SecondaryCellFour.StylePriority.UseTextAlignment = False
        Me.SecondaryCellFour.Text = CallerVerifier.GetString2(-1144211503)
        Me.SecondaryCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.SecondaryCellFour.Weight = 0.538699816257282R
        '
        'DesignedReport4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SecondaryDetail, Me.TopMargin57, Me.BottomMargin, Me.ReportHeader76, Me.NestedReport, Me.SecondaryGroupHeader, Me.GroupFooter, Me.PageHeader83})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.GroupKeyField, Me.SecondaryKeyField})
        Me.DataMember = CallerVerifier.GetString2(-1144368560)
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1142276411)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(101, 69, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Param81, Me.Param55})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = CallerVerifier.GetString2(-1144191046)
        CType(Me.Table07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Cell01 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell02 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Cell04 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailReport05 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail06 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Table07 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Row08 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Cell09 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondaryCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeader21 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Line22 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Table23 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Row24 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Cell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondaryCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooter35 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondaryTextLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondaryGroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line40 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line41 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Cell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label44 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Row45 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Cell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell47 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell48 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Cell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label51 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label52 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label54 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Param55 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Cell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopMargin57 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents Label58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label60 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label61 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label62 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Table63 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupFooter64 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Label65 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label66 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line67 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Label68 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label69 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label70 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label71 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label72 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line73 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Line74 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Label75 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader76 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents Label77 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label78 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Panel79 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents Label80 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Param81 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Label82 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader83 As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Label84 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents MainDetail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents IdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupKeyField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents GroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GrandTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NestedReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents SecondaryDetail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents SecondaryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondaryGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondaryKeyField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SecondaryCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondaryCellFour As DevExpress.XtraReports.UI.XRTableCell
End Class
