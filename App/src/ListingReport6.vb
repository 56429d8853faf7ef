''' <summary>
''' Designer-generated A4 landscape report in tenths of a millimetre at 254 dpi, so 2970 x 2100 is
''' the full page. Each master record starts a new page because the detail band breaks before
''' itself.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class ListingReport6
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' Builds every band, binding, summary and parameter in InitializeComponent, so a new instance
    ''' is ready to receive a data source; nothing else runs here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component needs a container, hence the guard.
        ' Disposal happens only on an explicit Dispose, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base report releases its bands and controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport6))
        Me.HeaderSpacerCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ProductGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ColumnHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ColumnHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ColumnHeaderCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnHeaderCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnHeaderCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnHeaderCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnHeaderCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnHeaderCellSix = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitlePanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.PanelLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.DateRangeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderRule = New DevExpress.XtraReports.UI.XRLine()
        Me.ColumnLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.ColumnLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.ColumnLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.ColumnLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.ProductGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterRule = New DevExpress.XtraReports.UI.XRLine()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportFooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSummaryLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailSection = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelFive = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelSix = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelSeven = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelEight = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelNine = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelTen = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelEleven = New DevExpress.XtraReports.UI.XRLabel()
        Me.SectionHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.RunningTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopTable = New DevExpress.XtraReports.UI.XRTable()
        Me.TopTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TopCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageHeaderLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderRule = New DevExpress.XtraReports.UI.XRLine()
        Me.NestedGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailReportSection = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.CalculatedSubtotalField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        CType(Me.ColumnHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TopTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'HeaderSpacerCell
        '
        Me.HeaderSpacerCell.CanGrow = False
        Me.HeaderSpacerCell.Dpi = 254.0!
        Me.HeaderSpacerCell.Name = "cellNoUrut"
        Me.HeaderSpacerCell.StylePriority.UseTextAlignment = False
        Me.HeaderSpacerCell.Text = "cellNoUrut"
        Me.HeaderSpacerCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.HeaderSpacerCell.Weight = 0.24490144618366463R
        '
        'ProductGroupHeader
        '
        Me.ProductGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitleLabel, Me.ColumnHeaderTable, Me.TitlePanel})
        Me.ProductGroupHeader.Dpi = 254.0!
        Me.ProductGroupHeader.HeightF = 150.8125!
        Me.ProductGroupHeader.Name = "GroupHeader1"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Segoe UI Light", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(871.7722!, 7.9375!)
        Me.ReportTitleLabel.Name = "XrLabel15"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(702.4989!, 66.14584!)
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.StylePriority.UseTextAlignment = False
        Me.ReportTitleLabel.Text = "Invoice Item(s)"
        Me.ReportTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ColumnHeaderTable
        '
        Me.ColumnHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.ColumnHeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.ColumnHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.ColumnHeaderTable.Dpi = 254.0!
        Me.ColumnHeaderTable.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ColumnHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 89.95841!)
        Me.ColumnHeaderTable.Name = "XrTable2"
        Me.ColumnHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ColumnHeaderRow})
        Me.ColumnHeaderTable.SizeF = New System.Drawing.SizeF(2679.844!, 60.85409!)
        Me.ColumnHeaderTable.StylePriority.UseBackColor = False
        Me.ColumnHeaderTable.StylePriority.UseBorders = False
        Me.ColumnHeaderTable.StylePriority.UseFont = False
        Me.ColumnHeaderTable.StylePriority.UseTextAlignment = False
        Me.ColumnHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ColumnHeaderRow
        '
        Me.ColumnHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ColumnHeaderCellOne, Me.ColumnHeaderCellTwo, Me.ColumnHeaderCellThree, Me.ColumnHeaderCellFour, Me.ColumnHeaderCellFive, Me.HeaderSpacerCell, Me.ColumnHeaderCellSix})
        Me.ColumnHeaderRow.Dpi = 254.0!
        Me.ColumnHeaderRow.Name = "XrTableRow3"
        Me.ColumnHeaderRow.Weight = 1.0R
        '
        'ColumnHeaderCellOne
        '
        Me.ColumnHeaderCellOne.CanGrow = False
        Me.ColumnHeaderCellOne.Dpi = 254.0!
        Me.ColumnHeaderCellOne.Name = "XrTableCell1"
        Me.ColumnHeaderCellOne.Text = "Item Name"
        Me.ColumnHeaderCellOne.Weight = 0.10892779962988045R
        '
        'ColumnHeaderCellTwo
        '
        Me.ColumnHeaderCellTwo.CanGrow = False
        Me.ColumnHeaderCellTwo.Dpi = 254.0!
        Me.ColumnHeaderCellTwo.Name = "XrTableCell2"
        Me.ColumnHeaderCellTwo.Text = "Description"
        Me.ColumnHeaderCellTwo.Weight = 0.3692248408202015R
        '
        'ColumnHeaderCellThree
        '
        Me.ColumnHeaderCellThree.CanGrow = False
        Me.ColumnHeaderCellThree.Dpi = 254.0!
        Me.ColumnHeaderCellThree.Name = "XrTableCell4"
        Me.ColumnHeaderCellThree.Text = "Qty"
        Me.ColumnHeaderCellThree.Weight = 0.8262687208250876R
        '
        'ColumnHeaderCellFour
        '
        Me.ColumnHeaderCellFour.CanGrow = False
        Me.ColumnHeaderCellFour.Dpi = 254.0!
        Me.ColumnHeaderCellFour.Name = "XrTableCell5"
        Me.ColumnHeaderCellFour.Text = "Unit Price"
        Me.ColumnHeaderCellFour.Weight = 0.5463952981483098R
        '
        'ColumnHeaderCellFive
        '
        Me.ColumnHeaderCellFive.CanGrow = False
        Me.ColumnHeaderCellFive.Dpi = 254.0!
        Me.ColumnHeaderCellFive.Name = "XrTableCell6"
        Me.ColumnHeaderCellFive.StylePriority.UseTextAlignment = False
        Me.ColumnHeaderCellFive.Text = "Discount"
        Me.ColumnHeaderCellFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ColumnHeaderCellFive.Weight = 0.2424824398575196R
        '
        'ColumnHeaderCellSix
        '
        Me.ColumnHeaderCellSix.CanGrow = False
        Me.ColumnHeaderCellSix.Dpi = 254.0!
        Me.ColumnHeaderCellSix.Name = "XrTableCell36"
        Me.ColumnHeaderCellSix.StylePriority.UseTextAlignment = False
        Me.ColumnHeaderCellSix.Text = "Price"
        Me.ColumnHeaderCellSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ColumnHeaderCellSix.Weight = 0.260153634068022R
        '
        'TitlePanel
        '
        Me.TitlePanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TitlePanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PanelLabelOne, Me.PanelLabelTwo, Me.PanelLabelThree, Me.PanelLabelFour})
        Me.TitlePanel.Dpi = 254.0!
        Me.TitlePanel.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 7.9375!)
        Me.TitlePanel.Name = "XrPanel2"
        Me.TitlePanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.TitlePanel.StylePriority.UseBorders = False
        '
        'PanelLabelOne
        '
        Me.PanelLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabelOne.CanGrow = False
        Me.PanelLabelOne.Dpi = 254.0!
        Me.PanelLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Parameters.By_1]")})
        Me.PanelLabelOne.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.PanelLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.PanelLabelOne.Name = "XrLabel6"
        Me.PanelLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabelOne.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.PanelLabelOne.StylePriority.UseBorders = False
        Me.PanelLabelOne.StylePriority.UseFont = False
        Me.PanelLabelOne.Text = "XrLabel83"
        Me.PanelLabelOne.TextFormatString = "{0:dd MMM yyyy}"
        '
        'PanelLabelTwo
        '
        Me.PanelLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabelTwo.Dpi = 254.0!
        Me.PanelLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.PanelLabelTwo.Name = "XrLabel7"
        Me.PanelLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabelTwo.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PanelLabelTwo.StylePriority.UseBorders = False
        Me.PanelLabelTwo.Text = "Print Date :"
        '
        'PanelLabelThree
        '
        Me.PanelLabelThree.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabelThree.CanGrow = False
        Me.PanelLabelThree.Dpi = 254.0!
        Me.PanelLabelThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Parameters.Venue]")})
        Me.PanelLabelThree.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.PanelLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.PanelLabelThree.Name = "XrLabel8"
        Me.PanelLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabelThree.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.PanelLabelThree.StylePriority.UseBorders = False
        Me.PanelLabelThree.StylePriority.UseFont = False
        Me.PanelLabelThree.Text = "XrLabel8"
        Me.PanelLabelThree.TextFormatString = "{0:dd MMM yyyy}"
        '
        'PanelLabelFour
        '
        Me.PanelLabelFour.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabelFour.Dpi = 254.0!
        Me.PanelLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.PanelLabelFour.Name = "XrLabel9"
        Me.PanelLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabelFour.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PanelLabelFour.StylePriority.UseBorders = False
        Me.PanelLabelFour.Text = "Venue :"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "By_1"
        Me.StartDateParameter.Name = "By_1"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "2022-07-27"
        Me.StartDateParameter.Visible = False
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Text_Header"
        Me.EndDateParameter.Name = "Text_Header"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "2022-07-27"
        Me.EndDateParameter.Visible = False
        '
        'DateRangeLabel
        '
        Me.DateRangeLabel.Dpi = 254.0!
        Me.DateRangeLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Parameters.Text_Header]")})
        Me.DateRangeLabel.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.DateRangeLabel.LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.DateRangeLabel.Name = "XrLabel40"
        Me.DateRangeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateRangeLabel.SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.DateRangeLabel.StylePriority.UseFont = False
        Me.DateRangeLabel.Text = "XrLabel40"
        '
        'HeaderRule
        '
        Me.HeaderRule.Dpi = 254.0!
        Me.HeaderRule.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 255.4583!)
        Me.HeaderRule.Name = "XrLabel41"
        Me.HeaderRule.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
        '
        'ColumnLabelOne
        '
        Me.ColumnLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ColumnLabelOne.Dpi = 254.0!
        Me.ColumnLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.ColumnLabelOne.Name = "XrLabel42"
        Me.ColumnLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ColumnLabelOne.SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.ColumnLabelOne.StylePriority.UseBorders = False
        Me.ColumnLabelOne.Text = "Cara Penyerahan"
        '
        'ColumnLabelTwo
        '
        Me.ColumnLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ColumnLabelTwo.Dpi = 254.0!
        Me.ColumnLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.ColumnLabelTwo.Name = "XrLabel44"
        Me.ColumnLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ColumnLabelTwo.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.ColumnLabelTwo.StylePriority.UseBorders = False
        Me.ColumnLabelTwo.Text = "Shipping Address"
        '
        'ColumnLabelThree
        '
        Me.ColumnLabelThree.Dpi = 254.0!
        Me.ColumnLabelThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Total_Amt]")})
        Me.ColumnLabelThree.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.ColumnLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        Me.ColumnLabelThree.Name = "XrLabel46"
        Me.ColumnLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ColumnLabelThree.SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        Me.ColumnLabelThree.StylePriority.UseFont = False
        Me.ColumnLabelThree.Text = "XrLabel46"
        '
        'ColumnLabelFour
        '
        Me.ColumnLabelFour.Dpi = 254.0!
        Me.ColumnLabelFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Increment]")})
        Me.ColumnLabelFour.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.ColumnLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.ColumnLabelFour.Name = "XrLabel47"
        Me.ColumnLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ColumnLabelFour.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.ColumnLabelFour.StylePriority.UseFont = False
        Me.ColumnLabelFour.Text = "XrLabel47"
        '
        'SummaryCellOne
        '
        Me.SummaryCellOne.CanGrow = False
        Me.SummaryCellOne.Dpi = 254.0!
        Me.SummaryCellOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Jml_Price]")})
        Me.SummaryCellOne.Name = "XrTableCell37"
        Me.SummaryCellOne.Text = "Europe ( Free Germany 30 Days )"
        Me.SummaryCellOne.Weight = 0.51328886557030359R
        '
        'GroupTotalLabel
        '
        Me.GroupTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.GroupTotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTotalLabel.Dpi = 254.0!
        Me.GroupTotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Total_Amt]")})
        Me.GroupTotalLabel.Font = New System.Drawing.Font("Segoe UI Light", 12.0!)
        Me.GroupTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2387.719!, 37.04175!)
        Me.GroupTotalLabel.Name = "XrLabel55"
        Me.GroupTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTotalLabel.SizeF = New System.Drawing.SizeF(292.1252!, 62.31249!)
        Me.GroupTotalLabel.StylePriority.UseBackColor = False
        Me.GroupTotalLabel.StylePriority.UseBorders = False
        Me.GroupTotalLabel.StylePriority.UseFont = False
        Me.GroupTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupTotalLabel.Summary = XrSummary1
        Me.GroupTotalLabel.Text = "XrLabel55"
        Me.GroupTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupTotalLabel.TextFormatString = "{0:#,##0.00}"
        '
        'ValueLabelOne
        '
        Me.ValueLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueLabelOne.Dpi = 254.0!
        Me.ValueLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        Me.ValueLabelOne.Name = "XrLabel56"
        Me.ValueLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabelOne.SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.ValueLabelOne.StylePriority.UseBorders = False
        Me.ValueLabelOne.Text = "Shipping Date"
        '
        'ValueLabelTwo
        '
        Me.ValueLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueLabelTwo.Dpi = 254.0!
        Me.ValueLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        Me.ValueLabelTwo.Name = "XrLabel57"
        Me.ValueLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabelTwo.SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.ValueLabelTwo.StylePriority.UseBorders = False
        Me.ValueLabelTwo.Text = "PO date :"
        '
        'ValueLabelThree
        '
        Me.ValueLabelThree.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueLabelThree.Dpi = 254.0!
        Me.ValueLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        Me.ValueLabelThree.Name = "XrLabel58"
        Me.ValueLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabelThree.SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        Me.ValueLabelThree.StylePriority.UseBorders = False
        Me.ValueLabelThree.Text = "PO Due"
        '
        'ProductGroupFooter
        '
        Me.ProductGroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupTotalLabel, Me.GroupFooterLabel, Me.GroupFooterRule})
        Me.ProductGroupFooter.Dpi = 254.0!
        Me.ProductGroupFooter.HeightF = 124.3542!
        Me.ProductGroupFooter.Name = "GroupFooter1"
        '
        'GroupFooterLabel
        '
        Me.GroupFooterLabel.Dpi = 254.0!
        Me.GroupFooterLabel.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupFooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 37.04175!)
        Me.GroupFooterLabel.Name = "XrLabel49"
        Me.GroupFooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.GroupFooterLabel.StylePriority.UseFont = False
        Me.GroupFooterLabel.Text = "TOTAL"
        '
        'GroupFooterRule
        '
        Me.GroupFooterRule.Dpi = 254.0!
        Me.GroupFooterRule.LocationFloat = New DevExpress.Utils.PointFloat(2142.74!, 25.00001!)
        Me.GroupFooterRule.Name = "XrLine2"
        Me.GroupFooterRule.SizeF = New System.Drawing.SizeF(537.104!, 5.291668!)
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 0.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'ReportFooterLabel
        '
        Me.ReportFooterLabel.Dpi = 254.0!
        Me.ReportFooterLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Total_Amt]")})
        Me.ReportFooterLabel.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.ReportFooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        Me.ReportFooterLabel.Name = "XrLabel69"
        Me.ReportFooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.ReportFooterLabel.StylePriority.UseFont = False
        Me.ReportFooterLabel.Text = "XrLabel69"
        '
        'DetailCellOne
        '
        Me.DetailCellOne.CanGrow = False
        Me.DetailCellOne.Dpi = 254.0!
        Me.DetailCellOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Color_Name]")})
        Me.DetailCellOne.Name = "XrTableCell22"
        Me.DetailCellOne.Text = "Free African with Free German"
        Me.DetailCellOne.Weight = 0.78882849344527012R
        '
        'DetailSummaryLabel
        '
        Me.DetailSummaryLabel.BackColor = System.Drawing.Color.LightGray
        Me.DetailSummaryLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailSummaryLabel.Dpi = 254.0!
        Me.DetailSummaryLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Total_Amt]")})
        Me.DetailSummaryLabel.Font = New System.Drawing.Font("Segoe UI Light", 12.0!)
        Me.DetailSummaryLabel.LocationFloat = New DevExpress.Utils.PointFloat(2350.677!, 54.83338!)
        Me.DetailSummaryLabel.Name = "XrLabel68"
        Me.DetailSummaryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailSummaryLabel.SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.DetailSummaryLabel.StylePriority.UseBackColor = False
        Me.DetailSummaryLabel.StylePriority.UseBorders = False
        Me.DetailSummaryLabel.StylePriority.UseFont = False
        Me.DetailSummaryLabel.StylePriority.UseTextAlignment = False
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.DetailSummaryLabel.Summary = XrSummary2
        Me.DetailSummaryLabel.Text = "XrLabel68"
        Me.DetailSummaryLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailSummaryLabel.TextFormatString = "{0:#,##0.00}"
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabelOne, Me.ValueLabelOne, Me.DetailLabelTwo, Me.ValueLabelThree, Me.ReportFooterLabel, Me.DetailLabelThree, Me.DateRangeLabel, Me.ColumnLabelOne, Me.DetailLabelFour, Me.DetailLabelFive, Me.ColumnLabelThree, Me.DetailLabelSix, Me.DetailLabelSeven, Me.ColumnLabelTwo, Me.ValueLabelTwo, Me.DetailLabelEight, Me.DetailLabelNine, Me.ColumnLabelFour, Me.DetailLabelTen, Me.DetailLabelEleven, Me.SectionHeaderLabel, Me.HeaderRule})
        Me.DetailSection.Dpi = 254.0!
        Me.DetailSection.HeightF = 260.75!
        Me.DetailSection.Name = "Detail"
        Me.DetailSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailSection.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.DetailSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabelOne
        '
        Me.DetailLabelOne.Dpi = 254.0!
        Me.DetailLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Price_code]")})
        Me.DetailLabelOne.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.DetailLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        Me.DetailLabelOne.Name = "XrLabel80"
        Me.DetailLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelOne.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.DetailLabelOne.StylePriority.UseFont = False
        Me.DetailLabelOne.Text = "XrLabel80"
        '
        'DetailLabelTwo
        '
        Me.DetailLabelTwo.Dpi = 254.0!
        Me.DetailLabelTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Reg_Price]")})
        Me.DetailLabelTwo.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.DetailLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        Me.DetailLabelTwo.Name = "XrLabel83"
        Me.DetailLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelTwo.SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        Me.DetailLabelTwo.StylePriority.UseFont = False
        Me.DetailLabelTwo.Text = "XrLabel83"
        '
        'DetailLabelThree
        '
        Me.DetailLabelThree.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelThree.Dpi = 254.0!
        Me.DetailLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.DetailLabelThree.Name = "XrLabel84"
        Me.DetailLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelThree.SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        Me.DetailLabelThree.StylePriority.UseBorders = False
        Me.DetailLabelThree.Text = "Deliver Before"
        '
        'DetailLabelFour
        '
        Me.DetailLabelFour.Dpi = 254.0!
        Me.DetailLabelFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Tgl_Order]")})
        Me.DetailLabelFour.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.DetailLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        Me.DetailLabelFour.Name = "XrLabel85"
        Me.DetailLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelFour.SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        Me.DetailLabelFour.StylePriority.UseFont = False
        Me.DetailLabelFour.Text = "XrLabel85"
        '
        'DetailLabelFive
        '
        Me.DetailLabelFive.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelFive.Dpi = 254.0!
        Me.DetailLabelFive.LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        Me.DetailLabelFive.Name = "XrLabel86"
        Me.DetailLabelFive.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelFive.SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        Me.DetailLabelFive.StylePriority.UseBorders = False
        Me.DetailLabelFive.Text = "Order Date"
        '
        'DetailLabelSix
        '
        Me.DetailLabelSix.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelSix.Dpi = 254.0!
        Me.DetailLabelSix.LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        Me.DetailLabelSix.Name = "XrLabel87"
        Me.DetailLabelSix.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelSix.SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        Me.DetailLabelSix.StylePriority.UseBorders = False
        Me.DetailLabelSix.Text = "Send To"
        '
        'DetailLabelSeven
        '
        Me.DetailLabelSeven.Dpi = 254.0!
        Me.DetailLabelSeven.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Alamat_Kirim]")})
        Me.DetailLabelSeven.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.DetailLabelSeven.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.DetailLabelSeven.Name = "XrLabel88"
        Me.DetailLabelSeven.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelSeven.SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        Me.DetailLabelSeven.StylePriority.UseFont = False
        Me.DetailLabelSeven.Text = "XrLabel88"
        '
        'DetailLabelEight
        '
        Me.DetailLabelEight.Dpi = 254.0!
        Me.DetailLabelEight.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Order_Date]")})
        Me.DetailLabelEight.Font = New System.Drawing.Font("Segoe UI Light", 10.0!)
        Me.DetailLabelEight.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        Me.DetailLabelEight.Name = "XrLabel89"
        Me.DetailLabelEight.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelEight.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.DetailLabelEight.StylePriority.UseFont = False
        Me.DetailLabelEight.Text = "XrLabel89"
        '
        'DetailLabelNine
        '
        Me.DetailLabelNine.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelNine.Dpi = 254.0!
        Me.DetailLabelNine.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.DetailLabelNine.Name = "XrLabel83_Copy"
        Me.DetailLabelNine.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelNine.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabelNine.StylePriority.UseBorders = False
        Me.DetailLabelNine.Text = "Order Number"
        '
        'DetailLabelTen
        '
        Me.DetailLabelTen.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelTen.Dpi = 254.0!
        Me.DetailLabelTen.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.DetailLabelTen.Name = "XrLabel84_Copy"
        Me.DetailLabelTen.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelTen.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabelTen.StylePriority.UseBorders = False
        Me.DetailLabelTen.Text = "Order Number"
        '
        'DetailLabelEleven
        '
        Me.DetailLabelEleven.Dpi = 254.0!
        Me.DetailLabelEleven.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Order_Name]")})
        Me.DetailLabelEleven.Font = New System.Drawing.Font("Segoe UI Light", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabelEleven.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.DetailLabelEleven.Name = "XrLabel85_Copy"
        Me.DetailLabelEleven.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelEleven.SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        Me.DetailLabelEleven.StylePriority.UseFont = False
        Me.DetailLabelEleven.Text = "XrLabel85_Copy"
        '
        'SectionHeaderLabel
        '
        Me.SectionHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SectionHeaderLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SectionHeaderLabel.Dpi = 254.0!
        Me.SectionHeaderLabel.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SectionHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.SectionHeaderLabel.Name = "XrLabel99"
        Me.SectionHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SectionHeaderLabel.SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        Me.SectionHeaderLabel.StylePriority.UseBackColor = False
        Me.SectionHeaderLabel.StylePriority.UseBorders = False
        Me.SectionHeaderLabel.StylePriority.UseFont = False
        Me.SectionHeaderLabel.StylePriority.UseTextAlignment = False
        Me.SectionHeaderLabel.Text = "Information"
        Me.SectionHeaderLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'SubtotalCell
        '
        Me.SubtotalCell.CanGrow = False
        Me.SubtotalCell.Dpi = 254.0!
        Me.SubtotalCell.Name = "XrLabel108"
        Me.SubtotalCell.StylePriority.UseTextAlignment = False
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SubtotalCell.Summary = XrSummary3
        Me.SubtotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SubtotalCell.Weight = 0.10399196763956757R
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 94.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RunningTotalCell
        '
        Me.RunningTotalCell.CanGrow = False
        Me.RunningTotalCell.Dpi = 254.0!
        Me.RunningTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Total_Amt]")})
        Me.RunningTotalCell.Name = "XrTableCell130"
        Me.RunningTotalCell.StylePriority.UseTextAlignment = False
        Me.RunningTotalCell.Text = "XrTableCell130"
        Me.RunningTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RunningTotalCell.TextFormatString = "{0:#,##0.00}"
        Me.RunningTotalCell.Weight = 0.23984260347314415R
        '
        'TopTable
        '
        Me.TopTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.TopTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TopTable.Dpi = 254.0!
        Me.TopTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.TopTable.Name = "XrTable6"
        Me.TopTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TopTableRow})
        Me.TopTable.SizeF = New System.Drawing.SizeF(2679.844!, 52.91667!)
        Me.TopTable.StylePriority.UseBorders = False
        '
        'TopTableRow
        '
        Me.TopTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SubtotalCell, Me.TopCellOne, Me.DetailCellOne, Me.SummaryCellOne, Me.RunningTotalCell, Me.TopCellTwo, Me.TopCellThree})
        Me.TopTableRow.Dpi = 254.0!
        Me.TopTableRow.Name = "XrTableRow16"
        Me.TopTableRow.Weight = 1.0R
        '
        'TopCellOne
        '
        Me.TopCellOne.CanGrow = False
        Me.TopCellOne.Dpi = 254.0!
        Me.TopCellOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Jml_Qty]")})
        Me.TopCellOne.Name = "XrTableCell131"
        Me.TopCellOne.StylePriority.UseTextAlignment = False
        Me.TopCellOne.Text = "XrTableCell131"
        Me.TopCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.TopCellOne.Weight = 0.35249397571975262R
        '
        'TopCellTwo
        '
        Me.TopCellTwo.CanGrow = False
        Me.TopCellTwo.Dpi = 254.0!
        Me.TopCellTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Discount]")})
        Me.TopCellTwo.Name = "XrTableCell133"
        Me.TopCellTwo.StylePriority.UseTextAlignment = False
        Me.TopCellTwo.Text = "XrTableCell133"
        Me.TopCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.TopCellTwo.TextFormatString = "{0:#,##0.00}"
        Me.TopCellTwo.Weight = 0.23380403260741367R
        '
        'TopCellThree
        '
        Me.TopCellThree.CanGrow = False
        Me.TopCellThree.Dpi = 254.0!
        Me.TopCellThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Total_Amt]")})
        Me.TopCellThree.Name = "XrTableCell135"
        Me.TopCellThree.StylePriority.UseTextAlignment = False
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.None
        Me.TopCellThree.Summary = XrSummary4
        Me.TopCellThree.Text = "XrTableCell135"
        Me.TopCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TopCellThree.TextFormatString = "{0:#,##0.00}"
        Me.TopCellThree.Weight = 0.24836552375186911R
        '
        'PageHeaderTitleLabel
        '
        Me.PageHeaderTitleLabel.Dpi = 254.0!
        Me.PageHeaderTitleLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Terms_Conditions]")})
        Me.PageHeaderTitleLabel.Font = New System.Drawing.Font("Segoe UI Light", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 7.0!)
        Me.PageHeaderTitleLabel.Name = "XrLabel60"
        Me.PageHeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderTitleLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.PageHeaderTitleLabel.StylePriority.UseFont = False
        Me.PageHeaderTitleLabel.Text = "XrLabel60"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderTitleLabel, Me.PageHeaderLabelOne, Me.PageNumberInfo})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 58.20833!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageHeaderLabelOne
        '
        Me.PageHeaderLabelOne.Dpi = 254.0!
        Me.PageHeaderLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Print_Date]")})
        Me.PageHeaderLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 7.0!)
        Me.PageHeaderLabelOne.Name = "XrLabel63"
        Me.PageHeaderLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelOne.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.PageHeaderLabelOne.Text = "XrLabel63"
        Me.PageHeaderLabelOne.TextFormatString = "{0:dd MMM yyyy}"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2398.38!, 7.0!)
        Me.PageNumberInfo.Name = "XrPageInfo1"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageNumberInfo.TextFormatString = "Page {0} / {1}"
        '
        'PageHeaderLabelTwo
        '
        Me.PageHeaderLabelTwo.Dpi = 254.0!
        Me.PageHeaderLabelTwo.Font = New System.Drawing.Font("Segoe UI Light", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(2017.76!, 50.27083!)
        Me.PageHeaderLabelTwo.Name = "XrLabel64"
        Me.PageHeaderLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelTwo.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.PageHeaderLabelTwo.StylePriority.UseFont = False
        Me.PageHeaderLabelTwo.Text = "FAKTUR"
        '
        'PageHeaderRule
        '
        Me.PageHeaderRule.Dpi = 254.0!
        Me.PageHeaderRule.LocationFloat = New DevExpress.Utils.PointFloat(2142.74!, 36.31255!)
        Me.PageHeaderRule.Name = "XrLine9"
        Me.PageHeaderRule.SizeF = New System.Drawing.SizeF(537.104!, 5.291664!)
        '
        'NestedGroupFooter
        '
        Me.NestedGroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderLabelTwo, Me.DetailSummaryLabel, Me.PageHeaderRule})
        Me.NestedGroupFooter.Dpi = 254.0!
        Me.NestedGroupFooter.HeightF = 137.5833!
        Me.NestedGroupFooter.Name = "GroupFooter3"
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailReportSection, Me.ProductGroupHeader, Me.ProductGroupFooter})
        Me.DetailReport.DataMember = "item_List"
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        Me.DetailReport.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'DetailReportSection
        '
        Me.DetailReportSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TopTable})
        Me.DetailReportSection.Dpi = 254.0!
        Me.DetailReportSection.HeightF = 52.91667!
        Me.DetailReportSection.Name = "Detail1"
        '
        'NestedGroupHeader
        '
        Me.NestedGroupHeader.Dpi = 254.0!
        Me.NestedGroupHeader.HeightF = 0.0!
        Me.NestedGroupHeader.Name = "GroupHeader2"
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = "XrControlStyle_Header"
        '
        'CalculatedSubtotalField
        '
        Me.CalculatedSubtotalField.Expression = "Iif([Status]='Selesai' ,'LUNAS','')"
        Me.CalculatedSubtotalField.Name = "CalculatedField1"
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ListingReport6
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSection, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.DetailReport, Me.NestedGroupHeader, Me.NestedGroupFooter, Me.PageFooter, Me.PageHeader})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedSubtotalField})
        Me.DataMember = "gen_pb_PON00001"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "FAKTUR_PO"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 94)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "5.7"
        CType(Me.ColumnHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TopTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Sixth cell of the header row, between Discount and Price, and it has no binding. Its literal
    ''' Text prints as the column heading.
    ''' </summary>
    Friend WithEvents HeaderSpacerCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Belongs to DetailReport rather than the report, so it prints once above each master record's
    ''' item rows. It carries the title, the print-date and venue panel, and the column headings.
    ''' </summary>
    Friend WithEvents ProductGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Vertical anchor Bottom keeps the heading row against the item rows if the band height
    ''' changes. Its width of 2679.844 matches TopTable, so the two rows share the same span.
    ''' </summary>
    Friend WithEvents ColumnHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ColumnHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Cell widths come from weight divided by the row's weight sum, times table width. Here 0.1089
    ''' / 2.5984 × 2679.844 ≈ 112, and SubtotalCell gives 0.1040 / 2.4806 × 2679.844 ≈ 112. Headings
    ''' and item cells therefore line up only while both rows keep these proportions.
    ''' </summary>
    Friend WithEvents ColumnHeaderCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnHeaderCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnHeaderCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnHeaderCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnHeaderCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnHeaderCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitlePanel As DevExpress.XtraReports.UI.XRPanel
    ''' <summary>
    ''' Shows the By_1 parameter through "{0:dd MMM yyyy}". CanGrow False keeps its height fixed
    ''' inside TitlePanel.
    ''' </summary>
    Friend WithEvents PanelLabelOne As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The bindings read this parameter as Parameters.By_1, so renaming its Name breaks the
    ''' print-date text. It is hidden and never prompted for, so its default prints unless code
    ''' assigns a value.
    ''' </summary>
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PanelLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabelThree As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Bound as Parameters.Text_Header. It is hidden and unprompted like By_1.
    ''' </summary>
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PanelLabelFour As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Sits in DetailSection, so the Text_Header parameter repeats on every master record's page.
    ''' </summary>
    Friend WithEvents DateRangeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ColumnLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ColumnLabelTwo As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Prints the master row's Total_Amt without a format string, so it can differ from the
    ''' formatted totals.
    ''' </summary>
    Friend WithEvents ColumnLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ColumnLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryCellOne As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Sums Total_Amt per group and skips nulls, so an item with no amount adds nothing.
    ''' </summary>
    Friend WithEvents GroupTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabelThree As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Prints after each master record's items. Its TOTAL cell sums Total_Amt through
    ''' "{0:#,##0.00}", so amounts 1000, null and 234.5 print "1,234.50".
    ''' </summary>
    Friend WithEvents ProductGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' Placed in DetailSection, not the report footer, so it shows the current master row's
    ''' Total_Amt unformatted.
    ''' </summary>
    Friend WithEvents ReportFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCellOne As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Sums Total_Amt over the whole report, not per order, and skips nulls.
    ''' </summary>
    Friend WithEvents DetailSummaryLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Iterates rows of gen_pb_PON00001. Its controls sit in rows at heights 0, 74, 129.6 and
    ''' 185.2, with HeaderRule at 255.5, inside a 260.75 band.
    ''' </summary>
    Friend WithEvents DetailSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelSeven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelEight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelNine As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelTen As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelEleven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SectionHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The record-number summary runs over the report, so numbering continues across orders instead
    ''' of restarting at 1.
    ''' </summary>
    Friend WithEvents SubtotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    ''' <summary>
    ''' Has no summary, so it prints each item row's own Total_Amt with two decimals.
    ''' </summary>
    Friend WithEvents RunningTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TopTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TopCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopCellTwo As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Running None makes the summary act per row, so it shows the row's Total_Amt rather than an
    ''' accumulated value.
    ''' </summary>
    Friend WithEvents TopCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Fills "{0}" with the current page and "{1}" with the page count, e.g. "Page 2 / 5".
    ''' </summary>
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageHeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderRule As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' Report-level footer that prints after the master rows. It holds the FAKTUR heading, its rule
    ''' and the report-wide Total_Amt sum.
    ''' </summary>
    Friend WithEvents NestedGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' Prints item_List rows and is suppressed when an order has no items.
    ''' </summary>
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    ''' <summary>
    ''' Its height equals TopTable's 52.91667, so each item_List row prints exactly one table row
    ''' with no gap.
    ''' </summary>
    Friend WithEvents DetailReportSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents NestedGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    ''' <summary>
    ''' Yields 'LUNAS' when Status equals 'Selesai', otherwise an empty string.
    ''' </summary>
    Friend WithEvents CalculatedSubtotalField As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Height 0 leaves this band empty, as are ReportFooter, PageFooter and NestedGroupHeader.
    ''' </summary>
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
End Class
