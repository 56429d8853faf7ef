<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListingReport11
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport11))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RunningCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CategoryCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailOrderCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailDueCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.DateRangePanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.FromDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FromDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FromCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ToCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.NoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SubtotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtotalParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TaxParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.PageHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCategoryCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderDueCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderStatusCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 52.91667!
        Me.DetailBand.Name = CallerVerifier.GetString2(-1144180372)
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.DetailTable.Name = CallerVerifier.GetString2(-1144192527)
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2799.354!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RunningCountCell, Me.ItemCodeCell, Me.ItemNameCell, Me.CategoryCell, Me.QuantityCell, Me.PriceCell, Me.DetailOrderCell, Me.DetailDateCell, Me.DetailDueCell, Me.DetailTotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = CallerVerifier.GetString2(-1144178271)
        Me.DetailRow.Weight = 1.0R
        '
        'RunningCountCell
        '
        Me.RunningCountCell.Dpi = 254.0!
        Me.RunningCountCell.Name = CallerVerifier.GetString2(-1144178249)
        Me.RunningCountCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.RunningCountCell.Summary = XrSummary1
        Me.RunningCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RunningCountCell.Weight = 0.11508332009328943R
        '
        'ItemCodeCell
        '
        Me.ItemCodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144377140))})
        Me.ItemCodeCell.Dpi = 254.0!
        Me.ItemCodeCell.Name = CallerVerifier.GetString2(-1144178182)
        Me.ItemCodeCell.Text = CallerVerifier.GetString2(-1144178182)
        Me.ItemCodeCell.Weight = 0.2296767303200981R
        '
        'ItemNameCell
        '
        Me.ItemNameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144785250))})
        Me.ItemNameCell.Dpi = 254.0!
        Me.ItemNameCell.Name = CallerVerifier.GetString2(-1144178327)
        Me.ItemNameCell.Text = CallerVerifier.GetString2(-1144178327)
        Me.ItemNameCell.Weight = 0.8550872904168134R
        '
        'CategoryCell
        '
        Me.CategoryCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795152))})
        Me.CategoryCell.Dpi = 254.0!
        Me.CategoryCell.Name = CallerVerifier.GetString2(-1144178569)
        Me.CategoryCell.StylePriority.UseTextAlignment = False
        Me.CategoryCell.Text = CallerVerifier.GetString2(-1144178569)
        Me.CategoryCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.CategoryCell.Weight = 0.2290135800610831R
        '
        'QuantityCell
        '
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795229))})
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = CallerVerifier.GetString2(-1144178641)
        Me.QuantityCell.Text = CallerVerifier.GetString2(-1144178641)
        Me.QuantityCell.Weight = 0.3181418931318144R
        '
        'PriceCell
        '
        Me.PriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795264))})
        Me.PriceCell.Dpi = 254.0!
        Me.PriceCell.Name = CallerVerifier.GetString2(-1144178212)
        Me.PriceCell.Text = CallerVerifier.GetString2(-1144178212)
        Me.PriceCell.Weight = 0.2850418264521355R
        '
        'DetailOrderCell
        '
        Me.DetailOrderCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795267))})
        Me.DetailOrderCell.Dpi = 254.0!
        Me.DetailOrderCell.Name = CallerVerifier.GetString2(-1144192656)
        Me.DetailOrderCell.Text = CallerVerifier.GetString2(-1144192656)
        Me.DetailOrderCell.Weight = 0.2733263657006257R
        '
        'DetailDateCell
        '
        Me.DetailDateCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795350), CallerVerifier.GetString2(-1144795367))})
        Me.DetailDateCell.Dpi = 254.0!
        Me.DetailDateCell.Name = CallerVerifier.GetString2(-1144795372)
        Me.DetailDateCell.StylePriority.UseTextAlignment = False
        Me.DetailDateCell.Text = CallerVerifier.GetString2(-1144795372)
        Me.DetailDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailDateCell.Weight = 0.2354854727938995R
        '
        'DetailDueCell
        '
        Me.DetailDueCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144794909), CallerVerifier.GetString2(-1144795367))})
        Me.DetailDueCell.Dpi = 254.0!
        Me.DetailDueCell.Name = CallerVerifier.GetString2(-1144011333)
        Me.DetailDueCell.StylePriority.UseTextAlignment = False
        Me.DetailDueCell.Text = CallerVerifier.GetString2(-1144011333)
        Me.DetailDueCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailDueCell.Weight = 0.2414758025899323R
        '
        'DetailTotalCell
        '
        Me.DetailTotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144794922), CallerVerifier.GetString2(-1144794981))})
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.Name = CallerVerifier.GetString2(-1144795029)
        Me.DetailTotalCell.StylePriority.UseTextAlignment = False
        Me.DetailTotalCell.Text = CallerVerifier.GetString2(-1144795029)
        Me.DetailTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailTotalCell.Weight = 0.27922791603374164R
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
        Me.BottomMarginBand.HeightF = 76.41669!
        Me.BottomMarginBand.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DateRangePanel, Me.TitleLabel})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 127.0!
        Me.ReportHeader.Name = CallerVerifier.GetString2(-1144180032)
        '
        'DateRangePanel
        '
        Me.DateRangePanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DateRangePanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FromDateLabel, Me.FromCaptionLabel, Me.ToDateLabel, Me.ToCaptionLabel})
        Me.DateRangePanel.Dpi = 254.0!
        Me.DateRangePanel.LocationFloat = New DevExpress.Utils.PointFloat(1912.938!, 14.68757!)
        Me.DateRangePanel.Name = CallerVerifier.GetString2(-1144180079)
        Me.DateRangePanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.DateRangePanel.StylePriority.UseBorders = False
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
        Me.FromDateParameter.ValueInfo = CallerVerifier.GetString2(-1144795038)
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
        Me.ToDateParameter.ValueInfo = CallerVerifier.GetString2(-1144795064)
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
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 18.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(185.5981!, 14.68757!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144178889)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1527.968!, 87.31242!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144795050)
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NoteLabel, Me.TotalLabel, Me.SubtotalLabel, Me.TaxLabel})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 89.95834!
        Me.ReportFooter.Name = CallerVerifier.GetString2(-1144179827)
        '
        'NoteLabel
        '
        Me.NoteLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.NoteLabel.Dpi = 254.0!
        Me.NoteLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.NoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(1785.938!, 11.77084!)
        Me.NoteLabel.Name = CallerVerifier.GetString2(-1144179759)
        Me.NoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NoteLabel.SizeF = New System.Drawing.SizeF(294.2539!, 53.18748!)
        Me.NoteLabel.StylePriority.UseBorders = False
        Me.NoteLabel.StylePriority.UseFont = False
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1144794653)
        '
        'TotalLabel
        '
        Me.TotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.TotalParameter, CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144794981))})
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2546.686!, 11.77084!)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144192957)
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(255.3142!, 58.42!)
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1144192957)
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalParameter
        '
        Me.TotalParameter.Description = CallerVerifier.GetString2(-1144789089)
        Me.TotalParameter.Name = CallerVerifier.GetString2(-1144789089)
        Me.TotalParameter.Type = GetType(Decimal)
        Me.TotalParameter.ValueInfo = CallerVerifier.GetString2(-1144099316)
        Me.TotalParameter.Visible = False
        '
        'SubtotalLabel
        '
        Me.SubtotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.SubtotalParameter, CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144795367))})
        Me.SubtotalLabel.Dpi = 254.0!
        Me.SubtotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.SubtotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2325.892!, 11.77084!)
        Me.SubtotalLabel.Name = CallerVerifier.GetString2(-1144192544)
        Me.SubtotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtotalLabel.SizeF = New System.Drawing.SizeF(220.7942!, 58.42!)
        Me.SubtotalLabel.StylePriority.UseFont = False
        Me.SubtotalLabel.StylePriority.UseTextAlignment = False
        Me.SubtotalLabel.Text = CallerVerifier.GetString2(-1144192544)
        Me.SubtotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SubtotalParameter
        '
        Me.SubtotalParameter.Description = CallerVerifier.GetString2(-1144789112)
        Me.SubtotalParameter.Name = CallerVerifier.GetString2(-1144789112)
        Me.SubtotalParameter.Type = GetType(Decimal)
        Me.SubtotalParameter.ValueInfo = CallerVerifier.GetString2(-1144099316)
        Me.SubtotalParameter.Visible = False
        '
        'TaxLabel
        '
        Me.TaxLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.TaxParameter, CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144795367))})
        Me.TaxLabel.Dpi = 254.0!
        Me.TaxLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.TaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(2110.574!, 11.77084!)
        Me.TaxLabel.Name = CallerVerifier.GetString2(-1144180011)
        Me.TaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TaxLabel.SizeF = New System.Drawing.SizeF(215.3174!, 58.42001!)
        Me.TaxLabel.StylePriority.UseFont = False
        Me.TaxLabel.StylePriority.UseTextAlignment = False
        Me.TaxLabel.Text = CallerVerifier.GetString2(-1144180011)
        Me.TaxLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TaxParameter
        '
        Me.TaxParameter.Description = CallerVerifier.GetString2(-1144789057)
        Me.TaxParameter.Name = CallerVerifier.GetString2(-1144789057)
        Me.TaxParameter.Type = GetType(Decimal)
        Me.TaxParameter.ValueInfo = CallerVerifier.GetString2(-1144099316)
        Me.TaxParameter.Visible = False
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderTable})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 134.9375!
        Me.PageHeader.Name = CallerVerifier.GetString2(-1144376896)
        '
        'PageHeaderTable
        '
        Me.PageHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.PageHeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PageHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.PageHeaderTable.Dpi = 254.0!
        Me.PageHeaderTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.PageHeaderTable.Name = CallerVerifier.GetString2(-1144192710)
        Me.PageHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.PageHeaderRow})
        Me.PageHeaderTable.SizeF = New System.Drawing.SizeF(2799.354!, 134.9375!)
        Me.PageHeaderTable.StylePriority.UseBackColor = False
        Me.PageHeaderTable.StylePriority.UseBorders = False
        Me.PageHeaderTable.StylePriority.UseFont = False
        Me.PageHeaderTable.StylePriority.UseTextAlignment = False
        Me.PageHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'PageHeaderRow
        '
        Me.PageHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCodeCell, Me.HeaderNameCell, Me.HeaderCategoryCell, Me.HeaderQuantityCell, Me.HeaderPriceCell, Me.HeaderDateCell, Me.HeaderDueCell, Me.HeaderTotalCell, Me.HeaderStatusCell, Me.HeaderAmountCell})
        Me.PageHeaderRow.Dpi = 254.0!
        Me.PageHeaderRow.Name = CallerVerifier.GetString2(-1144178681)
        Me.PageHeaderRow.Weight = 1.0R
        '
        'HeaderCodeCell
        '
        Me.HeaderCodeCell.CanGrow = False
        Me.HeaderCodeCell.Dpi = 254.0!
        Me.HeaderCodeCell.Name = CallerVerifier.GetString2(-1144192269)
        Me.HeaderCodeCell.Text = CallerVerifier.GetString2(-1144376843)
        Me.HeaderCodeCell.Weight = 0.11508333703873813R
        '
        'HeaderNameCell
        '
        Me.HeaderNameCell.CanGrow = False
        Me.HeaderNameCell.Dpi = 254.0!
        Me.HeaderNameCell.Name = CallerVerifier.GetString2(-1144192743)
        Me.HeaderNameCell.Text = CallerVerifier.GetString2(-1144246835)
        Me.HeaderNameCell.Weight = 0.22967671337464945R
        '
        'HeaderCategoryCell
        '
        Me.HeaderCategoryCell.CanGrow = False
        Me.HeaderCategoryCell.Dpi = 254.0!
        Me.HeaderCategoryCell.Name = CallerVerifier.GetString2(-1144178300)
        Me.HeaderCategoryCell.Text = CallerVerifier.GetString2(-1144250686)
        Me.HeaderCategoryCell.Weight = 0.8496579517471936R
        '
        'HeaderQuantityCell
        '
        Me.HeaderQuantityCell.CanGrow = False
        Me.HeaderQuantityCell.Dpi = 254.0!
        Me.HeaderQuantityCell.Name = CallerVerifier.GetString2(-1144178307)
        Me.HeaderQuantityCell.StylePriority.UseTextAlignment = False
        Me.HeaderQuantityCell.Text = CallerVerifier.GetString2(-1144242360)
        Me.HeaderQuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderQuantityCell.Weight = 0.22797721230247R
        '
        'HeaderPriceCell
        '
        Me.HeaderPriceCell.CanGrow = False
        Me.HeaderPriceCell.Dpi = 254.0!
        Me.HeaderPriceCell.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderPriceCell.Name = CallerVerifier.GetString2(-1144192560)
        Me.HeaderPriceCell.StylePriority.UseFont = False
        Me.HeaderPriceCell.StylePriority.UseTextAlignment = False
        Me.HeaderPriceCell.Text = CallerVerifier.GetString2(-1144891563)
        Me.HeaderPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderPriceCell.Weight = 0.3167023789756147R
        '
        'HeaderDateCell
        '
        Me.HeaderDateCell.CanGrow = False
        Me.HeaderDateCell.Dpi = 254.0!
        Me.HeaderDateCell.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderDateCell.Name = CallerVerifier.GetString2(-1144192274)
        Me.HeaderDateCell.StylePriority.UseFont = False
        Me.HeaderDateCell.StylePriority.UseTextAlignment = False
        Me.HeaderDateCell.Text = CallerVerifier.GetString2(-1144794664)
        Me.HeaderDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderDateCell.Weight = 0.2837517933958995R
        '
        'HeaderDueCell
        '
        Me.HeaderDueCell.CanGrow = False
        Me.HeaderDueCell.Dpi = 254.0!
        Me.HeaderDueCell.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderDueCell.Name = CallerVerifier.GetString2(-1144177834)
        Me.HeaderDueCell.StylePriority.UseFont = False
        Me.HeaderDueCell.StylePriority.UseTextAlignment = False
        Me.HeaderDueCell.Text = CallerVerifier.GetString2(-1144794737)
        Me.HeaderDueCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderDueCell.Weight = 0.27208965804659135R
        '
        'HeaderTotalCell
        '
        Me.HeaderTotalCell.CanGrow = False
        Me.HeaderTotalCell.Dpi = 254.0!
        Me.HeaderTotalCell.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTotalCell.Name = CallerVerifier.GetString2(-1144192610)
        Me.HeaderTotalCell.StylePriority.UseFont = False
        Me.HeaderTotalCell.StylePriority.UseTextAlignment = False
        Me.HeaderTotalCell.Text = CallerVerifier.GetString2(-1144794754)
        Me.HeaderTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderTotalCell.Weight = 0.2344198944476334R
        '
        'HeaderStatusCell
        '
        Me.HeaderStatusCell.CanGrow = False
        Me.HeaderStatusCell.Dpi = 254.0!
        Me.HeaderStatusCell.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStatusCell.Name = CallerVerifier.GetString2(-1144177501)
        Me.HeaderStatusCell.StylePriority.UseFont = False
        Me.HeaderStatusCell.StylePriority.UseTextAlignment = False
        Me.HeaderStatusCell.Text = CallerVerifier.GetString2(-1144794795)
        Me.HeaderStatusCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderStatusCell.Weight = 0.24038284751759217R
        '
        'HeaderAmountCell
        '
        Me.HeaderAmountCell.CanGrow = False
        Me.HeaderAmountCell.Dpi = 254.0!
        Me.HeaderAmountCell.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderAmountCell.Name = CallerVerifier.GetString2(-1144178667)
        Me.HeaderAmountCell.StylePriority.UseFont = False
        Me.HeaderAmountCell.StylePriority.UseTextAlignment = False
        Me.HeaderAmountCell.Text = CallerVerifier.GetString2(-1144794880)
        Me.HeaderAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderAmountCell.Weight = 0.27796493813793294R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 79.375!
        Me.PageFooter.Name = CallerVerifier.GetString2(-1144178046)
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Format = CallerVerifier.GetString2(-1144178031)
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2452.688!, 14.47586!)
        Me.PageNumberInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ListingReport11
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeader, Me.ReportFooter, Me.PageHeader, Me.PageFooter})
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1144794371)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(64, 58, 48, 76)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FromDateParameter, Me.ToDateParameter, Me.SubtotalParameter, Me.TaxParameter, Me.TotalParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = CallerVerifier.GetString2(-1144177252)
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand

    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RunningCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CategoryCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents PageHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCategoryCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailOrderCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailDueCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderDueCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderStatusCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FromDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ToDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DateRangePanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents FromDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FromCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SubtotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtotalParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TaxParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NoteLabel As DevExpress.XtraReports.UI.XRLabel
End Class
