<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GroupedListReport6
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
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
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedListReport6))
        Me.FindGroupTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.FindReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.FindHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FindCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindStatusCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindNoteCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindSignatureCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindFilterPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindOrderNumberLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindReferenceLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindCategoryLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindStartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FindEndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindSubtotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindHeaderRule = New DevExpress.XtraReports.UI.XRLine()
        Me.FindQuantityLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDescriptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindLineTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDiscountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindShippingLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindGroupCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindFooterRule = New DevExpress.XtraReports.UI.XRLine()
        Me.FindReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.FindReportNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindReportTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindReportSignatureLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.FindDetailDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailStatusLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailQuantityLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailUnitLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailReferenceLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailCodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailTaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindDetailRemarkLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindGroupHeaderCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindBottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.FindPageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.FindTopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.FindFooterCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindFooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FindFooterDescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindFooterQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindFooterAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindFooterNoteCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FindPageTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindPageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.FindPageHeaderNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindPageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FindPageDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FindHeaderSecondRule = New DevExpress.XtraReports.UI.XRLine()
        Me.FindGroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.FindDetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.FindGroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.FindReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.FindTotalsField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.FindReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        CType(Me.FindHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FindFooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'FindGroupTotalLabel
        '
        Me.FindGroupTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.FindGroupTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FindGroupTotalLabel.Dpi = 254.0!
        Me.FindGroupTotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[PesoTotal]")})
        Me.FindGroupTotalLabel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.FindGroupTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1763.342!, 37.04167!)
        Me.FindGroupTotalLabel.Name = "XrLabel58"
        Me.FindGroupTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindGroupTotalLabel.SizeF = New System.Drawing.SizeF(278.7842!, 62.31249!)
        Me.FindGroupTotalLabel.StylePriority.UseBackColor = False
        Me.FindGroupTotalLabel.StylePriority.UseBorders = False
        Me.FindGroupTotalLabel.StylePriority.UseFont = False
        Me.FindGroupTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FindGroupTotalLabel.Summary = XrSummary1
        Me.FindGroupTotalLabel.Text = "XrLabel58"
        Me.FindGroupTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindGroupTotalLabel.TextFormatString = "{0:n2}"
        '
        'FindDescriptionCell
        '
        Me.FindDescriptionCell.CanGrow = False
        Me.FindDescriptionCell.Dpi = 254.0!
        Me.FindDescriptionCell.Name = "XrTableCell68"
        Me.FindDescriptionCell.StylePriority.UseTextAlignment = False
        Me.FindDescriptionCell.Text = "*"
        Me.FindDescriptionCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindDescriptionCell.Weight = 0.3242945463073576R
        '
        'XrLabel57
        '
        Me.XrLabel57.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel57.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrLabel57.Dpi = 254.0!
        Me.XrLabel57.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Cartons]")})
        Me.XrLabel57.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.XrLabel57.LocationFloat = New DevExpress.Utils.PointFloat(1601.072!, 50.27083!)
        Me.XrLabel57.Name = "XrLabel57"
        Me.XrLabel57.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel57.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.XrLabel57.StylePriority.UseBackColor = False
        Me.XrLabel57.StylePriority.UseBorders = False
        Me.XrLabel57.StylePriority.UseFont = False
        Me.XrLabel57.StylePriority.UseTextAlignment = False
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabel57.Summary = XrSummary2
        Me.XrLabel57.Text = "XrLabel57"
        Me.XrLabel57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrLabel57.TextFormatString = "{0:n2}"
        '
        'FindGroupHeader
        '
        Me.FindGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FindReportTitleLabel, Me.FindHeaderTable, Me.FindFilterPanel})
        Me.FindGroupHeader.Dpi = 254.0!
        Me.FindGroupHeader.HeightF = 150.8125!
        Me.FindGroupHeader.Name = "GroupHeader3"
        '
        'FindReportTitleLabel
        '
        Me.FindReportTitleLabel.Dpi = 254.0!
        Me.FindReportTitleLabel.Font = New System.Drawing.Font("Tahoma", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.FindReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(945.8554!, 7.9375!)
        Me.FindReportTitleLabel.Name = "XrLabel1"
        Me.FindReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindReportTitleLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.FindReportTitleLabel.StylePriority.UseFont = False
        Me.FindReportTitleLabel.StylePriority.UseTextAlignment = False
        Me.FindReportTitleLabel.Text = "STATUS"
        Me.FindReportTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FindHeaderTable
        '
        Me.FindHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.FindHeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.FindHeaderTable.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.FindHeaderTable.Dpi = 254.0!
        Me.FindHeaderTable.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FindHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(100.5407!, 89.95841!)
        Me.FindHeaderTable.Name = "XrTable1"
        Me.FindHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FindHeaderRow})
        Me.FindHeaderTable.SizeF = New System.Drawing.SizeF(2696.459!, 60.85409!)
        Me.FindHeaderTable.StylePriority.UseBackColor = False
        Me.FindHeaderTable.StylePriority.UseBorders = False
        Me.FindHeaderTable.StylePriority.UseFont = False
        Me.FindHeaderTable.StylePriority.UseTextAlignment = False
        Me.FindHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FindHeaderRow
        '
        Me.FindHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FindCodeCell, Me.FindNameCell, Me.FindDateCell, Me.FindStatusCell, Me.XrTableCell37, Me.FindDescriptionCell, Me.FindNoteCell, Me.FindSignatureCell})
        Me.FindHeaderRow.Dpi = 254.0!
        Me.FindHeaderRow.Name = "XrTableRow4"
        Me.FindHeaderRow.Weight = 1.0R
        '
        'FindCodeCell
        '
        Me.FindCodeCell.CanGrow = False
        Me.FindCodeCell.Dpi = 254.0!
        Me.FindCodeCell.Name = "XrTableCell89"
        Me.FindCodeCell.Text = "TRASLADO"
        Me.FindCodeCell.Weight = 0.10892779962988045R
        '
        'FindNameCell
        '
        Me.FindNameCell.CanGrow = False
        Me.FindNameCell.Dpi = 254.0!
        Me.FindNameCell.Name = "XrTableCell21"
        Me.FindNameCell.Text = "CLAVE CLIENTE"
        Me.FindNameCell.Weight = 0.26660977162394156R
        '
        'FindDateCell
        '
        Me.FindDateCell.CanGrow = False
        Me.FindDateCell.Dpi = 254.0!
        Me.FindDateCell.Name = "XrTableCell35"
        Me.FindDateCell.Text = "NOMBRE CLIENTE"
        Me.FindDateCell.Weight = 0.5109263989273276R
        '
        'FindStatusCell
        '
        Me.FindStatusCell.CanGrow = False
        Me.FindStatusCell.Dpi = 254.0!
        Me.FindStatusCell.Name = "XrTableCell36"
        Me.FindStatusCell.Text = "FECHA"
        Me.FindStatusCell.Weight = 0.7370878344690909R
        '
        'XrTableCell37
        '
        Me.XrTableCell37.CanGrow = False
        Me.XrTableCell37.Dpi = 254.0!
        Me.XrTableCell37.Name = "XrTableCell37"
        Me.XrTableCell37.StylePriority.UseTextAlignment = False
        Me.XrTableCell37.Text = "PIEZAS"
        Me.XrTableCell37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell37.Weight = 0.31069381162079984R
        '
        'FindNoteCell
        '
        Me.FindNoteCell.CanGrow = False
        Me.FindNoteCell.Dpi = 254.0!
        Me.FindNoteCell.Name = "XrTableCell90"
        Me.FindNoteCell.StylePriority.UseTextAlignment = False
        Me.FindNoteCell.Text = "FACTURA"
        Me.FindNoteCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindNoteCell.Weight = 0.3398140169542876R
        '
        'FindSignatureCell
        '
        Me.FindSignatureCell.CanGrow = False
        Me.FindSignatureCell.Dpi = 254.0!
        Me.FindSignatureCell.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FindSignatureCell.Multiline = True
        Me.FindSignatureCell.Name = "XrTableCell91"
        Me.FindSignatureCell.StylePriority.UseFont = False
        Me.FindSignatureCell.StylePriority.UseTextAlignment = False
        Me.FindSignatureCell.Text = "FECHA SALIDA"
        Me.FindSignatureCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.FindSignatureCell.Weight = 0.5382926728703901R
        '
        'FindFilterPanel
        '
        Me.FindFilterPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FindFilterPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3, Me.FindOrderNumberLabel, Me.FindReferenceLabel, Me.FindCategoryLabel})
        Me.FindFilterPanel.Dpi = 254.0!
        Me.FindFilterPanel.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 7.9375!)
        Me.FindFilterPanel.Name = "XrPanel5"
        Me.FindFilterPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.FindFilterPanel.StylePriority.UseBorders = False
        '
        'XrLabel3
        '
        Me.XrLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?Tipo")})
        Me.XrLabel3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.XrLabel3.StylePriority.UseBorders = False
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "XrLabel34"
        Me.XrLabel3.TextFormatString = "{0:G}"
        '
        'FindOrderNumberLabel
        '
        Me.FindOrderNumberLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindOrderNumberLabel.Dpi = 254.0!
        Me.FindOrderNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.FindOrderNumberLabel.Name = "XrLabel14"
        Me.FindOrderNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindOrderNumberLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FindOrderNumberLabel.StylePriority.UseBorders = False
        Me.FindOrderNumberLabel.Text = "Fecha:"
        '
        'FindReferenceLabel
        '
        Me.FindReferenceLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindReferenceLabel.CanGrow = False
        Me.FindReferenceLabel.Dpi = 254.0!
        Me.FindReferenceLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?fechahora")})
        Me.FindReferenceLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindReferenceLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.FindReferenceLabel.Name = "XrLabel27"
        Me.FindReferenceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindReferenceLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.FindReferenceLabel.StylePriority.UseBorders = False
        Me.FindReferenceLabel.StylePriority.UseFont = False
        Me.FindReferenceLabel.Text = "XrLabel27"
        Me.FindReferenceLabel.TextFormatString = "{0:G}"
        '
        'FindCategoryLabel
        '
        Me.FindCategoryLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindCategoryLabel.Dpi = 254.0!
        Me.FindCategoryLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.FindCategoryLabel.Name = "XrLabel26"
        Me.FindCategoryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindCategoryLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FindCategoryLabel.StylePriority.UseBorders = False
        Me.FindCategoryLabel.Text = "Hora:"
        '
        'FindStartDateParameter
        '
        Me.FindStartDateParameter.Description = "Tipo"
        Me.FindStartDateParameter.Name = "Tipo"
        Me.FindStartDateParameter.Type = GetType(Date)
        Me.FindStartDateParameter.ValueInfo = "2000-01-01"
        Me.FindStartDateParameter.Visible = False
        '
        'FindEndDateParameter
        '
        Me.FindEndDateParameter.Description = "fechahora"
        Me.FindEndDateParameter.Name = "fechahora"
        Me.FindEndDateParameter.Type = GetType(Date)
        Me.FindEndDateParameter.ValueInfo = "2000-01-01"
        Me.FindEndDateParameter.Visible = False
        '
        'XrLabel2
        '
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Id]")})
        Me.XrLabel2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "XrLabel2"
        '
        'FindSubtotalLabel
        '
        Me.FindSubtotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.FindSubtotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FindSubtotalLabel.Dpi = 254.0!
        Me.FindSubtotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CartonsProcesados]")})
        Me.FindSubtotalLabel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.FindSubtotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1910.498!, 50.27083!)
        Me.FindSubtotalLabel.Name = "XrLabel62"
        Me.FindSubtotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindSubtotalLabel.SizeF = New System.Drawing.SizeF(305.2421!, 62.31249!)
        Me.FindSubtotalLabel.StylePriority.UseBackColor = False
        Me.FindSubtotalLabel.StylePriority.UseBorders = False
        Me.FindSubtotalLabel.StylePriority.UseFont = False
        Me.FindSubtotalLabel.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FindSubtotalLabel.Summary = XrSummary3
        Me.FindSubtotalLabel.Text = "XrLabel62"
        Me.FindSubtotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindSubtotalLabel.TextFormatString = "{0:n2}"
        '
        'FindHeaderRule
        '
        Me.FindHeaderRule.Dpi = 254.0!
        Me.FindHeaderRule.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 255.4583!)
        Me.FindHeaderRule.Name = "XrLine8"
        Me.FindHeaderRule.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
        '
        'FindQuantityLabel
        '
        Me.FindQuantityLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindQuantityLabel.Dpi = 254.0!
        Me.FindQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.FindQuantityLabel.Name = "XrLabel4"
        Me.FindQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindQuantityLabel.SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.FindQuantityLabel.StylePriority.UseBorders = False
        Me.FindQuantityLabel.Text = "XrLabel4"
        '
        'XrLabel5
        '
        Me.XrLabel5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.XrLabel5.StylePriority.UseBorders = False
        Me.XrLabel5.Text = "XrLabel5"
        '
        'FindDescriptionLabel
        '
        Me.FindDescriptionLabel.Dpi = 254.0!
        Me.FindDescriptionLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[nombre]")})
        Me.FindDescriptionLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindDescriptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        Me.FindDescriptionLabel.Name = "XrLabel6"
        Me.FindDescriptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDescriptionLabel.SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        Me.FindDescriptionLabel.StylePriority.UseFont = False
        Me.FindDescriptionLabel.Text = "XrLabel6"
        '
        'FindTotalLabel
        '
        Me.FindTotalLabel.Dpi = 254.0!
        Me.FindTotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[cliente]")})
        Me.FindTotalLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.FindTotalLabel.Name = "XrLabel7"
        Me.FindTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindTotalLabel.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.FindTotalLabel.StylePriority.UseFont = False
        Me.FindTotalLabel.Text = "XrLabel7"
        '
        'FindLineTotalCell
        '
        Me.FindLineTotalCell.CanGrow = False
        Me.FindLineTotalCell.Dpi = 254.0!
        Me.FindLineTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Clave]")})
        Me.FindLineTotalCell.Name = "XrTableCell101"
        Me.FindLineTotalCell.Text = "XrTableCell101"
        Me.FindLineTotalCell.Weight = 0.7036885388216387R
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel8.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrLabel8.Dpi = 254.0!
        Me.XrLabel8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[PesoBruto]")})
        Me.XrLabel8.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.XrLabel8.LocationFloat = New DevExpress.Utils.PointFloat(2042.126!, 37.04167!)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel8.SizeF = New System.Drawing.SizeF(292.1252!, 62.31249!)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.StylePriority.UseBorders = False
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.StylePriority.UseTextAlignment = False
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel8.Summary = XrSummary4
        Me.XrLabel8.Text = "XrLabel8"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrLabel8.TextFormatString = "{0:n2}"
        '
        'FindDiscountLabel
        '
        Me.FindDiscountLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindDiscountLabel.Dpi = 254.0!
        Me.FindDiscountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        Me.FindDiscountLabel.Name = "XrLabel9"
        Me.FindDiscountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDiscountLabel.SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.FindDiscountLabel.StylePriority.UseBorders = False
        Me.FindDiscountLabel.Text = "Observaciones"
        '
        'FindShippingLabel
        '
        Me.FindShippingLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindShippingLabel.Dpi = 254.0!
        Me.FindShippingLabel.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        Me.FindShippingLabel.Name = "XrLabel10"
        Me.FindShippingLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindShippingLabel.SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.FindShippingLabel.StylePriority.UseBorders = False
        Me.FindShippingLabel.Text = "Status Actual"
        '
        'XrLabel35
        '
        Me.XrLabel35.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel35.Dpi = 254.0!
        Me.XrLabel35.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        Me.XrLabel35.Name = "XrLabel35"
        Me.XrLabel35.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel35.SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        Me.XrLabel35.StylePriority.UseBorders = False
        Me.XrLabel35.Text = "XrLabel35"
        '
        'FindGroupFooter
        '
        Me.FindGroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel8, Me.XrLabel11, Me.FindGroupCountLabel, Me.FindFooterRule, Me.FindGroupTotalLabel})
        Me.FindGroupFooter.Dpi = 254.0!
        Me.FindGroupFooter.HeightF = 124.3542!
        Me.FindGroupFooter.Name = "GroupFooter3"
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel11.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrLabel11.Dpi = 254.0!
        Me.XrLabel11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Piezas]")})
        Me.XrLabel11.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(1496.25!, 37.04167!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(267.0923!, 62.31249!)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseBorders = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel11.Summary = XrSummary5
        Me.XrLabel11.Text = "XrLabel11"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrLabel11.TextFormatString = "{0:n2}"
        '
        'FindGroupCountLabel
        '
        Me.FindGroupCountLabel.Dpi = 254.0!
        Me.FindGroupCountLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FindGroupCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1127.126!, 37.04167!)
        Me.FindGroupCountLabel.Name = "XrLabel12"
        Me.FindGroupCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindGroupCountLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.FindGroupCountLabel.StylePriority.UseFont = False
        Me.FindGroupCountLabel.Text = "Total:"
        '
        'FindFooterRule
        '
        Me.FindFooterRule.Dpi = 254.0!
        Me.FindFooterRule.LocationFloat = New DevExpress.Utils.PointFloat(1479.022!, 18.52083!)
        Me.FindFooterRule.Name = "XrLine1"
        Me.FindFooterRule.SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        '
        'FindReportFooter
        '
        Me.FindReportFooter.Dpi = 254.0!
        Me.FindReportFooter.HeightF = 0.0!
        Me.FindReportFooter.Name = "ReportFooter"
        '
        'FindReportNoteLabel
        '
        Me.FindReportNoteLabel.Dpi = 254.0!
        Me.FindReportNoteLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[titulo]")})
        Me.FindReportNoteLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindReportNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        Me.FindReportNoteLabel.Name = "XrLabel15"
        Me.FindReportNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindReportNoteLabel.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.FindReportNoteLabel.StylePriority.UseFont = False
        Me.FindReportNoteLabel.Text = "XrLabel15"
        '
        'FindReportTotalCell
        '
        Me.FindReportTotalCell.CanGrow = False
        Me.FindReportTotalCell.Dpi = 254.0!
        Me.FindReportTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Producto]")})
        Me.FindReportTotalCell.Name = "XrTableCell12"
        Me.FindReportTotalCell.Text = "XrTableCell12"
        Me.FindReportTotalCell.Weight = 0.48777483535506794R
        '
        'FindReportSignatureLabel
        '
        Me.FindReportSignatureLabel.BackColor = System.Drawing.Color.LightGray
        Me.FindReportSignatureLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FindReportSignatureLabel.Dpi = 254.0!
        Me.FindReportSignatureLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[FechaTraslado]")})
        Me.FindReportSignatureLabel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.FindReportSignatureLabel.LocationFloat = New DevExpress.Utils.PointFloat(2215.74!, 50.27083!)
        Me.FindReportSignatureLabel.Name = "XrLabel16"
        Me.FindReportSignatureLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindReportSignatureLabel.SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.FindReportSignatureLabel.StylePriority.UseBackColor = False
        Me.FindReportSignatureLabel.StylePriority.UseBorders = False
        Me.FindReportSignatureLabel.StylePriority.UseFont = False
        Me.FindReportSignatureLabel.StylePriority.UseTextAlignment = False
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FindReportSignatureLabel.Summary = XrSummary6
        Me.FindReportSignatureLabel.Text = "XrLabel16"
        Me.FindReportSignatureLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindReportSignatureLabel.TextFormatString = "{0:n2}"
        '
        'FindDetail
        '
        Me.FindDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FindDetailDateLabel, Me.FindDiscountLabel, Me.FindDetailStatusLabel, Me.XrLabel35, Me.FindReportNoteLabel, Me.XrLabel36, Me.XrLabel2, Me.FindQuantityLabel, Me.FindDetailQuantityLabel, Me.FindDetailUnitLabel, Me.FindDescriptionLabel, Me.FindDetailAmountLabel, Me.FindDetailNameLabel, Me.XrLabel5, Me.FindShippingLabel, Me.FindDetailReferenceLabel, Me.FindDetailCodeLabel, Me.FindTotalLabel, Me.FindDetailTaxLabel, Me.FindDetailTotalLabel, Me.FindDetailRemarkLabel, Me.FindHeaderRule})
        Me.FindDetail.Dpi = 254.0!
        Me.FindDetail.HeightF = 260.75!
        Me.FindDetail.Name = "Detail"
        Me.FindDetail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.FindDetail.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.FindDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FindDetailDateLabel
        '
        Me.FindDetailDateLabel.Dpi = 254.0!
        Me.FindDetailDateLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[SG_Asignado]")})
        Me.FindDetailDateLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindDetailDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        Me.FindDetailDateLabel.Name = "XrLabel32"
        Me.FindDetailDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailDateLabel.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.FindDetailDateLabel.StylePriority.UseFont = False
        Me.FindDetailDateLabel.Text = "XrLabel32"
        '
        'FindDetailStatusLabel
        '
        Me.FindDetailStatusLabel.Dpi = 254.0!
        Me.FindDetailStatusLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[StatusAdmin]")})
        Me.FindDetailStatusLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindDetailStatusLabel.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        Me.FindDetailStatusLabel.Name = "XrLabel34"
        Me.FindDetailStatusLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailStatusLabel.SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        Me.FindDetailStatusLabel.StylePriority.UseFont = False
        Me.FindDetailStatusLabel.Text = "XrLabel34"
        '
        'XrLabel36
        '
        Me.XrLabel36.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabel36.Dpi = 254.0!
        Me.XrLabel36.LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.XrLabel36.Name = "XrLabel36"
        Me.XrLabel36.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel36.SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        Me.XrLabel36.StylePriority.UseBorders = False
        Me.XrLabel36.Text = "SG Asignado"
        '
        'FindDetailQuantityLabel
        '
        Me.FindDetailQuantityLabel.Dpi = 254.0!
        Me.FindDetailQuantityLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[PesoBruto]")})
        Me.FindDetailQuantityLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindDetailQuantityLabel.LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        Me.FindDetailQuantityLabel.Name = "XrLabel37"
        Me.FindDetailQuantityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailQuantityLabel.SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        Me.FindDetailQuantityLabel.StylePriority.UseFont = False
        Me.FindDetailQuantityLabel.Text = "XrLabel37"
        '
        'FindDetailUnitLabel
        '
        Me.FindDetailUnitLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindDetailUnitLabel.Dpi = 254.0!
        Me.FindDetailUnitLabel.LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        Me.FindDetailUnitLabel.Name = "XrLabel38"
        Me.FindDetailUnitLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailUnitLabel.SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        Me.FindDetailUnitLabel.StylePriority.UseBorders = False
        Me.FindDetailUnitLabel.Text = "PesoBruto"
        '
        'FindDetailAmountLabel
        '
        Me.FindDetailAmountLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindDetailAmountLabel.Dpi = 254.0!
        Me.FindDetailAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        Me.FindDetailAmountLabel.Name = "XrLabel39"
        Me.FindDetailAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailAmountLabel.SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        Me.FindDetailAmountLabel.StylePriority.UseBorders = False
        Me.FindDetailAmountLabel.Text = "Nombre"
        '
        'FindDetailNameLabel
        '
        Me.FindDetailNameLabel.Dpi = 254.0!
        Me.FindDetailNameLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Direccion]")})
        Me.FindDetailNameLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindDetailNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.FindDetailNameLabel.Name = "XrLabel40"
        Me.FindDetailNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailNameLabel.SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        Me.FindDetailNameLabel.StylePriority.UseFont = False
        Me.FindDetailNameLabel.Text = "XrLabel40"
        '
        'FindDetailReferenceLabel
        '
        Me.FindDetailReferenceLabel.Dpi = 254.0!
        Me.FindDetailReferenceLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Fecha_Traslado]")})
        Me.FindDetailReferenceLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FindDetailReferenceLabel.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        Me.FindDetailReferenceLabel.Name = "XrLabel41"
        Me.FindDetailReferenceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailReferenceLabel.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.FindDetailReferenceLabel.StylePriority.UseFont = False
        Me.FindDetailReferenceLabel.Text = "XrLabel41"
        '
        'FindDetailCodeLabel
        '
        Me.FindDetailCodeLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindDetailCodeLabel.Dpi = 254.0!
        Me.FindDetailCodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.FindDetailCodeLabel.Name = "XrLabel42"
        Me.FindDetailCodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailCodeLabel.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.FindDetailCodeLabel.StylePriority.UseBorders = False
        Me.FindDetailCodeLabel.Text = "Cliente"
        '
        'FindDetailTaxLabel
        '
        Me.FindDetailTaxLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FindDetailTaxLabel.Dpi = 254.0!
        Me.FindDetailTaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.FindDetailTaxLabel.Name = "XrLabel43"
        Me.FindDetailTaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailTaxLabel.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.FindDetailTaxLabel.StylePriority.UseBorders = False
        Me.FindDetailTaxLabel.Text = "Clave"
        '
        'FindDetailTotalLabel
        '
        Me.FindDetailTotalLabel.Dpi = 254.0!
        Me.FindDetailTotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Clave_SG]")})
        Me.FindDetailTotalLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FindDetailTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.FindDetailTotalLabel.Name = "XrLabel44"
        Me.FindDetailTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailTotalLabel.SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        Me.FindDetailTotalLabel.StylePriority.UseFont = False
        Me.FindDetailTotalLabel.Text = "XrLabel44"
        '
        'FindDetailRemarkLabel
        '
        Me.FindDetailRemarkLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FindDetailRemarkLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FindDetailRemarkLabel.Dpi = 254.0!
        Me.FindDetailRemarkLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FindDetailRemarkLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.FindDetailRemarkLabel.Name = "XrLabel51"
        Me.FindDetailRemarkLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindDetailRemarkLabel.SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        Me.FindDetailRemarkLabel.StylePriority.UseBackColor = False
        Me.FindDetailRemarkLabel.StylePriority.UseBorders = False
        Me.FindDetailRemarkLabel.StylePriority.UseFont = False
        Me.FindDetailRemarkLabel.StylePriority.UseTextAlignment = False
        Me.FindDetailRemarkLabel.Text = "XrLabel51"
        Me.FindDetailRemarkLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FindGroupHeaderCell
        '
        Me.FindGroupHeaderCell.CanGrow = False
        Me.FindGroupHeaderCell.Dpi = 254.0!
        Me.FindGroupHeaderCell.Name = "XrLabel56"
        Me.FindGroupHeaderCell.StylePriority.UseTextAlignment = False
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FindGroupHeaderCell.Summary = XrSummary7
        Me.FindGroupHeaderCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FindGroupHeaderCell.Weight = 0.1039919797114225R
        '
        'FindBottomMargin
        '
        Me.FindBottomMargin.Dpi = 254.0!
        Me.FindBottomMargin.HeightF = 94.0!
        Me.FindBottomMargin.Name = "BottomMargin"
        Me.FindBottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.FindBottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FindPageFooter
        '
        Me.FindPageFooter.Dpi = 254.0!
        Me.FindPageFooter.HeightF = 0.0!
        Me.FindPageFooter.Name = "PageFooter"
        '
        'FindTopMargin
        '
        Me.FindTopMargin.Dpi = 254.0!
        Me.FindTopMargin.HeightF = 48.0!
        Me.FindTopMargin.Name = "TopMargin"
        Me.FindTopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.FindTopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FindFooterCell
        '
        Me.FindFooterCell.CanGrow = False
        Me.FindFooterCell.Dpi = 254.0!
        Me.FindFooterCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[PesoTotal]")})
        Me.FindFooterCell.Name = "XrTableCell28"
        Me.FindFooterCell.StylePriority.UseTextAlignment = False
        Me.FindFooterCell.Text = "XrTableCell28"
        Me.FindFooterCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindFooterCell.TextFormatString = "{0:n2}"
        Me.FindFooterCell.Weight = 0.2966154356712398R
        '
        'FindFooterTable
        '
        Me.FindFooterTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.FindFooterTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FindFooterTable.Dpi = 254.0!
        Me.FindFooterTable.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 0.0!)
        Me.FindFooterTable.Name = "XrTable2"
        Me.FindFooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow2})
        Me.FindFooterTable.SizeF = New System.Drawing.SizeF(2696.458!, 52.91667!)
        Me.FindFooterTable.StylePriority.UseBorders = False
        '
        'XrTableRow2
        '
        Me.XrTableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FindGroupHeaderCell, Me.FindFooterDescriptionCell, Me.FindReportTotalCell, Me.FindLineTotalCell, Me.FindFooterCell, Me.FindFooterQuantityCell, Me.FindFooterAmountCell, Me.FindFooterNoteCell})
        Me.XrTableRow2.Dpi = 254.0!
        Me.XrTableRow2.Name = "XrTableRow2"
        Me.XrTableRow2.Weight = 1.0R
        '
        'FindFooterDescriptionCell
        '
        Me.FindFooterDescriptionCell.CanGrow = False
        Me.FindFooterDescriptionCell.Dpi = 254.0!
        Me.FindFooterDescriptionCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Factura]")})
        Me.FindFooterDescriptionCell.Name = "XrTableCell2"
        Me.FindFooterDescriptionCell.StylePriority.UseTextAlignment = False
        Me.FindFooterDescriptionCell.Text = "XrTableCell2"
        Me.FindFooterDescriptionCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FindFooterDescriptionCell.TextFormatString = "{0:G}"
        Me.FindFooterDescriptionCell.Weight = 0.25452901879466033R
        '
        'FindFooterQuantityCell
        '
        Me.FindFooterQuantityCell.CanGrow = False
        Me.FindFooterQuantityCell.Dpi = 254.0!
        Me.FindFooterQuantityCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[fecha_salida]")})
        Me.FindFooterQuantityCell.Name = "XrTableCell8"
        Me.FindFooterQuantityCell.StylePriority.UseTextAlignment = False
        Me.FindFooterQuantityCell.Text = "XrTableCell8"
        Me.FindFooterQuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindFooterQuantityCell.TextFormatString = "{0:n2}"
        Me.FindFooterQuantityCell.Weight = 0.3095998346246639R
        '
        'FindFooterAmountCell
        '
        Me.FindFooterAmountCell.CanGrow = False
        Me.FindFooterAmountCell.Dpi = 254.0!
        Me.FindFooterAmountCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Piezas]")})
        Me.FindFooterAmountCell.Name = "XrTableCell9"
        Me.FindFooterAmountCell.StylePriority.UseTextAlignment = False
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FindFooterAmountCell.Summary = XrSummary8
        Me.FindFooterAmountCell.Text = "XrTableCell9"
        Me.FindFooterAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FindFooterAmountCell.TextFormatString = "{0:n2}"
        Me.FindFooterAmountCell.Weight = 0.3244158192286277R
        '
        'FindFooterNoteCell
        '
        Me.FindFooterNoteCell.CanGrow = False
        Me.FindFooterNoteCell.Dpi = 254.0!
        Me.FindFooterNoteCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Observaciones]")})
        Me.FindFooterNoteCell.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FindFooterNoteCell.Multiline = True
        Me.FindFooterNoteCell.Name = "XrTableCell5"
        Me.FindFooterNoteCell.StylePriority.UseFont = False
        Me.FindFooterNoteCell.StylePriority.UseTextAlignment = False
        Me.FindFooterNoteCell.Text = "XrTableCell5"
        Me.FindFooterNoteCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.FindFooterNoteCell.Weight = 0.5139006708678604R
        '
        'FindPageTitleLabel
        '
        Me.FindPageTitleLabel.Dpi = 254.0!
        Me.FindPageTitleLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Encabezado]")})
        Me.FindPageTitleLabel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FindPageTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 7.0!)
        Me.FindPageTitleLabel.Name = "XrLabel17"
        Me.FindPageTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindPageTitleLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.FindPageTitleLabel.StylePriority.UseFont = False
        Me.FindPageTitleLabel.Text = "XrLabel17"
        '
        'FindPageHeader
        '
        Me.FindPageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FindPageTitleLabel, Me.FindPageHeaderNoteLabel, Me.FindPageNumberInfo})
        Me.FindPageHeader.Dpi = 254.0!
        Me.FindPageHeader.HeightF = 58.20833!
        Me.FindPageHeader.Name = "PageHeader"
        '
        'FindPageHeaderNoteLabel
        '
        Me.FindPageHeaderNoteLabel.Dpi = 254.0!
        Me.FindPageHeaderNoteLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[xsede]")})
        Me.FindPageHeaderNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 7.0!)
        Me.FindPageHeaderNoteLabel.Name = "Fecha"
        Me.FindPageHeaderNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindPageHeaderNoteLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.FindPageHeaderNoteLabel.Text = "Fecha"
        Me.FindPageHeaderNoteLabel.TextFormatString = "{0:G}"
        '
        'FindPageNumberInfo
        '
        Me.FindPageNumberInfo.Dpi = 254.0!
        Me.FindPageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2398.38!, 7.0!)
        Me.FindPageNumberInfo.Name = "XrPageInfo1"
        Me.FindPageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindPageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.FindPageNumberInfo.StylePriority.UseTextAlignment = False
        Me.FindPageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FindPageNumberInfo.TextFormatString = "Pagina: {0} de {1}"
        '
        'FindPageDateLabel
        '
        Me.FindPageDateLabel.Dpi = 254.0!
        Me.FindPageDateLabel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FindPageDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1250.469!, 50.27083!)
        Me.FindPageDateLabel.Name = "XrLabel13"
        Me.FindPageDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FindPageDateLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.FindPageDateLabel.StylePriority.UseFont = False
        Me.FindPageDateLabel.Text = "SubTotales:"
        '
        'FindHeaderSecondRule
        '
        Me.FindHeaderSecondRule.Dpi = 254.0!
        Me.FindHeaderSecondRule.LocationFloat = New DevExpress.Utils.PointFloat(1581.198!, 31.75!)
        Me.FindHeaderSecondRule.Name = "XrLine2"
        Me.FindHeaderSecondRule.SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        '
        'FindGroupFooter2
        '
        Me.FindGroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel57, Me.FindSubtotalLabel, Me.FindPageDateLabel, Me.FindReportSignatureLabel, Me.FindHeaderSecondRule})
        Me.FindGroupFooter2.Dpi = 254.0!
        Me.FindGroupFooter2.HeightF = 137.5833!
        Me.FindGroupFooter2.Name = "GroupFooter1"
        '
        'FindDetailReport
        '
        Me.FindDetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2, Me.FindGroupHeader, Me.FindGroupFooter})
        Me.FindDetailReport.DataMember = "Traslados"
        Me.FindDetailReport.Dpi = 254.0!
        Me.FindDetailReport.Level = 0
        Me.FindDetailReport.Name = "DetailReport"
        Me.FindDetailReport.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FindFooterTable})
        Me.Detail2.Dpi = 254.0!
        Me.Detail2.HeightF = 52.91667!
        Me.Detail2.Name = "Detail2"
        '
        'FindGroupHeader2
        '
        Me.FindGroupHeader2.Dpi = 254.0!
        Me.FindGroupHeader2.HeightF = 0.0!
        Me.FindGroupHeader2.Name = "GroupHeader1"
        '
        'FindReportStyle
        '
        Me.FindReportStyle.Name = "XrControlStyle1"
        '
        'FindTotalsField
        '
        Me.FindTotalsField.Expression = "[Id]"
        Me.FindTotalsField.Name = "CalculatedField1"
        '
        'FindReportHeader
        '
        Me.FindReportHeader.Dpi = 254.0!
        Me.FindReportHeader.HeightF = 0.0!
        Me.FindReportHeader.Name = "ReportHeader"
        '
        'GroupedListReport6
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.FindDetail, Me.FindTopMargin, Me.FindBottomMargin, Me.FindReportHeader, Me.FindReportFooter, Me.FindDetailReport, Me.FindGroupHeader2, Me.FindGroupFooter2, Me.FindPageFooter, Me.FindPageHeader})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.FindTotalsField})
        Me.DataMember = "Traslados"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "rTraslados"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 94)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FindStartDateParameter, Me.FindEndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.FindReportStyle})
        Me.Version = "18.1"
        CType(Me.FindHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FindFooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents FindGroupTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents FindReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FindHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FindCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindStatusCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindNoteCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindFilterPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindStartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents FindOrderNumberLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindReferenceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindEndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents FindCategoryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindSubtotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindHeaderRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FindQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDescriptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindLineTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDiscountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindShippingLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindGroupCountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindFooterRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FindReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FindReportNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindReportTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindReportSignatureLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents FindDetailDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailStatusLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailQuantityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailUnitLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailReferenceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailCodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailTaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindDetailRemarkLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindGroupHeaderCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindBottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents FindPageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FindTopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents FindFooterCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindFooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FindFooterDescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindFooterQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindFooterAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindPageTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindPageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents FindPageHeaderNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindPageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents FindPageDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FindHeaderSecondRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FindGroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents FindDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents FindGroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents FindReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents FindTotalsField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents FindReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents FindSignatureCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FindFooterNoteCell As DevExpress.XtraReports.UI.XRTableCell
End Class
