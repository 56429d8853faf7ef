''' <summary>
''' Units are tenths of a millimetre at 254 dpi, so the page is 215.9 × 279.4 mm.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class GroupedSalesReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' InitializeComponent builds every band, control, summary and parameter and links them
    ''' together. The Friend fields stay Nothing until it returns, so code that touches them, such
    ''' as setting the two date parameters, must run after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no components, and it is released only
        ' on managed disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the DevExpress report designer
    'It can be modified using the DevExpress report designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary1 = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedSalesReport2))
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.LeadCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CustomerNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.IndexLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailSection = New DevExpress.XtraReports.UI.DetailBand()
        Me.DiscountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UnitPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateToParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.TopRule = New DevExpress.XtraReports.UI.XRLine()
        Me.ShippedTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderRule = New DevExpress.XtraReports.UI.XRLine()
        Me.AmountHeaderCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CompanyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.LogoLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.DateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SubtotalValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ProductCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.IdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.EmailLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FooterDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.TotalCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.RowCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GrandTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AddressPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.NoteCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SubtotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateFromParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.GroupCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.PhoneLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterRule = New DevExpress.XtraReports.UI.XRLine()
        Me.UserLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'TitleLabel
        '
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144816630))})
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(10.58325!, 10.47752!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144816157)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144816157)
        '
        'LeadCell
        '
        Me.LeadCell.CanGrow = False
        Me.LeadCell.Dpi = 254.0!
        Me.LeadCell.Name = CallerVerifier.GetString2(-1144177509)
        Me.LeadCell.StylePriority.UseTextAlignment = False
        Me.LeadCell.Text = CallerVerifier.GetString2(-1144376843)
        Me.LeadCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.LeadCell.Weight = 0.10892779962988045
        '
        'CustomerNameLabel
        '
        Me.CustomerNameLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.CustomerNameLabel.CanGrow = False
        Me.CustomerNameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.DateFromParameter, CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144180126))})
        Me.CustomerNameLabel.Dpi = 254.0!
        Me.CustomerNameLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.CustomerNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.CustomerNameLabel.Name = CallerVerifier.GetString2(-1144180107)
        Me.CustomerNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CustomerNameLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.CustomerNameLabel.StylePriority.UseBorders = False
        Me.CustomerNameLabel.StylePriority.UseFont = False
        Me.CustomerNameLabel.Text = CallerVerifier.GetString2(-1144180155)
        '
        'AmountCell
        '
        Me.AmountCell.CanGrow = False
        Me.AmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279739))})
        Me.AmountCell.Dpi = 254.0!
        Me.AmountCell.Name = CallerVerifier.GetString2(-1144178529)
        Me.AmountCell.StylePriority.UseTextAlignment = False
        Me.AmountCell.Text = CallerVerifier.GetString2(-1144178225)
        Me.AmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.AmountCell.Weight = 0.18261265903603713
        '
        'IndexLabel
        '
        Me.IndexLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.IndexLabel.Dpi = 254.0!
        Me.IndexLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.IndexLabel.Name = CallerVerifier.GetString2(-1144180215)
        Me.IndexLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.IndexLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.IndexLabel.StylePriority.UseBorders = False
        Me.IndexLabel.Text = CallerVerifier.GetString2(-1144180199)
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailSection.Dpi = 254.0!
        Me.DetailSection.HeightF = 51.72916!
        Me.DetailSection.Name = CallerVerifier.GetString2(-1144180372)
        Me.DetailSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailSection.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144104745), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.DetailSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DiscountCell
        '
        Me.DiscountCell.CanGrow = False
        Me.DiscountCell.Dpi = 254.0!
        Me.DiscountCell.Name = CallerVerifier.GetString2(-1144178182)
        Me.DiscountCell.StylePriority.UseTextAlignment = False
        Me.DiscountCell.Text = CallerVerifier.GetString2(-1144465910)
        Me.DiscountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.DiscountCell.Weight = 0.24676913724529465
        '
        'UnitPriceCell
        '
        Me.UnitPriceCell.CanGrow = False
        Me.UnitPriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279767), CallerVerifier.GetString2(-1144795367))})
        Me.UnitPriceCell.Dpi = 254.0!
        Me.UnitPriceCell.Name = CallerVerifier.GetString2(-1144178597)
        Me.UnitPriceCell.StylePriority.UseTextAlignment = False
        Me.UnitPriceCell.Text = CallerVerifier.GetString2(-1144178641)
        Me.UnitPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.UnitPriceCell.Weight = 0.23558712796008338
        '
        'GroupTotalLabel
        '
        Me.GroupTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279798))})
        Me.GroupTotalLabel.Dpi = 254.0!
        Me.GroupTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(622.9583!, 14.41667!)
        Me.GroupTotalLabel.Name = CallerVerifier.GetString2(-1144180011)
        Me.GroupTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTotalLabel.SizeF = New System.Drawing.SizeF(1009.962!, 53.12834!)
        Me.GroupTotalLabel.StylePriority.UseFont = False
        Me.GroupTotalLabel.Text = CallerVerifier.GetString2(-1144180011)
        '
        'FooterCell
        '
        Me.FooterCell.CanGrow = False
        Me.FooterCell.Dpi = 254.0!
        Me.FooterCell.Name = CallerVerifier.GetString2(-1144192743)
        Me.FooterCell.Text = CallerVerifier.GetString2(-1144281934)
        Me.FooterCell.Weight = 1.2063258665005776
        '
        'DateToParameter
        '
        Me.DateToParameter.Description = CallerVerifier.GetString2(-1144179718)
        Me.DateToParameter.Name = CallerVerifier.GetString2(-1144179718)
        Me.DateToParameter.Type = GetType(Date)
        Me.DateToParameter.ValueInfo = CallerVerifier.GetString2(-1142279790)
        Me.DateToParameter.Visible = False
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterRule, Me.SubtotalValueLabel, Me.FooterDateLabel, Me.GrandTotalLabel, Me.ShippedTotalLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 124.3542!
        Me.GroupFooter.Name = CallerVerifier.GetString2(-1142279816)
        '
        'TopRule
        '
        Me.TopRule.Dpi = 254.0!
        Me.TopRule.LineWidth = 3.0!
        Me.TopRule.LocationFloat = New DevExpress.Utils.PointFloat(10.58325!, 0!)
        Me.TopRule.Name = CallerVerifier.GetString2(-1144178457)
        Me.TopRule.SizeF = New System.Drawing.SizeF(1963.208!, 5.0!)
        '
        'ShippedTotalLabel
        '
        Me.ShippedTotalLabel.BackColor = System.Drawing.Color.FromArgb(220, 220, 220)
        Me.ShippedTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ShippedTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144377289))})
        Me.ShippedTotalLabel.Dpi = 254.0!
        Me.ShippedTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ShippedTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1775.666!, 25.00001!)
        Me.ShippedTotalLabel.Name = CallerVerifier.GetString2(-1144178348)
        Me.ShippedTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ShippedTotalLabel.SizeF = New System.Drawing.SizeF(198.1252!, 47.62499!)
        Me.ShippedTotalLabel.StylePriority.UseBackColor = False
        Me.ShippedTotalLabel.StylePriority.UseBorders = False
        Me.ShippedTotalLabel.StylePriority.UseFont = False
        Me.ShippedTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = CallerVerifier.GetString2(-1144795367)
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ShippedTotalLabel.Summary = XrSummary2
        Me.ShippedTotalLabel.Text = CallerVerifier.GetString2(-1144178348)
        Me.ShippedTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderCell
        '
        Me.HeaderCell.CanGrow = False
        Me.HeaderCell.Dpi = 254.0!
        Me.HeaderCell.Name = CallerVerifier.GetString2(-1144178249)
        Me.HeaderCell.StylePriority.UseTextAlignment = False
        Me.HeaderCell.Text = CallerVerifier.GetString2(-1144059873)
        Me.HeaderCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell.Weight = 0.2257451042684037
        '
        'HeaderRule
        '
        Me.HeaderRule.Dpi = 254.0!
        Me.HeaderRule.LineWidth = 3.0!
        Me.HeaderRule.LocationFloat = New DevExpress.Utils.PointFloat(10.58325!, 81.12505!)
        Me.HeaderRule.Name = CallerVerifier.GetString2(-1144192728)
        Me.HeaderRule.SizeF = New System.Drawing.SizeF(1963.208!, 5.0!)
        '
        'AmountHeaderCell
        '
        Me.AmountHeaderCell.CanGrow = False
        Me.AmountHeaderCell.Dpi = 254.0!
        Me.AmountHeaderCell.Name = CallerVerifier.GetString2(-1144178225)
        Me.AmountHeaderCell.Text = CallerVerifier.GetString2(-1144102885)
        Me.AmountHeaderCell.Weight = 0.19127978196238404
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowCountCell, Me.DescriptionCell, Me.ProductCell, Me.QuantityCell, Me.AmountCell, Me.UnitPriceCell, Me.TotalCell, Me.SubtotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = CallerVerifier.GetString2(-1144178551)
        Me.DetailRow.Weight = 1.0
        '
        'CompanyLabel
        '
        Me.CompanyLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279871))})
        Me.CompanyLabel.Dpi = 254.0!
        Me.CompanyLabel.LocationFloat = New DevExpress.Utils.PointFloat(195.7917!, 13.01754!)
        Me.CompanyLabel.Name = CallerVerifier.GetString2(-1144192544)
        Me.CompanyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CompanyLabel.SizeF = New System.Drawing.SizeF(254.0!, 45.19083!)
        Me.CompanyLabel.Text = CallerVerifier.GetString2(-1144192544)
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144926286))})
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(667.959!, 13.01754!)
        Me.ReportTitleLabel.Name = CallerVerifier.GetString2(-1144178409)
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(1305.833!, 45.19082!)
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.Text = CallerVerifier.GetString2(-1144178409)
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 56.0!
        Me.BottomMargin.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'LogoLabel
        '
        Me.LogoLabel.Dpi = 254.0!
        Me.LogoLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 10.58333!)
        Me.LogoLabel.Name = CallerVerifier.GetString2(-1144176820)
        Me.LogoLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LogoLabel.SizeF = New System.Drawing.SizeF(156.1042!, 47.62499!)
        Me.LogoLabel.Text = CallerVerifier.GetString2(-1144167172)
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 64.0!
        Me.TopMargin.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DateLabel
        '
        Me.DateLabel.Dpi = 254.0!
        Me.DateLabel.LocationFloat = New DevExpress.Utils.PointFloat(476.25!, 10.58333!)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144176772)
        Me.DateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateLabel.SizeF = New System.Drawing.SizeF(179.9167!, 47.62498!)
        Me.DateLabel.Text = CallerVerifier.GetString2(-1144783378)
        '
        'HeaderTableRow
        '
        Me.HeaderTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.LeadCell, Me.IdCell, Me.FooterCell, Me.CodeCell, Me.AmountHeaderCell, Me.DiscountCell, Me.HeaderCell, Me.NoteCell})
        Me.HeaderTableRow.Dpi = 254.0!
        Me.HeaderTableRow.Name = CallerVerifier.GetString2(-1144177936)
        Me.HeaderTableRow.Weight = 1.0
        '
        'SubtotalValueLabel
        '
        Me.SubtotalValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SubtotalValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279767))})
        Me.SubtotalValueLabel.Dpi = 254.0!
        Me.SubtotalValueLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.SubtotalValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(1417.521!, 25.00001!)
        Me.SubtotalValueLabel.Name = CallerVerifier.GetString2(-1144192349)
        Me.SubtotalValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtotalValueLabel.SizeF = New System.Drawing.SizeF(186.3337!, 47.62499!)
        Me.SubtotalValueLabel.StylePriority.UseBorders = False
        Me.SubtotalValueLabel.StylePriority.UseFont = False
        Me.SubtotalValueLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = CallerVerifier.GetString2(-1144795367)
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SubtotalValueLabel.Summary = XrSummary3
        Me.SubtotalValueLabel.Text = CallerVerifier.GetString2(-1144192349)
        Me.SubtotalValueLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DescriptionCell
        '
        Me.DescriptionCell.CanGrow = False
        Me.DescriptionCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279890), CallerVerifier.GetString2(-1144180126))})
        Me.DescriptionCell.Dpi = 254.0!
        Me.DescriptionCell.Name = CallerVerifier.GetString2(-1144177433)
        Me.DescriptionCell.StylePriority.UseTextAlignment = False
        Me.DescriptionCell.Text = CallerVerifier.GetString2(-1144178182)
        Me.DescriptionCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DescriptionCell.Weight = 0.21784199239261284
        '
        'SummaryLabel
        '
        Me.SummaryLabel.Dpi = 254.0!
        Me.SummaryLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!)
        Me.SummaryLabel.LocationFloat = New DevExpress.Utils.PointFloat(450.9792!, 14.41667!)
        Me.SummaryLabel.Name = CallerVerifier.GetString2(-1144192830)
        Me.SummaryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel.SizeF = New System.Drawing.SizeF(171.979!, 47.62499!)
        Me.SummaryLabel.StylePriority.UseFont = False
        Me.SummaryLabel.Text = CallerVerifier.GetString2(-1144167659)
        '
        'ProductCell
        '
        Me.ProductCell.CanGrow = False
        Me.ProductCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279874))})
        Me.ProductCell.Dpi = 254.0!
        Me.ProductCell.Name = CallerVerifier.GetString2(-1144178667)
        Me.ProductCell.Text = CallerVerifier.GetString2(-1144178667)
        Me.ProductCell.Weight = 1.1516639488591656
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.UserLabel, Me.TitleLabel, Me.AddressPanel, Me.ReportDateLabel, Me.PageNumberInfo})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 150.8125!
        Me.PageHeader.Name = CallerVerifier.GetString2(-1144376896)
        '
        'IdCell
        '
        Me.IdCell.CanGrow = False
        Me.IdCell.Dpi = 254.0!
        Me.IdCell.Name = CallerVerifier.GetString2(-1144177695)
        Me.IdCell.StylePriority.UseTextAlignment = False
        Me.IdCell.Text = CallerVerifier.GetString2(-1144887136)
        Me.IdCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.IdCell.Weight = 0.2281815388173763
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279922), CallerVerifier.GetString2(-1144795367))})
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = CallerVerifier.GetString2(-1144192274)
        Me.TotalCell.StylePriority.UseTextAlignment = False
        Me.TotalCell.Text = CallerVerifier.GetString2(-1144192274)
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.21551611944919727
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0!, 84.66666!)
        Me.HeaderTable.Name = CallerVerifier.GetString2(-1144177945)
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderTableRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(1973.792!, 79.37492!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable, Me.DateLabel, Me.LogoLabel, Me.ReportTitleLabel, Me.CompanyLabel})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144123753), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.HeightF = 164.0417!
        Me.GroupHeader.Name = CallerVerifier.GetString2(-1142279447)
        '
        'EmailLabel
        '
        Me.EmailLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.EmailLabel.Dpi = 254.0!
        Me.EmailLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.EmailLabel.Name = CallerVerifier.GetString2(-1144179728)
        Me.EmailLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EmailLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.EmailLabel.StylePriority.UseBorders = False
        Me.EmailLabel.Text = CallerVerifier.GetString2(-1144179776)
        '
        'ReportDateLabel
        '
        Me.ReportDateLabel.Dpi = 254.0!
        Me.ReportDateLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.ReportDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(185.1265!, 72.89583!)
        Me.ReportDateLabel.Name = CallerVerifier.GetString2(-1144180479)
        Me.ReportDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportDateLabel.SizeF = New System.Drawing.SizeF(922.1031!, 66.14584!)
        Me.ReportDateLabel.StylePriority.UseFont = False
        Me.ReportDateLabel.StylePriority.UseTextAlignment = False
        Me.ReportDateLabel.Text = CallerVerifier.GetString2(-1142279438)
        Me.ReportDateLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupDateLabel
        '
        Me.GroupDateLabel.Dpi = 254.0!
        Me.GroupDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 14.41667!)
        Me.GroupDateLabel.Name = CallerVerifier.GetString2(-1144192887)
        Me.GroupDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupDateLabel.SizeF = New System.Drawing.SizeF(148.1667!, 47.62498!)
        Me.GroupDateLabel.Text = CallerVerifier.GetString2(-1144167172)
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Format = CallerVerifier.GetString2(-1144178031)
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(1603.855!, 10.47752!)
        Me.PageNumberInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(360.1454!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FooterDateLabel
        '
        Me.FooterDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FooterDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279922))})
        Me.FooterDateLabel.Dpi = 254.0!
        Me.FooterDateLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.FooterDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1603.855!, 25.00001!)
        Me.FooterDateLabel.Name = CallerVerifier.GetString2(-1144179759)
        Me.FooterDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterDateLabel.SizeF = New System.Drawing.SizeF(171.8115!, 47.62499!)
        Me.FooterDateLabel.StylePriority.UseBorders = False
        Me.FooterDateLabel.StylePriority.UseFont = False
        Me.FooterDateLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = CallerVerifier.GetString2(-1144795367)
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterDateLabel.Summary = XrSummary4
        Me.FooterDateLabel.Text = CallerVerifier.GetString2(-1144179759)
        Me.FooterDateLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'CodeCell
        '
        Me.CodeCell.CanGrow = False
        Me.CodeCell.Dpi = 254.0!
        Me.CodeCell.Name = CallerVerifier.GetString2(-1144177675)
        Me.CodeCell.Text = CallerVerifier.GetString2(-1144099448)
        Me.CodeCell.Weight = 0.14256406531106913
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279503))})
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = CallerVerifier.GetString2(-1144177461)
        Me.QuantityCell.Text = CallerVerifier.GetString2(-1144178327)
        Me.QuantityCell.Weight = 0.13610391771964647
        '
        'GroupCodeLabel
        '
        Me.GroupCodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279551))})
        Me.GroupCodeLabel.Dpi = 254.0!
        Me.GroupCodeLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        Me.GroupCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(185.1265!, 14.41667!)
        Me.GroupCodeLabel.Name = CallerVerifier.GetString2(-1144178889)
        Me.GroupCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupCodeLabel.SizeF = New System.Drawing.SizeF(246.0626!, 47.625!)
        Me.GroupCodeLabel.StylePriority.UseFont = False
        Me.GroupCodeLabel.Text = CallerVerifier.GetString2(-1144178889)
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.DetailTable.Name = CallerVerifier.GetString2(-1144178504)
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(1973.792!, 51.72916!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'TotalCalculatedField
        '
        Me.TotalCalculatedField.Expression = CallerVerifier.GetString2(-1144786696)
        Me.TotalCalculatedField.Name = CallerVerifier.GetString2(-1144786745)
        '
        'RowCountCell
        '
        Me.RowCountCell.CanGrow = False
        Me.RowCountCell.Dpi = 254.0!
        Me.RowCountCell.Name = CallerVerifier.GetString2(-1144177862)
        Me.RowCountCell.StylePriority.UseTextAlignment = False
        XrSummary5.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.RowCountCell.Summary = XrSummary5
        Me.RowCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowCountCell.Weight = 0.1039919797114225
        '
        'GrandTotalLabel
        '
        Me.GrandTotalLabel.Dpi = 254.0!
        Me.GrandTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.GrandTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1132.703!, 25.00001!)
        Me.GrandTotalLabel.Name = CallerVerifier.GetString2(-1144192957)
        Me.GrandTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GrandTotalLabel.SizeF = New System.Drawing.SizeF(261.9375!, 47.62499!)
        Me.GrandTotalLabel.StylePriority.UseFont = False
        Me.GrandTotalLabel.Text = CallerVerifier.GetString2(-1142279569)
        '
        'GroupNameLabel
        '
        Me.GroupNameLabel.Dpi = 254.0!
        Me.GroupNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(1643.349!, 14.41667!)
        Me.GroupNameLabel.Name = CallerVerifier.GetString2(-1144783801)
        Me.GroupNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupNameLabel.SizeF = New System.Drawing.SizeF(108.4791!, 47.62499!)
        Me.GroupNameLabel.Text = CallerVerifier.GetString2(-1144118397)
        '
        'AddressPanel
        '
        Me.AddressPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.AddressPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CustomerNameLabel, Me.IndexLabel, Me.PhoneLabel, Me.EmailLabel})
        Me.AddressPanel.Dpi = 254.0!
        Me.AddressPanel.LocationFloat = New DevExpress.Utils.PointFloat(1165.438!, 67.60416!)
        Me.AddressPanel.Name = CallerVerifier.GetString2(-1144180079)
        Me.AddressPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.AddressPanel.StylePriority.UseBorders = False
        '
        'NoteCell
        '
        Me.NoteCell.CanGrow = False
        Me.NoteCell.Dpi = 254.0!
        Me.NoteCell.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.0!, System.Drawing.FontStyle.Bold)
        Me.NoteCell.Multiline = True
        Me.NoteCell.Name = CallerVerifier.GetString2(-1144178212)
        Me.NoteCell.StylePriority.UseFont = False
        Me.NoteCell.StylePriority.UseTextAlignment = False
        Me.NoteCell.Text = CallerVerifier.GetString2(-1144783016)
        Me.NoteCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.NoteCell.Weight = 0.26417732662838506
        '
        'SubtotalCell
        '
        Me.SubtotalCell.CanGrow = False
        Me.SubtotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144377289))})
        Me.SubtotalCell.Dpi = 254.0!
        Me.SubtotalCell.Name = CallerVerifier.GetString2(-1144178637)
        Me.SubtotalCell.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SubtotalCell.Summary = XrSummary1
        Me.SubtotalCell.Text = CallerVerifier.GetString2(-1144178637)
        Me.SubtotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SubtotalCell.Weight = 0.2522063788281037
        '
        'DateFromParameter
        '
        Me.DateFromParameter.Description = CallerVerifier.GetString2(-1144180139)
        Me.DateFromParameter.Name = CallerVerifier.GetString2(-1144180139)
        Me.DateFromParameter.Type = GetType(Date)
        Me.DateFromParameter.ValueInfo = CallerVerifier.GetString2(-1142279790)
        Me.DateFromParameter.Visible = False
        '
        'GroupCountLabel
        '
        Me.GroupCountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142279604))})
        Me.GroupCountLabel.Dpi = 254.0!
        Me.GroupCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1751.828!, 14.41667!)
        Me.GroupCountLabel.Name = CallerVerifier.GetString2(-1144193010)
        Me.GroupCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupCountLabel.SizeF = New System.Drawing.SizeF(222.25!, 47.62499!)
        Me.GroupCountLabel.Text = CallerVerifier.GetString2(-1144193010)
        '
        'SecondGroupHeader
        '
        Me.SecondGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TopRule, Me.HeaderRule, Me.GroupNameLabel, Me.SummaryLabel, Me.GroupDateLabel, Me.GroupCodeLabel, Me.GroupTotalLabel, Me.GroupCountLabel})
        Me.SecondGroupHeader.Dpi = 254.0!
        Me.SecondGroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144102463), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.SecondGroupHeader.HeightF = 95.25!
        Me.SecondGroupHeader.Level = 1
        Me.SecondGroupHeader.Name = CallerVerifier.GetString2(-1142279586)
        Me.SecondGroupHeader.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        '
        'PhoneLabel
        '
        Me.PhoneLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PhoneLabel.CanGrow = False
        Me.PhoneLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.DateToParameter, CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144180126))})
        Me.PhoneLabel.Dpi = 254.0!
        Me.PhoneLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.PhoneLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.PhoneLabel.Name = CallerVerifier.GetString2(-1144179734)
        Me.PhoneLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PhoneLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.PhoneLabel.StylePriority.UseBorders = False
        Me.PhoneLabel.StylePriority.UseFont = False
        Me.PhoneLabel.Text = CallerVerifier.GetString2(-1144179734)
        '
        'FooterRule
        '
        Me.FooterRule.Dpi = 254.0!
        Me.FooterRule.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
        Me.FooterRule.LineWidth = 3.0!
        Me.FooterRule.LocationFloat = New DevExpress.Utils.PointFloat(0.0001211166!, 84.66666!)
        Me.FooterRule.Name = CallerVerifier.GetString2(-1144177169)
        Me.FooterRule.SizeF = New System.Drawing.SizeF(1973.792!, 14.97916!)
        '
        'UserLabel
        '
        Me.UserLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144786745), CallerVerifier.GetString2(-1144786357))})
        Me.UserLabel.Dpi = 254.0!
        Me.UserLabel.LocationFloat = New DevExpress.Utils.PointFloat(1188.556!, 10.47752!)
        Me.UserLabel.Name = CallerVerifier.GetString2(-1144817910)
        Me.UserLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.UserLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.UserLabel.Text = CallerVerifier.GetString2(-1144817910)
        '
        'GroupedSalesReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSection, Me.TopMargin, Me.BottomMargin, Me.GroupHeader, Me.SecondGroupHeader, Me.GroupFooter, Me.PageHeader})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.TotalCalculatedField})
        Me.DataMember = CallerVerifier.GetString2(-1144192324)
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(81, 89, 64, 56)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.DateFromParameter, Me.DateToParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = CallerVerifier.GetString2(-1144177252)
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LeadCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Shows DateFromParameter rather than a data field, using the same format string as
    ''' DescriptionCell, and PhoneLabel shows DateToParameter the same way. CanGrow is False, so the
    ''' label keeps its 42.3 height and longer text is cut off.
    ''' </summary>
    Friend WithEvents CustomerNameLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Both dates are hidden and never prompted for, since RequestParameters is False. The caller
    ''' must set them before the document is built.
    ''' </summary>
    Friend WithEvents DateFromParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents AmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents IndexLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Records are sorted ascending by one field inside the innermost group. The band height of
    ''' 51.72916 matches DetailTable's, and the table is anchored top and bottom, so resizing the
    ''' band resizes the row.
    ''' </summary>
    Friend WithEvents DetailSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' Cell weights are relative within a row, so each width is weight ÷ row total × 1973.792.
    ''' ProductCell: 1.1517 ÷ 2.4955 × 1973.792 ≈ 911, the same as FooterCell in the header row,
    ''' which keeps the columns lined up. Change both rows together.
    ''' </summary>
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' A RecordNumber summary with group running numbers the rows 1, 2, 3 and so on, and starts
    ''' again at 1 in each group.
    ''' </summary>
    Friend WithEvents RowCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ProductCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents UnitPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' The running sum restarts with each group and skips null values.
    ''' </summary>
    Friend WithEvents SubtotalCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Sixth header column, over UnitPriceCell: 0.24677 ÷ 2.6140 × 1973.792 ≈ 186.3, which matches
    ''' UnitPriceCell's 0.23559 ÷ 2.4955 × 1973.792 ≈ 186.3.
    ''' </summary>
    Friend WithEvents DiscountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DateToParameter As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' No Level is set, so it pairs with the level-0 GroupHeader and prints after each inner
    ''' group's details.
    ''' </summary>
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents FooterRule As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' Sums UnitPriceCell's field for each group. Its x of 1417.521 equals the first five detail
    ''' columns, 1.7922 ÷ 2.4955 × 1973.792 ≈ 1417.5, and its width is UnitPriceCell's 186.33, so it
    ''' sits under that column.
    ''' </summary>
    Friend WithEvents SubtotalValueLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Sums the field that TotalCell shows, for each group. It starts at 1417.521 + 186.334 =
    ''' 1603.855, right after SubtotalValueLabel.
    ''' </summary>
    Friend WithEvents FooterDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GrandTotalLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Sums the same field that SubtotalCell accumulates. It ends at 1775.666 + 198.125 ≈ 1973.79,
    ''' the right edge of the tables.
    ''' </summary>
    Friend WithEvents ShippedTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents AmountHeaderCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CompanyLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents LogoLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents DateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents IdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NoteCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents UserLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AddressPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PhoneLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EmailLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' The usable width is 2159 − 81 − 89 = 1989 tenths of a millimetre, so the 1973.792-wide
    ''' tables fit with about 15 to spare.
    ''' </summary>
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' Inner group (level 0), sorted ascending by its field. HeaderTable starts at 84.667 and is
    ''' 79.375 tall, ending at 164.04, which is the band height, and its bottom anchor keeps it
    ''' flush if the band grows. Column captions therefore repeat with each inner group rather than
    ''' each page.
    ''' </summary>
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCodeLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Registered in CalculatedFields and shown by UserLabel with its own format string.
    ''' </summary>
    Friend WithEvents TotalCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents GroupNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCountLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Level 1 is the outer group, and each new group value starts on a fresh page.
    ''' </summary>
    Friend WithEvents SecondGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
