<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class SalesListingReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesListingReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailIndexCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailPrintDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailStatusCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.PageHeaderLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageHeaderLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageHeaderLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.GroupSummaryLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupSummaryLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportSubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderLine = New DevExpress.XtraReports.UI.XRLine()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderSalesCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderPrintDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupItemsCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupSpacerCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.HeaderStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.FooterLineTwo = New DevExpress.XtraReports.UI.XRLine()
        Me.ReportFooterPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportFooterLabelSeven = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooterLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupFooterLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelFive = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelSix = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72916!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailTable.Name = "XrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2804.771!, 51.72915!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailIndexCell, Me.PageHeaderCell3, Me.PageHeaderCell1, Me.DetailPrintDateCell, Me.DetailDateCell, Me.PageHeaderCell5, Me.DetailAmountCell, Me.DetailStatusCell, Me.DetailTotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailIndexCell
        '
        Me.DetailIndexCell.CanGrow = False
        Me.DetailIndexCell.Dpi = 254.0!
        Me.DetailIndexCell.Name = "XrTableCell1"
        Me.DetailIndexCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.DetailIndexCell.Summary = XrSummary1
        Me.DetailIndexCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailIndexCell.Weight = 0.1039919797114225R
        '
        'PageHeaderCell3
        '
        Me.PageHeaderCell3.Dpi = 254.0!
        Me.PageHeaderCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[kode_sales]")})
        Me.PageHeaderCell3.Name = "XrTableCell2"
        Me.PageHeaderCell3.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell3.Text = "XrTableCell2"
        Me.PageHeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageHeaderCell3.Weight = 0.25936134725511106R
        '
        'PageHeaderCell1
        '
        Me.PageHeaderCell1.Dpi = 254.0!
        Me.PageHeaderCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Pelanggan]")})
        Me.PageHeaderCell1.Name = "XrTableCell18"
        Me.PageHeaderCell1.Text = "XrTableCell18"
        Me.PageHeaderCell1.Weight = 0.934083717334109R
        '
        'DetailPrintDateCell
        '
        Me.DetailPrintDateCell.Dpi = 254.0!
        Me.DetailPrintDateCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Print_Date]")})
        Me.DetailPrintDateCell.Name = "XrTableCell20"
        Me.DetailPrintDateCell.Text = "XrTableCell20"
        Me.DetailPrintDateCell.Weight = 0.2519218125227596R
        '
        'DetailDateCell
        '
        Me.DetailDateCell.Dpi = 254.0!
        Me.DetailDateCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[kodekendaraan]")})
        Me.DetailDateCell.Name = "XrTableCell3"
        Me.DetailDateCell.StylePriority.UseTextAlignment = False
        Me.DetailDateCell.Text = "XrTableCell3"
        Me.DetailDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailDateCell.TextFormatString = "{0:0#}"
        Me.DetailDateCell.Weight = 0.1974794007519393R
        '
        'PageHeaderCell5
        '
        Me.PageHeaderCell5.Dpi = 254.0!
        Me.PageHeaderCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NomerPolisi]")})
        Me.PageHeaderCell5.Name = "XrTableCell4"
        Me.PageHeaderCell5.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell5.Text = "XrTableCell4"
        Me.PageHeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell5.TextFormatString = "{0:0#}"
        Me.PageHeaderCell5.Weight = 0.17875906324369123R
        '
        'DetailAmountCell
        '
        Me.DetailAmountCell.CanGrow = False
        Me.DetailAmountCell.Dpi = 254.0!
        Me.DetailAmountCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[expired_tgl]")})
        Me.DetailAmountCell.Name = "XrTableCell5"
        Me.DetailAmountCell.StylePriority.UseTextAlignment = False
        Me.DetailAmountCell.Text = "XrTableCell5"
        Me.DetailAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailAmountCell.TextFormatString = "{0:0#}"
        Me.DetailAmountCell.Weight = 0.19448521103357172R
        '
        'DetailStatusCell
        '
        Me.DetailStatusCell.CanGrow = False
        Me.DetailStatusCell.Dpi = 254.0!
        Me.DetailStatusCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[JumlahTabung]")})
        Me.DetailStatusCell.Name = "XrTableCell6"
        Me.DetailStatusCell.StylePriority.UseTextAlignment = False
        Me.DetailStatusCell.Text = "XrTableCell6"
        Me.DetailStatusCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailStatusCell.TextFormatString = "{0:0#}"
        Me.DetailStatusCell.Weight = 0.18542760233181177R
        '
        'DetailTotalCell
        '
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Weight]")})
        Me.DetailTotalCell.Name = "XrTableCell7"
        Me.DetailTotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:0#}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.DetailTotalCell.Summary = XrSummary2
        Me.DetailTotalCell.Text = "XrTableCell7"
        Me.DetailTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailTotalCell.TextFormatString = "{0:0#}"
        Me.DetailTotalCell.Weight = 0.17510532802290482R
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
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitleLabel, Me.HeaderPanel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 97.89584!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(588.6679!, 6.749992!)
        Me.ReportTitleLabel.Name = "XrLabel6"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(900.9363!, 66.14584!)
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.StylePriority.UseTextAlignment = False
        Me.ReportTitleLabel.Text = "LAPORAN PENJUALAN GAS"
        Me.ReportTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderLabelFour, Me.PageHeaderLabelThree, Me.PageHeaderLabelTwo, Me.PageHeaderLabelOne})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1502.833!, 6.749992!)
        Me.HeaderPanel.Name = "XrPanel1"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'PageHeaderLabelFour
        '
        Me.PageHeaderLabelFour.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageHeaderLabelFour.CanGrow = False
        Me.PageHeaderLabelFour.Dpi = 254.0!
        Me.PageHeaderLabelFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?tgl_dari")})
        Me.PageHeaderLabelFour.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.PageHeaderLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.PageHeaderLabelFour.Name = "XrControlStyle1"
        Me.PageHeaderLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelFour.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.PageHeaderLabelFour.StylePriority.UseBorders = False
        Me.PageHeaderLabelFour.StylePriority.UseFont = False
        Me.PageHeaderLabelFour.Text = "Control Style1"
        Me.PageHeaderLabelFour.TextFormatString = "{0:dd/MM/yyyy}"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "Parameter1"
        Me.StartDateParameter.Name = "Parameter1"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "01/01/2021"
        Me.StartDateParameter.Visible = False
        '
        'PageHeaderLabelThree
        '
        Me.PageHeaderLabelThree.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageHeaderLabelThree.Dpi = 254.0!
        Me.PageHeaderLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.PageHeaderLabelThree.Name = "XrLabel4"
        Me.PageHeaderLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelThree.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PageHeaderLabelThree.StylePriority.UseBorders = False
        Me.PageHeaderLabelThree.Text = "Tanggal :"
        '
        'PageHeaderLabelTwo
        '
        Me.PageHeaderLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageHeaderLabelTwo.CanGrow = False
        Me.PageHeaderLabelTwo.Dpi = 254.0!
        Me.PageHeaderLabelTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?tgl_sampai")})
        Me.PageHeaderLabelTwo.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.PageHeaderLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.PageHeaderLabelTwo.Name = "xrLabelToDate"
        Me.PageHeaderLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelTwo.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.PageHeaderLabelTwo.StylePriority.UseBorders = False
        Me.PageHeaderLabelTwo.StylePriority.UseFont = False
        Me.PageHeaderLabelTwo.Text = "xrLabelToDate"
        Me.PageHeaderLabelTwo.TextFormatString = "{0:dd/MM/yyyy}"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Parameter2"
        Me.EndDateParameter.Name = "Parameter2"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "01/01/2021"
        Me.EndDateParameter.Visible = False
        '
        'PageHeaderLabelOne
        '
        Me.PageHeaderLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageHeaderLabelOne.Dpi = 254.0!
        Me.PageHeaderLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.PageHeaderLabelOne.Name = "XrLabel2"
        Me.PageHeaderLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelOne.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PageHeaderLabelOne.StylePriority.UseBorders = False
        Me.PageHeaderLabelOne.Text = "Tgl. Cetak :"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupSummaryLabelOne, Me.GroupSummaryLabelTwo, Me.ReportDateLabel, Me.ReportFooterLabel, Me.ReportNoteLabel, Me.ReportSubtitleLabel, Me.HeaderLine})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 111.125!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'GroupSummaryLabelOne
        '
        Me.GroupSummaryLabelOne.BackColor = System.Drawing.Color.LightGray
        Me.GroupSummaryLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupSummaryLabelOne.Dpi = 254.0!
        Me.GroupSummaryLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[JumlahTabung]")})
        Me.GroupSummaryLabelOne.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupSummaryLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(1751.822!, 44.97925!)
        Me.GroupSummaryLabelOne.Name = "XrLabel3"
        Me.GroupSummaryLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupSummaryLabelOne.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.GroupSummaryLabelOne.StylePriority.UseBackColor = False
        Me.GroupSummaryLabelOne.StylePriority.UseBorders = False
        Me.GroupSummaryLabelOne.StylePriority.UseFont = False
        Me.GroupSummaryLabelOne.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.GroupSummaryLabelOne.Summary = XrSummary3
        Me.GroupSummaryLabelOne.Text = "XrLabel3"
        Me.GroupSummaryLabelOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupSummaryLabelOne.TextFormatString = "{0:0#}"
        '
        'GroupSummaryLabelTwo
        '
        Me.GroupSummaryLabelTwo.BackColor = System.Drawing.Color.LightGray
        Me.GroupSummaryLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupSummaryLabelTwo.Dpi = 254.0!
        Me.GroupSummaryLabelTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[JumlahTabung]")})
        Me.GroupSummaryLabelTwo.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupSummaryLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(1975.107!, 44.97925!)
        Me.GroupSummaryLabelTwo.Name = "xrLabel5"
        Me.GroupSummaryLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupSummaryLabelTwo.SizeF = New System.Drawing.SizeF(202.1184!, 49.08333!)
        Me.GroupSummaryLabelTwo.StylePriority.UseBackColor = False
        Me.GroupSummaryLabelTwo.StylePriority.UseBorders = False
        Me.GroupSummaryLabelTwo.StylePriority.UseFont = False
        Me.GroupSummaryLabelTwo.StylePriority.UseTextAlignment = False
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.GroupSummaryLabelTwo.Summary = XrSummary4
        Me.GroupSummaryLabelTwo.Text = "xrLabel5"
        Me.GroupSummaryLabelTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupSummaryLabelTwo.TextFormatString = "{0:0#}"
        '
        'ReportDateLabel
        '
        Me.ReportDateLabel.BackColor = System.Drawing.Color.LightGray
        Me.ReportDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ReportDateLabel.Dpi = 254.0!
        Me.ReportDateLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ExpiredTabung]")})
        Me.ReportDateLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ReportDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(2177.226!, 44.97925!)
        Me.ReportDateLabel.Name = "XrLabel7"
        Me.ReportDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportDateLabel.SizeF = New System.Drawing.SizeF(219.8994!, 49.08333!)
        Me.ReportDateLabel.StylePriority.UseBackColor = False
        Me.ReportDateLabel.StylePriority.UseBorders = False
        Me.ReportDateLabel.StylePriority.UseFont = False
        Me.ReportDateLabel.StylePriority.UseTextAlignment = False
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportDateLabel.Summary = XrSummary5
        Me.ReportDateLabel.Text = "XrLabel7"
        Me.ReportDateLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportDateLabel.TextFormatString = "{0:0#}"
        '
        'ReportFooterLabel
        '
        Me.ReportFooterLabel.BackColor = System.Drawing.Color.LightGray
        Me.ReportFooterLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ReportFooterLabel.Dpi = 254.0!
        Me.ReportFooterLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Weight]")})
        Me.ReportFooterLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ReportFooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(2606.784!, 44.97925!)
        Me.ReportFooterLabel.Name = "XrLabel11"
        Me.ReportFooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel.SizeF = New System.Drawing.SizeF(197.9875!, 49.08333!)
        Me.ReportFooterLabel.StylePriority.UseBackColor = False
        Me.ReportFooterLabel.StylePriority.UseBorders = False
        Me.ReportFooterLabel.StylePriority.UseFont = False
        Me.ReportFooterLabel.StylePriority.UseTextAlignment = False
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel.Summary = XrSummary6
        Me.ReportFooterLabel.Text = "XrLabel11"
        Me.ReportFooterLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportFooterLabel.TextFormatString = "{0:0#}"
        '
        'ReportNoteLabel
        '
        Me.ReportNoteLabel.Dpi = 254.0!
        Me.ReportNoteLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ReportNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(1450.197!, 44.97925!)
        Me.ReportNoteLabel.Name = "XrLabel10"
        Me.ReportNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportNoteLabel.SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me.ReportNoteLabel.StylePriority.UseFont = False
        Me.ReportNoteLabel.Text = "Grand Total : "
        '
        'ReportSubtitleLabel
        '
        Me.ReportSubtitleLabel.BackColor = System.Drawing.Color.LightGray
        Me.ReportSubtitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ReportSubtitleLabel.Dpi = 254.0!
        Me.ReportSubtitleLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[JumlahTabung]")})
        Me.ReportSubtitleLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ReportSubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 44.97925!)
        Me.ReportSubtitleLabel.Name = "XrLabel2a"
        Me.ReportSubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportSubtitleLabel.SizeF = New System.Drawing.SizeF(209.6589!, 49.08333!)
        Me.ReportSubtitleLabel.StylePriority.UseBackColor = False
        Me.ReportSubtitleLabel.StylePriority.UseBorders = False
        Me.ReportSubtitleLabel.StylePriority.UseFont = False
        Me.ReportSubtitleLabel.StylePriority.UseTextAlignment = False
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportSubtitleLabel.Summary = XrSummary7
        Me.ReportSubtitleLabel.Text = "XrLabel2a"
        Me.ReportSubtitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportSubtitleLabel.TextFormatString = "{0:0#}"
        '
        'HeaderLine
        '
        Me.HeaderLine.Dpi = 254.0!
        Me.HeaderLine.LocationFloat = New DevExpress.Utils.PointFloat(1466.98!, 25.00001!)
        Me.HeaderLine.Name = "XrLine2"
        Me.HeaderLine.SizeF = New System.Drawing.SizeF(1326.02!, 5.291668!)
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 97.89591!)
        Me.HeaderTable.Name = "XrTable2"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2804.771!, 119.0624!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderRow
        '
        Me.GroupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCodeCell, Me.HeaderSalesCell, Me.PageHeaderCell2, Me.HeaderPrintDateCell, Me.GroupCountCell, Me.PageHeaderCell6, Me.GroupTotalCell, Me.GroupItemsCell, Me.GroupSpacerCell})
        Me.GroupHeaderRow.Dpi = 254.0!
        Me.GroupHeaderRow.Name = "XrTableRow3"
        Me.GroupHeaderRow.Weight = 1.0R
        '
        'GroupCodeCell
        '
        Me.GroupCodeCell.CanGrow = False
        Me.GroupCodeCell.Dpi = 254.0!
        Me.GroupCodeCell.Name = "XrTableCell13"
        Me.GroupCodeCell.StylePriority.UseTextAlignment = False
        Me.GroupCodeCell.Text = "No"
        Me.GroupCodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupCodeCell.Weight = 0.10892779962988045R
        '
        'HeaderSalesCell
        '
        Me.HeaderSalesCell.CanGrow = False
        Me.HeaderSalesCell.Dpi = 254.0!
        Me.HeaderSalesCell.Name = "XrTableCell14"
        Me.HeaderSalesCell.StylePriority.UseTextAlignment = False
        Me.HeaderSalesCell.Text = "Sales"
        Me.HeaderSalesCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderSalesCell.Weight = 0.27167156941823173R
        '
        'PageHeaderCell2
        '
        Me.PageHeaderCell2.CanGrow = False
        Me.PageHeaderCell2.Dpi = 254.0!
        Me.PageHeaderCell2.Name = "XrTableCell15"
        Me.PageHeaderCell2.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell2.Text = "Nama Customer"
        Me.PageHeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.PageHeaderCell2.Weight = 0.9784180356896651R
        '
        'HeaderPrintDateCell
        '
        Me.HeaderPrintDateCell.CanGrow = False
        Me.HeaderPrintDateCell.Dpi = 254.0!
        Me.HeaderPrintDateCell.Name = "XrTableCell19"
        Me.HeaderPrintDateCell.StylePriority.UseTextAlignment = False
        Me.HeaderPrintDateCell.Text = "Tgl. Cetak"
        Me.HeaderPrintDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderPrintDateCell.Weight = 0.2638794610572015R
        '
        'GroupCountCell
        '
        Me.GroupCountCell.CanGrow = False
        Me.GroupCountCell.Dpi = 254.0!
        Me.GroupCountCell.Name = "XrTableCell16"
        Me.GroupCountCell.StylePriority.UseTextAlignment = False
        Me.GroupCountCell.Text = "Kendaraan"
        Me.GroupCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCountCell.Weight = 0.206852433921011R
        '
        'PageHeaderCell6
        '
        Me.PageHeaderCell6.CanGrow = False
        Me.PageHeaderCell6.Dpi = 254.0!
        Me.PageHeaderCell6.Name = "XrTableCell9"
        Me.PageHeaderCell6.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell6.Text = "Nomor Polisi"
        Me.PageHeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageHeaderCell6.Weight = 0.1872435634822467R
        '
        'GroupTotalCell
        '
        Me.GroupTotalCell.CanGrow = False
        Me.GroupTotalCell.Dpi = 254.0!
        Me.GroupTotalCell.Name = "XrTableCell17"
        Me.GroupTotalCell.StylePriority.UseTextAlignment = False
        Me.GroupTotalCell.Text = "Expired"
        Me.GroupTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupTotalCell.Weight = 0.20371594075627025R
        '
        'GroupItemsCell
        '
        Me.GroupItemsCell.CanGrow = False
        Me.GroupItemsCell.Dpi = 254.0!
        Me.GroupItemsCell.Name = "XrTableCell8"
        Me.GroupItemsCell.StylePriority.UseTextAlignment = False
        Me.GroupItemsCell.Text = "Tabung"
        Me.GroupItemsCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupItemsCell.Weight = 0.1942286524079101R
        '
        'GroupSpacerCell
        '
        Me.GroupSpacerCell.CanGrow = False
        Me.GroupSpacerCell.Dpi = 254.0!
        Me.GroupSpacerCell.Name = "xrTableCell45"
        Me.GroupSpacerCell.StylePriority.UseTextAlignment = False
        Me.GroupSpacerCell.Text = "kilogram"
        Me.GroupSpacerCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupSpacerCell.Weight = 0.1834167231702685R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 74.08334!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2473.854!, 9.184194!)
        Me.PageInfo.Name = "XrLabel15"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = "({0:m})"
        '
        'HeaderStyle
        '
        Me.HeaderStyle.Name = "XrControlStyle2"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterLineTwo, Me.ReportFooterPageInfo, Me.ReportFooterLabelSeven})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 84.66666!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'FooterLineTwo
        '
        Me.FooterLineTwo.Dpi = 254.0!
        Me.FooterLineTwo.LocationFloat = New DevExpress.Utils.PointFloat(392.1772!, 63.60586!)
        Me.FooterLineTwo.Name = "XrLine1"
        Me.FooterLineTwo.SizeF = New System.Drawing.SizeF(1997.604!, 5.291664!)
        '
        'ReportFooterPageInfo
        '
        Me.ReportFooterPageInfo.Dpi = 254.0!
        Me.ReportFooterPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2198.123!, 7.831644!)
        Me.ReportFooterPageInfo.Name = "xrPageInfoFormDate"
        Me.ReportFooterPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.ReportFooterPageInfo.SizeF = New System.Drawing.SizeF(174.7634!, 45.2967!)
        Me.ReportFooterPageInfo.TextFormatString = "{0:dd/MM/yyyy}"
        '
        'ReportFooterLabelSeven
        '
        Me.ReportFooterLabelSeven.Dpi = 254.0!
        Me.ReportFooterLabelSeven.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?Instruction")})
        Me.ReportFooterLabelSeven.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReportFooterLabelSeven.LocationFloat = New DevExpress.Utils.PointFloat(423.6594!, 13.22917!)
        Me.ReportFooterLabelSeven.Name = "xrLabelFromDate"
        Me.ReportFooterLabelSeven.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabelSeven.SizeF = New System.Drawing.SizeF(1639.042!, 39.89915!)
        Me.ReportFooterLabelSeven.StylePriority.UseFont = False
        Me.ReportFooterLabelSeven.Text = "xrLabelFromDate"
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderLabelThree, Me.GroupHeaderLabelTwo, Me.GroupHeaderLabelOne, Me.HeaderTable})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("NamaCabang", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 216.9583!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'GroupHeaderLabelThree
        '
        Me.GroupHeaderLabelThree.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupHeaderLabelThree.Dpi = 254.0!
        Me.GroupHeaderLabelThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NamaCabang]")})
        Me.GroupHeaderLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(791.1042!, 24.78838!)
        Me.GroupHeaderLabelThree.Name = "XrLabel1"
        Me.GroupHeaderLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabelThree.SizeF = New System.Drawing.SizeF(510.6461!, 50.48249!)
        Me.GroupHeaderLabelThree.StylePriority.UseBorders = False
        Me.GroupHeaderLabelThree.Text = "XrLabel1"
        Me.GroupHeaderLabelThree.TextFormatString = ": {0}"
        '
        'GroupHeaderLabelTwo
        '
        Me.GroupHeaderLabelTwo.Dpi = 254.0!
        Me.GroupHeaderLabelTwo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 25.00001!)
        Me.GroupHeaderLabelTwo.Name = "XrLabel8"
        Me.GroupHeaderLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabelTwo.SizeF = New System.Drawing.SizeF(452.4375!, 50.27083!)
        Me.GroupHeaderLabelTwo.StylePriority.UseFont = False
        Me.GroupHeaderLabelTwo.Text = "Cabang"
        '
        'GroupHeaderLabelOne
        '
        Me.GroupHeaderLabelOne.Dpi = 254.0!
        Me.GroupHeaderLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[NamaCabang]")})
        Me.GroupHeaderLabelOne.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(478.8958!, 25.00001!)
        Me.GroupHeaderLabelOne.Name = "xrLabel50"
        Me.GroupHeaderLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabelOne.SizeF = New System.Drawing.SizeF(286.4805!, 42.545!)
        Me.GroupHeaderLabelOne.StylePriority.UseFont = False
        Me.GroupHeaderLabelOne.Text = "xrLabel50"
        Me.GroupHeaderLabelOne.TextFormatString = "{0:dd/MM/yyyy}"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterLabelOne, Me.GroupFooterLabelTwo, Me.GroupFooterLabelThree, Me.FooterLine, Me.GroupFooterLabelFour, Me.GroupFooterLabelFive, Me.GroupFooterLabelSix})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 97.89584!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'GroupFooterLabelOne
        '
        Me.GroupFooterLabelOne.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelOne.Dpi = 254.0!
        Me.GroupFooterLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ExpiredTabung]")})
        Me.GroupFooterLabelOne.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(2177.226!, 25.00001!)
        Me.GroupFooterLabelOne.Name = "XrLabel22"
        Me.GroupFooterLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelOne.SizeF = New System.Drawing.SizeF(219.8994!, 49.08333!)
        Me.GroupFooterLabelOne.StylePriority.UseBackColor = False
        Me.GroupFooterLabelOne.StylePriority.UseBorders = False
        Me.GroupFooterLabelOne.StylePriority.UseFont = False
        Me.GroupFooterLabelOne.StylePriority.UseTextAlignment = False
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelOne.Summary = XrSummary8
        Me.GroupFooterLabelOne.Text = "XrLabel22"
        Me.GroupFooterLabelOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterLabelOne.TextFormatString = "{0:0#}"
        '
        'GroupFooterLabelTwo
        '
        Me.GroupFooterLabelTwo.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelTwo.Dpi = 254.0!
        Me.GroupFooterLabelTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[JumlahTabung]")})
        Me.GroupFooterLabelTwo.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(1975.107!, 25.00001!)
        Me.GroupFooterLabelTwo.Name = "XrLabel18"
        Me.GroupFooterLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelTwo.SizeF = New System.Drawing.SizeF(202.1184!, 49.08333!)
        Me.GroupFooterLabelTwo.StylePriority.UseBackColor = False
        Me.GroupFooterLabelTwo.StylePriority.UseBorders = False
        Me.GroupFooterLabelTwo.StylePriority.UseFont = False
        Me.GroupFooterLabelTwo.StylePriority.UseTextAlignment = False
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelTwo.Summary = XrSummary9
        Me.GroupFooterLabelTwo.Text = "XrLabel18"
        Me.GroupFooterLabelTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterLabelTwo.TextFormatString = "{0:0#}"
        '
        'GroupFooterLabelThree
        '
        Me.GroupFooterLabelThree.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterLabelThree.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelThree.Dpi = 254.0!
        Me.GroupFooterLabelThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[JumlahTabung]")})
        Me.GroupFooterLabelThree.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(1751.822!, 25.00001!)
        Me.GroupFooterLabelThree.Name = "XrLabel5a"
        Me.GroupFooterLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelThree.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.GroupFooterLabelThree.StylePriority.UseBackColor = False
        Me.GroupFooterLabelThree.StylePriority.UseBorders = False
        Me.GroupFooterLabelThree.StylePriority.UseFont = False
        Me.GroupFooterLabelThree.StylePriority.UseTextAlignment = False
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelThree.Summary = XrSummary10
        Me.GroupFooterLabelThree.Text = "XrLabel5a"
        Me.GroupFooterLabelThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterLabelThree.TextFormatString = "{0:0#}"
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(1431.676!, 0.0!)
        Me.FooterLine.Name = "XrLine3"
        Me.FooterLine.SizeF = New System.Drawing.SizeF(1362.324!, 5.291667!)
        '
        'GroupFooterLabelFour
        '
        Me.GroupFooterLabelFour.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterLabelFour.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelFour.Dpi = 254.0!
        Me.GroupFooterLabelFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Weight]")})
        Me.GroupFooterLabelFour.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(2606.784!, 25.00001!)
        Me.GroupFooterLabelFour.Name = "XrLabel16"
        Me.GroupFooterLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelFour.SizeF = New System.Drawing.SizeF(197.9875!, 49.08333!)
        Me.GroupFooterLabelFour.StylePriority.UseBackColor = False
        Me.GroupFooterLabelFour.StylePriority.UseBorders = False
        Me.GroupFooterLabelFour.StylePriority.UseFont = False
        Me.GroupFooterLabelFour.StylePriority.UseTextAlignment = False
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelFour.Summary = XrSummary11
        Me.GroupFooterLabelFour.Text = "XrLabel16"
        Me.GroupFooterLabelFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterLabelFour.TextFormatString = "{0:0#}"
        '
        'GroupFooterLabelFive
        '
        Me.GroupFooterLabelFive.BackColor = System.Drawing.Color.LightGray
        Me.GroupFooterLabelFive.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelFive.Dpi = 254.0!
        Me.GroupFooterLabelFive.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[JumlahTabung]")})
        Me.GroupFooterLabelFive.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelFive.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 25.00001!)
        Me.GroupFooterLabelFive.Name = "XrLabel14"
        Me.GroupFooterLabelFive.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelFive.SizeF = New System.Drawing.SizeF(209.6589!, 49.08333!)
        Me.GroupFooterLabelFive.StylePriority.UseBackColor = False
        Me.GroupFooterLabelFive.StylePriority.UseBorders = False
        Me.GroupFooterLabelFive.StylePriority.UseFont = False
        Me.GroupFooterLabelFive.StylePriority.UseTextAlignment = False
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelFive.Summary = XrSummary12
        Me.GroupFooterLabelFive.Text = "XrLabel14"
        Me.GroupFooterLabelFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterLabelFive.TextFormatString = "{0:0#}"
        '
        'GroupFooterLabelSix
        '
        Me.GroupFooterLabelSix.Dpi = 254.0!
        Me.GroupFooterLabelSix.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupFooterLabelSix.LocationFloat = New DevExpress.Utils.PointFloat(1431.676!, 25.00001!)
        Me.GroupFooterLabelSix.Name = "XrLabel9"
        Me.GroupFooterLabelSix.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelSix.SizeF = New System.Drawing.SizeF(301.625!, 62.31247!)
        Me.GroupFooterLabelSix.StylePriority.UseFont = False
        Me.GroupFooterLabelSix.Text = "Total : "
        '
        'SalesListingReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand, Me.GroupHeaderBand, Me.GroupFooterBand})
        Me.DataMember = "Query"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "LAPORAN PENJUALAN GAS LPG"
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
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.HeaderStyle})
        Me.Version = "19.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailIndexCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailPrintDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailStatusCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderPrintDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupItemsCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupSpacerCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportSubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents HeaderStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageHeaderLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderSalesCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupSummaryLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupSummaryLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupFooterLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLineTwo As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportFooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ReportFooterLabelSeven As DevExpress.XtraReports.UI.XRLabel
End Class
