<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GroupedItemsReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    <Global.System.Diagnostics.DebuggerStepThrough()> _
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedItemsReport))
        Me.ItemDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.ItemTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ItemRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ItemCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemDescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemUnitPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemExtraCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.StartDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.StartDateCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.FooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterSumLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterSubtotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterRule = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupLabelCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupTitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupValueCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupSpacerCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderRule = New DevExpress.XtraReports.UI.XRLine()
        Me.PageHeaderDateInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageHeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooterNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterQtyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterPriceLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterRule = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupFooterAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterTaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.ItemTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ItemDetail
        '
        Me.ItemDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ItemTable})
        Me.ItemDetail.Dpi = 254.0!
        Me.ItemDetail.HeightF = 51.72916!
        Me.ItemDetail.Name = "Detail"
        Me.ItemDetail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ItemDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ItemTable
        '
        Me.ItemTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.ItemTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ItemTable.Dpi = 254.0!
        Me.ItemTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.ItemTable.Name = "xrTable2"
        Me.ItemTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ItemRow})
        Me.ItemTable.SizeF = New System.Drawing.SizeF(2804.771!, 51.72915!)
        Me.ItemTable.StylePriority.UseBorders = False
        '
        'ItemRow
        '
        Me.ItemRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ItemCountCell, Me.ColumnDateCell, Me.ColumnCodeCell, Me.ItemDescriptionCell, Me.ItemQuantityCell, Me.ColumnPriceCell, Me.ItemUnitPriceCell, Me.ItemExtraCell, Me.ItemTotalCell})
        Me.ItemRow.Dpi = 254.0!
        Me.ItemRow.Name = "xrTableRow4"
        Me.ItemRow.Weight = 1.0R
        '
        'ItemCountCell
        '
        Me.ItemCountCell.CanGrow = False
        Me.ItemCountCell.Dpi = 254.0!
        Me.ItemCountCell.Name = "xrTableCell16"
        Me.ItemCountCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ItemCountCell.Summary = XrSummary1
        Me.ItemCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCountCell.Weight = 0.1039919797114225R
        '
        'ColumnDateCell
        '
        Me.ColumnDateCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[Parameters].[Par]")})
        Me.ColumnDateCell.Dpi = 254.0!
        Me.ColumnDateCell.Name = "xrTableCell17"
        Me.ColumnDateCell.StylePriority.UseTextAlignment = False
        Me.ColumnDateCell.Text = "xrTableCell17"
        Me.ColumnDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ColumnDateCell.Weight = 0.25936134725511106R
        '
        'ColumnCodeCell
        '
        Me.ColumnCodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[CABANG]")})
        Me.ColumnCodeCell.Dpi = 254.0!
        Me.ColumnCodeCell.Name = "xrTableCell18"
        Me.ColumnCodeCell.Text = "xrTableCell18"
        Me.ColumnCodeCell.Weight = 0.934083717334109R
        '
        'ItemDescriptionCell
        '
        Me.ItemDescriptionCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[SPBM_TANGGAL]")})
        Me.ItemDescriptionCell.Dpi = 254.0!
        Me.ItemDescriptionCell.Name = "xrTableCell23"
        Me.ItemDescriptionCell.Text = "xrTableCell23"
        Me.ItemDescriptionCell.Weight = 0.2519218125227596R
        '
        'ItemQuantityCell
        '
        Me.ItemQuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[SPBM_NOMOR]", "{0:n0}")})
        Me.ItemQuantityCell.Dpi = 254.0!
        Me.ItemQuantityCell.Name = "xrTableCell27"
        Me.ItemQuantityCell.StylePriority.UseTextAlignment = False
        Me.ItemQuantityCell.Text = "xrTableCell27"
        Me.ItemQuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemQuantityCell.Weight = 0.1974794007519393R
        '
        'ColumnPriceCell
        '
        Me.ColumnPriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[PIU_JUMLAH]", "{0:n0}")})
        Me.ColumnPriceCell.Dpi = 254.0!
        Me.ColumnPriceCell.Name = "xrTableCell28"
        Me.ColumnPriceCell.StylePriority.UseTextAlignment = False
        Me.ColumnPriceCell.Text = "xrTableCell28"
        Me.ColumnPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ColumnPriceCell.Weight = 0.17875906324369123R
        '
        'ItemUnitPriceCell
        '
        Me.ItemUnitPriceCell.CanGrow = False
        Me.ItemUnitPriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[KET_TYPE]", "{0:n0}")})
        Me.ItemUnitPriceCell.Dpi = 254.0!
        Me.ItemUnitPriceCell.Name = "xrTableCell29"
        Me.ItemUnitPriceCell.StylePriority.UseTextAlignment = False
        Me.ItemUnitPriceCell.Text = "xrTableCell29"
        Me.ItemUnitPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemUnitPriceCell.Weight = 0.19448521103357172R
        '
        'ItemExtraCell
        '
        Me.ItemExtraCell.CanGrow = False
        Me.ItemExtraCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NO_KENDARAAN]", "{0:n0}")})
        Me.ItemExtraCell.Dpi = 254.0!
        Me.ItemExtraCell.Name = "xrTableCell30"
        Me.ItemExtraCell.StylePriority.UseTextAlignment = False
        Me.ItemExtraCell.Text = "xrTableCell30"
        Me.ItemExtraCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemExtraCell.Weight = 0.18542760233181177R
        '
        'ItemTotalCell
        '
        Me.ItemTotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NAMA_GUDANG]", "{0:n0}")})
        Me.ItemTotalCell.Dpi = 254.0!
        Me.ItemTotalCell.Name = "xrTableCell31"
        Me.ItemTotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n0}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.ItemTotalCell.Summary = XrSummary2
        Me.ItemTotalCell.Text = "xrTableCell31"
        Me.ItemTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemTotalCell.Weight = 0.17510532802290482R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 95.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitleLabel, Me.HeaderPanel})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 97.89584!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(289.6887!, 6.749992!)
        Me.ReportTitleLabel.Name = "xrLabel23"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(1199.916!, 66.14584!)
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.StylePriority.UseTextAlignment = False
        Me.ReportTitleLabel.Text = CallerVerifier.GetString2(-1144795995)
        Me.ReportTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.StartDateLabel, Me.StartDateCaptionLabel, Me.EndDateLabel, Me.EndDateCaptionLabel})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1502.833!, 6.749992!)
        Me.HeaderPanel.Name = "xrPanel1"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StartDateLabel.CanGrow = False
        Me.StartDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "")})
        Me.StartDateLabel.Dpi = 254.0!
        Me.StartDateLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.StartDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.StartDateLabel.Name = "xrLabel3"
        Me.StartDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.StartDateLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.StartDateLabel.StylePriority.UseBorders = False
        Me.StartDateLabel.StylePriority.UseFont = False
        Me.StartDateLabel.Text = CallerVerifier.GetString2(-1144180155)
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "Parameter1"
        Me.StartDateParameter.Name = "Parameter1"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = CallerVerifier.GetString2(-1144798436)
        Me.StartDateParameter.Visible = False
        '
        'StartDateCaptionLabel
        '
        Me.StartDateCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StartDateCaptionLabel.Dpi = 254.0!
        Me.StartDateCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.StartDateCaptionLabel.Name = "xrLabel17"
        Me.StartDateCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.StartDateCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.StartDateCaptionLabel.StylePriority.UseBorders = False
        Me.StartDateCaptionLabel.Text = CallerVerifier.GetString2(-1144180199)
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.EndDateLabel.CanGrow = False
        Me.EndDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "")})
        Me.EndDateLabel.Dpi = 254.0!
        Me.EndDateLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.EndDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.EndDateLabel.Name = "xrLabel1"
        Me.EndDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EndDateLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.EndDateLabel.StylePriority.UseBorders = False
        Me.EndDateLabel.StylePriority.UseFont = False
        Me.EndDateLabel.Text = "xrLabel1"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Parameter2"
        Me.EndDateParameter.Name = "Parameter2"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = CallerVerifier.GetString2(-1144798436)
        Me.EndDateParameter.Visible = False
        '
        'EndDateCaptionLabel
        '
        Me.EndDateCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.EndDateCaptionLabel.Dpi = 254.0!
        Me.EndDateCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.EndDateCaptionLabel.Name = "xrLabel4"
        Me.EndDateCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EndDateCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.EndDateCaptionLabel.StylePriority.UseBorders = False
        Me.EndDateCaptionLabel.Text = CallerVerifier.GetString2(-1144179776)
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterTotalLabel, Me.FooterSumLabel, Me.FooterSubtotalLabel, Me.FooterCountLabel, Me.FooterCaptionLabel, Me.FooterAmountLabel, Me.FooterRule})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 111.125!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'FooterTotalLabel
        '
        Me.FooterTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterTotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[SPBM_NOMOR]")})
        Me.FooterTotalLabel.Dpi = 254.0!
        Me.FooterTotalLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1751.822!, 44.97925!)
        Me.FooterTotalLabel.Name = CallerVerifier.GetString2(-1144180011)
        Me.FooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterTotalLabel.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.FooterTotalLabel.StylePriority.UseBackColor = False
        Me.FooterTotalLabel.StylePriority.UseBorders = False
        Me.FooterTotalLabel.StylePriority.UseFont = False
        Me.FooterTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n0}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterTotalLabel.Summary = XrSummary3
        Me.FooterTotalLabel.Text = CallerVerifier.GetString2(-1144180011)
        Me.FooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterSumLabel
        '
        Me.FooterSumLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterSumLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterSumLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[SPBM_NOMOR]")})
        Me.FooterSumLabel.Dpi = 254.0!
        Me.FooterSumLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FooterSumLabel.LocationFloat = New DevExpress.Utils.PointFloat(1975.107!, 44.97925!)
        Me.FooterSumLabel.Name = CallerVerifier.GetString2(-1144178889)
        Me.FooterSumLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterSumLabel.SizeF = New System.Drawing.SizeF(202.1184!, 49.08333!)
        Me.FooterSumLabel.StylePriority.UseBackColor = False
        Me.FooterSumLabel.StylePriority.UseBorders = False
        Me.FooterSumLabel.StylePriority.UseFont = False
        Me.FooterSumLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n0}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterSumLabel.Summary = XrSummary4
        Me.FooterSumLabel.Text = CallerVerifier.GetString2(-1144178889)
        Me.FooterSumLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterSubtotalLabel
        '
        Me.FooterSubtotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterSubtotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterSubtotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[KET_TYPE]")})
        Me.FooterSubtotalLabel.Dpi = 254.0!
        Me.FooterSubtotalLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FooterSubtotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2177.226!, 44.97925!)
        Me.FooterSubtotalLabel.Name = CallerVerifier.GetString2(-1144192919)
        Me.FooterSubtotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterSubtotalLabel.SizeF = New System.Drawing.SizeF(219.8994!, 49.08333!)
        Me.FooterSubtotalLabel.StylePriority.UseBackColor = False
        Me.FooterSubtotalLabel.StylePriority.UseBorders = False
        Me.FooterSubtotalLabel.StylePriority.UseFont = False
        Me.FooterSubtotalLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n0}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterSubtotalLabel.Summary = XrSummary5
        Me.FooterSubtotalLabel.Text = CallerVerifier.GetString2(-1144192919)
        Me.FooterSubtotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterCountLabel
        '
        Me.FooterCountLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterCountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterCountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NAMA_GUDANG]")})
        Me.FooterCountLabel.Dpi = 254.0!
        Me.FooterCountLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FooterCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2606.784!, 44.97925!)
        Me.FooterCountLabel.Name = CallerVerifier.GetString2(-1144192349)
        Me.FooterCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterCountLabel.SizeF = New System.Drawing.SizeF(197.9875!, 49.08333!)
        Me.FooterCountLabel.StylePriority.UseBackColor = False
        Me.FooterCountLabel.StylePriority.UseBorders = False
        Me.FooterCountLabel.StylePriority.UseFont = False
        Me.FooterCountLabel.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n0}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterCountLabel.Summary = XrSummary6
        Me.FooterCountLabel.Text = CallerVerifier.GetString2(-1144192349)
        Me.FooterCountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterCaptionLabel
        '
        Me.FooterCaptionLabel.Dpi = 254.0!
        Me.FooterCaptionLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1450.197!, 44.97925!)
        Me.FooterCaptionLabel.Name = "xrLabel48"
        Me.FooterCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterCaptionLabel.SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me.FooterCaptionLabel.StylePriority.UseFont = False
        Me.FooterCaptionLabel.Text = "[NAMA_DIVISI]"
        '
        'FooterAmountLabel
        '
        Me.FooterAmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterAmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterAmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NO_KENDARAAN]")})
        Me.FooterAmountLabel.Dpi = 254.0!
        Me.FooterAmountLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FooterAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 44.97925!)
        Me.FooterAmountLabel.Name = CallerVerifier.GetString2(-1144192871)
        Me.FooterAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterAmountLabel.SizeF = New System.Drawing.SizeF(209.6589!, 49.08333!)
        Me.FooterAmountLabel.StylePriority.UseBackColor = False
        Me.FooterAmountLabel.StylePriority.UseBorders = False
        Me.FooterAmountLabel.StylePriority.UseFont = False
        Me.FooterAmountLabel.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n0}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterAmountLabel.Summary = XrSummary7
        Me.FooterAmountLabel.Text = CallerVerifier.GetString2(-1144192871)
        Me.FooterAmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterRule
        '
        Me.FooterRule.Dpi = 254.0!
        Me.FooterRule.LineWidth = 3.0!
        Me.FooterRule.LocationFloat = New DevExpress.Utils.PointFloat(1466.98!, 25.00001!)
        Me.FooterRule.Name = "xrLine1"
        Me.FooterRule.SizeF = New System.Drawing.SizeF(1326.02!, 5.291668!)
        '
        'GroupHeaderTable
        '
        Me.GroupHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupHeaderTable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderTable.Dpi = 254.0!
        Me.GroupHeaderTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 95.25016!)
        Me.GroupHeaderTable.Name = "xrTable1"
        Me.GroupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderRow})
        Me.GroupHeaderTable.SizeF = New System.Drawing.SizeF(2804.771!, 142.8749!)
        Me.GroupHeaderTable.StylePriority.UseBackColor = False
        Me.GroupHeaderTable.StylePriority.UseBorders = False
        Me.GroupHeaderTable.StylePriority.UseFont = False
        Me.GroupHeaderTable.StylePriority.UseTextAlignment = False
        Me.GroupHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderRow
        '
        Me.GroupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupNumberCell, Me.ColumnQuantityCell, Me.ColumnNameCell, Me.GroupLabelCell, Me.GroupCodeCell, Me.ColumnTotalCell, Me.GroupTitleCell, Me.GroupValueCell, Me.GroupSpacerCell})
        Me.GroupHeaderRow.Dpi = 254.0!
        Me.GroupHeaderRow.Name = "xrTableRow2"
        Me.GroupHeaderRow.Weight = 1.0R
        '
        'GroupNumberCell
        '
        Me.GroupNumberCell.CanGrow = False
        Me.GroupNumberCell.Dpi = 254.0!
        Me.GroupNumberCell.Name = CallerVerifier.GetString2(-1144177509)
        Me.GroupNumberCell.StylePriority.UseTextAlignment = False
        Me.GroupNumberCell.Text = "NO."
        Me.GroupNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupNumberCell.Weight = 0.10892779962988045R
        '
        'ColumnQuantityCell
        '
        Me.ColumnQuantityCell.CanGrow = False
        Me.ColumnQuantityCell.Dpi = 254.0!
        Me.ColumnQuantityCell.Name = "xrLabel15"
        Me.ColumnQuantityCell.StylePriority.UseTextAlignment = False
        Me.ColumnQuantityCell.Text = CallerVerifier.GetString2(-1144798619)
        Me.ColumnQuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.ColumnQuantityCell.Weight = 0.27167156941823173R
        '
        'ColumnNameCell
        '
        Me.ColumnNameCell.CanGrow = False
        Me.ColumnNameCell.Dpi = 254.0!
        Me.ColumnNameCell.Name = CallerVerifier.GetString2(-1144192743)
        Me.ColumnNameCell.StylePriority.UseTextAlignment = False
        Me.ColumnNameCell.Text = CallerVerifier.GetString2(-1144250686)
        Me.ColumnNameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.ColumnNameCell.Weight = 0.9784180356896651R
        '
        'GroupLabelCell
        '
        Me.GroupLabelCell.CanGrow = False
        Me.GroupLabelCell.Dpi = 254.0!
        Me.GroupLabelCell.Name = CallerVerifier.GetString2(-1144177675)
        Me.GroupLabelCell.StylePriority.UseTextAlignment = False
        Me.GroupLabelCell.Text = CallerVerifier.GetString2(-1144099841)
        Me.GroupLabelCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupLabelCell.Weight = 0.2638794610572015R
        '
        'GroupCodeCell
        '
        Me.GroupCodeCell.CanGrow = False
        Me.GroupCodeCell.Dpi = 254.0!
        Me.GroupCodeCell.Name = CallerVerifier.GetString2(-1144177703)
        Me.GroupCodeCell.StylePriority.UseTextAlignment = False
        Me.GroupCodeCell.Text = CallerVerifier.GetString2(-1144682288)
        Me.GroupCodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCodeCell.Weight = 0.206852433921011R
        '
        'ColumnTotalCell
        '
        Me.ColumnTotalCell.CanGrow = False
        Me.ColumnTotalCell.Dpi = 254.0!
        Me.ColumnTotalCell.Name = CallerVerifier.GetString2(-1144178225)
        Me.ColumnTotalCell.StylePriority.UseTextAlignment = False
        Me.ColumnTotalCell.Text = CallerVerifier.GetString2(-1144682355)
        Me.ColumnTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ColumnTotalCell.Weight = 0.1872435634822467R
        '
        'GroupTitleCell
        '
        Me.GroupTitleCell.CanGrow = False
        Me.GroupTitleCell.Dpi = 254.0!
        Me.GroupTitleCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTitleCell.Name = CallerVerifier.GetString2(-1144177978)
        Me.GroupTitleCell.StylePriority.UseFont = False
        Me.GroupTitleCell.StylePriority.UseTextAlignment = False
        Me.GroupTitleCell.Text = CallerVerifier.GetString2(-1144796060)
        Me.GroupTitleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupTitleCell.Weight = 0.20371594075627025R
        '
        'GroupValueCell
        '
        Me.GroupValueCell.CanGrow = False
        Me.GroupValueCell.Dpi = 254.0!
        Me.GroupValueCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupValueCell.Name = CallerVerifier.GetString2(-1144178006)
        Me.GroupValueCell.StylePriority.UseFont = False
        Me.GroupValueCell.StylePriority.UseTextAlignment = False
        Me.GroupValueCell.Text = CallerVerifier.GetString2(-1144796117)
        Me.GroupValueCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupValueCell.Weight = 0.1942286524079101R
        '
        'GroupSpacerCell
        '
        Me.GroupSpacerCell.CanGrow = False
        Me.GroupSpacerCell.Dpi = 254.0!
        Me.GroupSpacerCell.Name = CallerVerifier.GetString2(-1144177986)
        Me.GroupSpacerCell.StylePriority.UseTextAlignment = False
        Me.GroupSpacerCell.Text = CallerVerifier.GetString2(-1144357670)
        Me.GroupSpacerCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupSpacerCell.Weight = 0.1834167231702685R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 74.08334!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Format = "Page {0} OF {1}"
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2473.854!, 9.184194!)
        Me.PageNumberInfo.Name = "xrPageInfo30"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = "xrControlStyle1"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderRule, Me.PageHeaderDateInfo, Me.PageHeaderTitleLabel})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 84.66666!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageHeaderRule
        '
        Me.PageHeaderRule.Dpi = 254.0!
        Me.PageHeaderRule.LineWidth = 3.0!
        Me.PageHeaderRule.LocationFloat = New DevExpress.Utils.PointFloat(392.1772!, 63.60586!)
        Me.PageHeaderRule.Name = "xrLine20"
        Me.PageHeaderRule.SizeF = New System.Drawing.SizeF(1997.604!, 5.291664!)
        '
        'PageHeaderDateInfo
        '
        Me.PageHeaderDateInfo.Dpi = 254.0!
        Me.PageHeaderDateInfo.Format = ""
        Me.PageHeaderDateInfo.LocationFloat = New DevExpress.Utils.PointFloat(2198.123!, 7.831644!)
        Me.PageHeaderDateInfo.Name = CallerVerifier.GetString2(-1144797745)
        Me.PageHeaderDateInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderDateInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageHeaderDateInfo.SizeF = New System.Drawing.SizeF(174.7634!, 45.2967!)
        '
        'PageHeaderTitleLabel
        '
        Me.PageHeaderTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NAMA_CABANG]")})
        Me.PageHeaderTitleLabel.Dpi = 254.0!
        Me.PageHeaderTitleLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(423.6594!, 13.22917!)
        Me.PageHeaderTitleLabel.Name = "xrLabel75"
        Me.PageHeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderTitleLabel.SizeF = New System.Drawing.SizeF(1639.042!, 39.89915!)
        Me.PageHeaderTitleLabel.StylePriority.UseFont = False
        Me.PageHeaderTitleLabel.Text = "xrLabel75"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderValueLabel, Me.GroupHeaderCaptionLabel, Me.GroupHeaderTable})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SPBM_AREA", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.HeightF = 238.1251!
        Me.GroupHeader.Name = "GroupHeader2"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderValueLabel
        '
        Me.GroupHeaderValueLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144796156), CallerVerifier.GetString2(-1144166564))})
        Me.GroupHeaderValueLabel.Dpi = 254.0!
        Me.GroupHeaderValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(440.4099!, 25.00001!)
        Me.GroupHeaderValueLabel.Name = CallerVerifier.GetString2(-1144192957)
        Me.GroupHeaderValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderValueLabel.SizeF = New System.Drawing.SizeF(1226.336!, 50.4825!)
        Me.GroupHeaderValueLabel.StylePriority.UseBorders = False
        Me.GroupHeaderValueLabel.Text = CallerVerifier.GetString2(-1144192957)
        '
        'GroupHeaderCaptionLabel
        '
        Me.GroupHeaderCaptionLabel.Dpi = 254.0!
        Me.GroupHeaderCaptionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 25.00001!)
        Me.GroupHeaderCaptionLabel.Name = "xrLabel84"
        Me.GroupHeaderCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderCaptionLabel.SizeF = New System.Drawing.SizeF(378.3542!, 50.27082!)
        Me.GroupHeaderCaptionLabel.StylePriority.UseFont = False
        Me.GroupHeaderCaptionLabel.Text = CallerVerifier.GetString2(-1144795657)
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterNameLabel, Me.GroupFooterQtyLabel, Me.GroupFooterPriceLabel, Me.GroupFooterTotalLabel, Me.GroupFooterRule, Me.GroupFooterAmountLabel, Me.GroupFooterTaxLabel, Me.GroupFooterCaptionLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 97.89584!
        Me.GroupFooter.Name = "GroupFooterBand1"
        '
        'GroupFooterNameLabel
        '
        Me.GroupFooterNameLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterNameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144796156), CallerVerifier.GetString2(-1144166564))})
        Me.GroupFooterNameLabel.Dpi = 254.0!
        Me.GroupFooterNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(52.91667!, 25.00001!)
        Me.GroupFooterNameLabel.Name = CallerVerifier.GetString2(-1144193010)
        Me.GroupFooterNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterNameLabel.SizeF = New System.Drawing.SizeF(1226.336!, 50.4825!)
        Me.GroupFooterNameLabel.StylePriority.UseBorders = False
        Me.GroupFooterNameLabel.Text = CallerVerifier.GetString2(-1144192957)
        '
        'GroupFooterQtyLabel
        '
        Me.GroupFooterQtyLabel.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterQtyLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterQtyLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[KET_TYPE]")})
        Me.GroupFooterQtyLabel.Dpi = 254.0!
        Me.GroupFooterQtyLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GroupFooterQtyLabel.LocationFloat = New DevExpress.Utils.PointFloat(2177.226!, 25.00001!)
        Me.GroupFooterQtyLabel.Name = "xrLabel52"
        Me.GroupFooterQtyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterQtyLabel.SizeF = New System.Drawing.SizeF(219.8994!, 49.08333!)
        Me.GroupFooterQtyLabel.StylePriority.UseBackColor = False
        Me.GroupFooterQtyLabel.StylePriority.UseBorders = False
        Me.GroupFooterQtyLabel.StylePriority.UseFont = False
        Me.GroupFooterQtyLabel.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:n0}"
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterQtyLabel.Summary = XrSummary8
        Me.GroupFooterQtyLabel.Text = "xrLabel52"
        Me.GroupFooterQtyLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterPriceLabel
        '
        Me.GroupFooterPriceLabel.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterPriceLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterPriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[PIU_JUMLAH]")})
        Me.GroupFooterPriceLabel.Dpi = 254.0!
        Me.GroupFooterPriceLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GroupFooterPriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(1975.107!, 25.00001!)
        Me.GroupFooterPriceLabel.Name = "xrLabel46"
        Me.GroupFooterPriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterPriceLabel.SizeF = New System.Drawing.SizeF(202.1184!, 49.08333!)
        Me.GroupFooterPriceLabel.StylePriority.UseBackColor = False
        Me.GroupFooterPriceLabel.StylePriority.UseBorders = False
        Me.GroupFooterPriceLabel.StylePriority.UseFont = False
        Me.GroupFooterPriceLabel.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:n0}"
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterPriceLabel.Summary = XrSummary9
        Me.GroupFooterPriceLabel.Text = "xrLabel46"
        Me.GroupFooterPriceLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterTotalLabel
        '
        Me.GroupFooterTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterTotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[SPBM_NOMOR]")})
        Me.GroupFooterTotalLabel.Dpi = 254.0!
        Me.GroupFooterTotalLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GroupFooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1751.822!, 25.00001!)
        Me.GroupFooterTotalLabel.Name = CallerVerifier.GetString2(-1144783801)
        Me.GroupFooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterTotalLabel.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.GroupFooterTotalLabel.StylePriority.UseBackColor = False
        Me.GroupFooterTotalLabel.StylePriority.UseBorders = False
        Me.GroupFooterTotalLabel.StylePriority.UseFont = False
        Me.GroupFooterTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:n0}"
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterTotalLabel.Summary = XrSummary10
        Me.GroupFooterTotalLabel.Text = CallerVerifier.GetString2(-1144783801)
        Me.GroupFooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterRule
        '
        Me.GroupFooterRule.Dpi = 254.0!
        Me.GroupFooterRule.LineWidth = 3.0!
        Me.GroupFooterRule.LocationFloat = New DevExpress.Utils.PointFloat(1431.676!, 0.0!)
        Me.GroupFooterRule.Name = "xrLine16"
        Me.GroupFooterRule.SizeF = New System.Drawing.SizeF(1362.324!, 5.291667!)
        '
        'GroupFooterAmountLabel
        '
        Me.GroupFooterAmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterAmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterAmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NAMA_GUDANG]")})
        Me.GroupFooterAmountLabel.Dpi = 254.0!
        Me.GroupFooterAmountLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GroupFooterAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2606.784!, 25.00001!)
        Me.GroupFooterAmountLabel.Name = "xrLabel10"
        Me.GroupFooterAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterAmountLabel.SizeF = New System.Drawing.SizeF(197.9875!, 49.08333!)
        Me.GroupFooterAmountLabel.StylePriority.UseBackColor = False
        Me.GroupFooterAmountLabel.StylePriority.UseBorders = False
        Me.GroupFooterAmountLabel.StylePriority.UseFont = False
        Me.GroupFooterAmountLabel.StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:n0}"
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterAmountLabel.Summary = XrSummary11
        Me.GroupFooterAmountLabel.Text = "xrLabel10"
        Me.GroupFooterAmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterTaxLabel
        '
        Me.GroupFooterTaxLabel.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterTaxLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterTaxLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NO_KENDARAAN]")})
        Me.GroupFooterTaxLabel.Dpi = 254.0!
        Me.GroupFooterTaxLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.GroupFooterTaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 25.00001!)
        Me.GroupFooterTaxLabel.Name = CallerVerifier.GetString2(-1144178348)
        Me.GroupFooterTaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterTaxLabel.SizeF = New System.Drawing.SizeF(209.6589!, 49.08333!)
        Me.GroupFooterTaxLabel.StylePriority.UseBackColor = False
        Me.GroupFooterTaxLabel.StylePriority.UseBorders = False
        Me.GroupFooterTaxLabel.StylePriority.UseFont = False
        Me.GroupFooterTaxLabel.StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = "{0:n0}"
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterTaxLabel.Summary = XrSummary12
        Me.GroupFooterTaxLabel.Text = CallerVerifier.GetString2(-1144178348)
        Me.GroupFooterTaxLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterCaptionLabel
        '
        Me.GroupFooterCaptionLabel.Dpi = 254.0!
        Me.GroupFooterCaptionLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupFooterCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1328.489!, 25.00001!)
        Me.GroupFooterCaptionLabel.Name = "xrLabel14"
        Me.GroupFooterCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterCaptionLabel.SizeF = New System.Drawing.SizeF(404.8125!, 62.31247!)
        Me.GroupFooterCaptionLabel.StylePriority.UseFont = False
        Me.GroupFooterCaptionLabel.Text = "CALVAVEX Logistik"
        '
        'GroupedItemsReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ItemDetail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageFooter, Me.PageHeader, Me.GroupHeader, Me.GroupFooter})
        Me.DataMember = "SURAT_PERINTAH_BONGKAR_MUAT"
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = "LAPORAN PER ITEM BARANG"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(82, 69, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "19.2"
        CType(Me.ItemTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ItemDetail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ItemTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ItemRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ItemCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemDescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemUnitPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemExtraCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupLabelCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupValueCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupSpacerCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterSubtotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents EndDateCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents StartDateCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ColumnCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterSumLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterQtyLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterPriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupFooterAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterTaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageHeaderDateInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageHeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterNameLabel As DevExpress.XtraReports.UI.XRLabel
End Class
