<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class InvoiceReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the report designer
    'It can be modified using Microsoft Visual Studio.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RunningCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.SummaryLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SubtotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.ReportPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FooterPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.GroupLine = New DevExpress.XtraReports.UI.XRLine()
        Me.HeaderPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DescriptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72915!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(383.6452!, 0.0!)
        Me.DetailTable.Name = "XrTable4"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(1063.201!, 51.72915!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RunningCountCell, Me.NameCell, Me.ItemCell, Me.TotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow13"
        Me.DetailRow.Weight = 1.0R
        '
        'RunningCountCell
        '
        Me.RunningCountCell.CanGrow = False
        Me.RunningCountCell.Dpi = 254.0!
        Me.RunningCountCell.Name = "XrTableCell28"
        Me.RunningCountCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.RunningCountCell.Summary = XrSummary1
        Me.RunningCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RunningCountCell.Weight = 0.10399197971142249R
        '
        'NameCell
        '
        Me.NameCell.Dpi = 254.0!
        Me.NameCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[nama_brg]")})
        Me.NameCell.Name = "XrTableCell29"
        Me.NameCell.StylePriority.UseTextAlignment = False
        Me.NameCell.Text = "XrTableCell29"
        Me.NameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NameCell.Weight = 0.25936134725511106R
        '
        'ItemCell
        '
        Me.ItemCell.Dpi = 254.0!
        Me.ItemCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[DueDate]")})
        Me.ItemCell.Name = "XrTableCell21"
        Me.ItemCell.StylePriority.UseTextAlignment = False
        Me.ItemCell.Text = "XrTableCell21"
        Me.ItemCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemCell.TextFormatString = "{0:d}"
        Me.ItemCell.Weight = 0.19747940075193931R
        '
        'TotalCell
        '
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Qty]")})
        Me.TotalCell.Name = "XrTableCell23"
        Me.TotalCell.StylePriority.UseTextAlignment = False
        Me.TotalCell.Text = "XrTableCell23"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.TextFormatString = "{0:#,0}"
        Me.TotalCell.Weight = 0.17875906324369123R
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
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 97.89584!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(117.5812!, 6.749992!)
        Me.TitleLabel.Name = "XrLabel2"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1610.02!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "XrLabel2"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SummaryLabel, Me.AmountLabel, Me.SubtitleLabel, Me.TitleLine})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 101.729!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'SummaryLabel
        '
        Me.SummaryLabel.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SummaryLabel.Dpi = 254.0!
        Me.SummaryLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Qty]")})
        Me.SummaryLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SummaryLabel.LocationFloat = New DevExpress.Utils.PointFloat(903.0107!, 25.00001!)
        Me.SummaryLabel.Name = "XrLabel3"
        Me.SummaryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel.SizeF = New System.Drawing.SizeF(283.8865!, 49.08333!)
        Me.SummaryLabel.StylePriority.UseBackColor = False
        Me.SummaryLabel.StylePriority.UseBorders = False
        Me.SummaryLabel.StylePriority.UseFont = False
        Me.SummaryLabel.StylePriority.UseTextAlignment = False
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel.Summary = XrSummary2
        Me.SummaryLabel.Text = "XrLabel3"
        Me.SummaryLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryLabel.TextFormatString = "{0:#,0}"
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.AmountLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Qty]")})
        Me.AmountLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1186.897!, 25.00001!)
        Me.AmountLabel.Name = "XrLabel40"
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(256.9752!, 49.08333!)
        Me.AmountLabel.StylePriority.UseBackColor = False
        Me.AmountLabel.StylePriority.UseBorders = False
        Me.AmountLabel.StylePriority.UseFont = False
        Me.AmountLabel.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.AmountLabel.Summary = XrSummary3
        Me.AmountLabel.Text = "XrLabel40"
        Me.AmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.AmountLabel.TextFormatString = "{0:#,0}"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Dpi = 254.0!
        Me.SubtitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(571.7803!, 25.00001!)
        Me.SubtitleLabel.Name = "XrLabel5"
        Me.SubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtitleLabel.SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me.SubtitleLabel.StylePriority.UseFont = False
        Me.SubtitleLabel.Text = "XrLabel2"
        '
        'TitleLine
        '
        Me.TitleLine.Dpi = 254.0!
        Me.TitleLine.LocationFloat = New DevExpress.Utils.PointFloat(734.084!, 17.06251!)
        Me.TitleLine.Name = "XrLine1"
        Me.TitleLine.SizeF = New System.Drawing.SizeF(741.2909!, 7.9375!)
        '
        'GroupTable
        '
        Me.GroupTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupTable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupTable.Dpi = 254.0!
        Me.GroupTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTable.LocationFloat = New DevExpress.Utils.PointFloat(383.6458!, 113.0209!)
        Me.GroupTable.Name = "XrTable3"
        Me.GroupTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupRow})
        Me.GroupTable.SizeF = New System.Drawing.SizeF(1063.201!, 119.0624!)
        Me.GroupTable.StylePriority.UseBackColor = False
        Me.GroupTable.StylePriority.UseBorders = False
        Me.GroupTable.StylePriority.UseFont = False
        Me.GroupTable.StylePriority.UseTextAlignment = False
        Me.GroupTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupRow
        '
        Me.GroupRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NumberCell, Me.DescriptionCell, Me.DateCell, Me.SubtotalCell})
        Me.GroupRow.Dpi = 254.0!
        Me.GroupRow.Name = "XrTableRow1"
        Me.GroupRow.Weight = 1.0R
        '
        'NumberCell
        '
        Me.NumberCell.CanGrow = False
        Me.NumberCell.Dpi = 254.0!
        Me.NumberCell.Name = "XrTableCell1"
        Me.NumberCell.StylePriority.UseTextAlignment = False
        Me.NumberCell.Text = "PCS / PACK"
        Me.NumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.NumberCell.Weight = 0.10892779962988045R
        '
        'DescriptionCell
        '
        Me.DescriptionCell.CanGrow = False
        Me.DescriptionCell.Dpi = 254.0!
        Me.DescriptionCell.Name = "XrTableCell11"
        Me.DescriptionCell.StylePriority.UseTextAlignment = False
        Me.DescriptionCell.Text = "DETAIL DESCRIPTION"
        Me.DescriptionCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.DescriptionCell.Weight = 0.27167156941823173R
        '
        'DateCell
        '
        Me.DateCell.CanGrow = False
        Me.DateCell.Dpi = 254.0!
        Me.DateCell.Name = "XrTableCell12"
        Me.DateCell.StylePriority.UseTextAlignment = False
        Me.DateCell.Text = "REQ DELIVERY DATE"
        Me.DateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DateCell.Weight = 0.206852433921011R
        '
        'SubtotalCell
        '
        Me.SubtotalCell.CanGrow = False
        Me.SubtotalCell.Dpi = 254.0!
        Me.SubtotalCell.Name = "XrTableCell13"
        Me.SubtotalCell.StylePriority.UseTextAlignment = False
        Me.SubtotalCell.Text = "QTY ORDER"
        Me.SubtotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SubtotalCell.Weight = 0.1872435634822467R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportPageInfo, Me.FooterPageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 74.08334!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'ReportPageInfo
        '
        Me.ReportPageInfo.Dpi = 254.0!
        Me.ReportPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1685.417!, 16.25006!)
        Me.ReportPageInfo.Name = "XrLabel7"
        Me.ReportPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportPageInfo.SizeF = New System.Drawing.SizeF(216.9584!, 50.27083!)
        '
        'FooterPageInfo
        '
        Me.FooterPageInfo.Dpi = 254.0!
        Me.FooterPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2473.854!, 9.184194!)
        Me.FooterPageInfo.Name = "XrPageInfo1"
        Me.FooterPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterPageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.FooterPageInfo.StylePriority.UseTextAlignment = False
        Me.FooterPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterPageInfo.TextFormatString = "Page {0:d} of {1:d}"
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "Style"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupTable, Me.GroupLine, Me.HeaderPageInfo, Me.TotalLabel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 232.0833!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'GroupLine
        '
        Me.GroupLine.Dpi = 254.0!
        Me.GroupLine.LocationFloat = New DevExpress.Utils.PointFloat(56.1563!, 63.60586!)
        Me.GroupLine.Name = "XrLine2"
        Me.GroupLine.SizeF = New System.Drawing.SizeF(1767.417!, 5.291664!)
        '
        'HeaderPageInfo
        '
        Me.HeaderPageInfo.Dpi = 254.0!
        Me.HeaderPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2198.123!, 7.831644!)
        Me.HeaderPageInfo.Name = "XrPageInfo2"
        Me.HeaderPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.HeaderPageInfo.SizeF = New System.Drawing.SizeF(174.7634!, 45.2967!)
        Me.HeaderPageInfo.TextFormatString = "{0:d MMM yyyy  HH:mm}"
        '
        'TotalLabel
        '
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ctq_par]")})
        Me.TotalLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(90.28438!, 13.22921!)
        Me.TotalLabel.Name = "XrLabel8"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(1639.042!, 39.89915!)
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.Text = "XrLabel8"
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DescriptionLabel, Me.CodeLabel, Me.GroupLabel})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("kd_sup", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 79.75006!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Dpi = 254.0!
        Me.DescriptionLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Nama]")})
        Me.DescriptionLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DescriptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(505.3751!, 25.00001!)
        Me.DescriptionLabel.Name = "XrLabel9"
        Me.DescriptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DescriptionLabel.SizeF = New System.Drawing.SizeF(1104.043!, 42.545!)
        Me.DescriptionLabel.StylePriority.UseFont = False
        Me.DescriptionLabel.Text = "XrLabel4"
        '
        'CodeLabel
        '
        Me.CodeLabel.Dpi = 254.0!
        Me.CodeLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 25.00009!)
        Me.CodeLabel.Name = "XrLabel6"
        Me.CodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CodeLabel.SizeF = New System.Drawing.SizeF(179.9167!, 50.27082!)
        Me.CodeLabel.StylePriority.UseFont = False
        Me.CodeLabel.Text = "SUPPLIER"
        '
        'GroupLabel
        '
        Me.GroupLabel.Dpi = 254.0!
        Me.GroupLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[kd_sup]")})
        Me.GroupLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(193.1458!, 25.00009!)
        Me.GroupLabel.Name = "XrLabel4"
        Me.GroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel.SizeF = New System.Drawing.SizeF(286.4805!, 42.545!)
        Me.GroupLabel.StylePriority.UseFont = False
        Me.GroupLabel.Text = "XrLabel4"
        '
        'InvoiceReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand, Me.GroupHeaderBand})
        Me.DataMember = "Table"
        Me.DataSourceSchema = "<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<Schema Name=""ODEM"" Base=""ODEM_21"" xmlns=""http://www.devexpress.c" & _
    "om/schemas/report-data/1.0"" xmlns:xs=""http://www.w3.org/2001/XMLSchema"" xmlns" & _
    ":msdata=""urn:schemas-microsoft-com:xml-msdata"" xmlns:odata=""urn:schemas-microso" & _
    "ft-com:xml-msodata"" xmlns:rd=""urn:schemas-microsoft-com:RDLDesigner"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  <Table Name=""Table"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""kd_rs"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""Nama"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""Alamat1"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""Alamat2"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""kd_sup"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""ctq_par"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""NoPra"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""nama_brg"" Placeholder=""Table"" Type=""System.String"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""DueDate"" Placeholder=""Table"" Type=""System.DateTime"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""Qty"" Placeholder=""Table"" T" & _
    "ype=""System.Decimal"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    <Column Name=""paket_isi"" Placeholder=""Table"" Type=""System.Decimal"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  </Table>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</Schema>"
        Me.DisplayName = "Form Permintaan Barang Contoso"
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(82, 56, 48, 95)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "19.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RunningCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents NameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SubtotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CodeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DescriptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportPageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
