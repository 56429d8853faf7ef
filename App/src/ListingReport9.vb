''' <summary>
''' Designer-built landscape A4 report measured in tenths of a millimetre at 254 dpi. The page is
''' 2969 wide with margins of 103 and 69, which leaves 2797 for content; controls must stay within
''' that width.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class ListingReport9
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' InitializeComponent sets PageBreak.BeforeBand on this band, so each top-level record starts
    ''' on a new page.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' TopMargin is 48 high and BottomMargin about 95, matching Margins(103, 69, 48, 95). The 2101
    ''' page height minus both leaves about 1958 for the bands on each page.
    ''' </summary>
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' ReportHeader has height 0, so it takes no space on the page. ReportFooter adds a strip about
    ''' 34 high after the last record.
    ''' </summary>
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' Level 0 holds the per-record rows. PrintOnEmptyDataSource is False, so a record with no rows
    ''' prints no section.
    ''' </summary>
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    ''' <summary>
    ''' NestedDetail prints one row 52.9 high for each record of the DetailReport data member. The
    ''' table is anchored to both edges, so it stretches with the band.
    ''' </summary>
    Friend WithEvents NestedDetail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Starts at x 31.3 and is 2748.56 wide, so it ends near 2779.9, inside the 2797 content width.
    ''' GroupTable uses the same x and width so the header captions sit over these columns.
    ''' </summary>
    Friend WithEvents NestedTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' The 12 cells here line up by position with the captions in GroupRow. Add, remove or reorder
    ''' cells in both rows together.
    ''' </summary>
    Friend WithEvents NestedRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' RecordNumber with Running set to Report keeps numbering across sections instead of
    ''' restarting at 1.
    ''' </summary>
    Friend WithEvents FirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SixthCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' SeventhCell uses RunningSum with Running set to Group, so its value accumulates row by row
    ''' and restarts at each new group.
    ''' </summary>
    Friend WithEvents SeventhCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' TitleLabel sits at the top of this band. GroupTable is anchored Bottom at y 97.9 with height
    ''' 127, so it ends at 224.9, the band's height.
    ''' </summary>
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Draws only left, top and right borders, because the nested rows below draw the full border.
    ''' </summary>
    Friend WithEvents GroupTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' Each cell's width is the row width times its weight divided by the sum of the row's weights.
    ''' The caption and data rows carry slightly different weights, so matching columns line up only
    ''' approximately.
    ''' </summary>
    Friend WithEvents GroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell7 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' All the footer labels start at y 37.04 and are 62.31 high, ending near 99.4 inside the
    ''' 124.35 band.
    ''' </summary>
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' TotalLabel runs from x 1972.9 to 2151.5, which is exactly where GrandTotalLabel starts, so
    ''' the two labels touch.
    ''' </summary>
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageTotalLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' HeaderLine runs from x 1547.8 to 2410.4, spanning the three total labels below it.
    ''' </summary>
    Friend WithEvents HeaderLine As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' The footer summaries (this, SubtotalLabel and TotalLabel) reset per group and skip null
    ''' values.
    ''' </summary>
    Friend WithEvents GrandTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeadingLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RemarksLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' PageInfo sits at x 2397.1 and is 301.6 wide, ending at 2698.7 near the right edge of the
    ''' content.
    ''' </summary>
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' DefaultStyle is the only stylesheet entry. A control whose StylePriority flag is False keeps
    ''' its own value for that property instead of the style's.
    ''' </summary>
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents StyleCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StyleCell10 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' TotalsField is a Decimal calculated field registered in CalculatedFields. Its expression is
    ''' evaluated over the rows of its DataMember.
    ''' </summary>
    Friend WithEvents TotalsField As DevExpress.XtraReports.UI.CalculatedField

    ''' <summary>
    ''' Only the layout is built here. The data source is not set, so callers must bind it before
    ''' the report is previewed.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not from a finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs on every path, including finalization.
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport9))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.HeadingLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.RemarksLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedTable = New DevExpress.XtraReports.UI.XRTable()
        Me.NestedRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FifthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SixthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SeventhCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StyleCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GrandTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.TotalsField = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeadingLabel, Me.ValueLabel, Me.CaptionLabel, Me.AmountLabel, Me.RemarksLabel, Me.FooterLine})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 219.875!
        Me.DetailBand.Name = CallerVerifier.GetString2(-1144180372)
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeadingLabel
        '
        Me.HeadingLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463740))})
        Me.HeadingLabel.Dpi = 254.0!
        Me.HeadingLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.HeadingLabel.LocationFloat = New DevExpress.Utils.PointFloat(270.7499!, 72.62501!)
        Me.HeadingLabel.Name = CallerVerifier.GetString2(-1144783672)
        Me.HeadingLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeadingLabel.SizeF = New System.Drawing.SizeF(325.5868!, 55.56252!)
        Me.HeadingLabel.StylePriority.UseFont = False
        Me.HeadingLabel.Text = CallerVerifier.GetString2(-1144783672)
        '
        'ValueLabel
        '
        Me.ValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueLabel.Dpi = 254.0!
        Me.ValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(15.42663!, 72.62501!)
        Me.ValueLabel.Name = CallerVerifier.GetString2(-1144176820)
        Me.ValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel.SizeF = New System.Drawing.SizeF(241.7813!, 55.5625!)
        Me.ValueLabel.StylePriority.UseBorders = False
        Me.ValueLabel.Text = CallerVerifier.GetString2(-1142463293)
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.CaptionLabel.Dpi = 254.0!
        Me.CaptionLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.CaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(15.42663!, 141.4167!)
        Me.CaptionLabel.Name = CallerVerifier.GetString2(-1144178348)
        Me.CaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CaptionLabel.SizeF = New System.Drawing.SizeF(255.3233!, 55.5625!)
        Me.CaptionLabel.StylePriority.UseBorders = False
        Me.CaptionLabel.StylePriority.UseFont = False
        Me.CaptionLabel.Text = CallerVerifier.GetString2(-1142463316)
        '
        'AmountLabel
        '
        Me.AmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463359))})
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(270.7499!, 141.4167!)
        Me.AmountLabel.Name = CallerVerifier.GetString2(-1144180011)
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(1801.254!, 55.56255!)
        Me.AmountLabel.StylePriority.UseFont = False
        Me.AmountLabel.Text = CallerVerifier.GetString2(-1144180011)
        '
        'RemarksLabel
        '
        Me.RemarksLabel.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.RemarksLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.RemarksLabel.Dpi = 254.0!
        Me.RemarksLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.RemarksLabel.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.RemarksLabel.Name = CallerVerifier.GetString2(-1144178409)
        Me.RemarksLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RemarksLabel.SizeF = New System.Drawing.SizeF(2779.865!, 59.39584!)
        Me.RemarksLabel.StylePriority.UseBackColor = False
        Me.RemarksLabel.StylePriority.UseBorders = False
        Me.RemarksLabel.StylePriority.UseFont = False
        Me.RemarksLabel.StylePriority.UseTextAlignment = False
        Me.RemarksLabel.Text = CallerVerifier.GetString2(-1142463362)
        Me.RemarksLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LineWidth = 3.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(0!, 209.2917!)
        Me.FooterLine.Name = CallerVerifier.GetString2(-1144178457)
        Me.FooterLine.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 95.02084!
        Me.BottomMargin.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 0!
        Me.ReportHeader.Name = CallerVerifier.GetString2(-1144180032)
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 34.39583!
        Me.ReportFooter.Name = CallerVerifier.GetString2(-1144179827)
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetail, Me.GroupHeader, Me.GroupFooter})
        Me.DetailReport.DataMember = CallerVerifier.GetString2(-1142463399)
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = CallerVerifier.GetString2(-1144178469)
        Me.DetailReport.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'NestedDetail
        '
        Me.NestedDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NestedTable})
        Me.NestedDetail.Dpi = 254.0!
        Me.NestedDetail.HeightF = 52.91667!
        Me.NestedDetail.Name = CallerVerifier.GetString2(-1144178514)
        '
        'NestedTable
        '
        Me.NestedTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.NestedTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.NestedTable.Dpi = 254.0!
        Me.NestedTable.LocationFloat = New DevExpress.Utils.PointFloat(31.30237!, 0!)
        Me.NestedTable.Name = CallerVerifier.GetString2(-1144178504)
        Me.NestedTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.NestedRow})
        Me.NestedTable.SizeF = New System.Drawing.SizeF(2748.563!, 52.91667!)
        Me.NestedTable.StylePriority.UseBorders = False
        '
        'NestedRow
        '
        Me.NestedRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FirstCell, Me.SecondCell, Me.ThirdCell, Me.FourthCell, Me.StyleCell1, Me.StyleCell2, Me.FifthCell, Me.StyleCell3, Me.SixthCell, Me.SeventhCell, Me.StyleCell4, Me.StyleCell5})
        Me.NestedRow.Dpi = 254.0!
        Me.NestedRow.Name = CallerVerifier.GetString2(-1144178551)
        Me.NestedRow.Weight = 1.0R
        '
        'FirstCell
        '
        Me.FirstCell.CanGrow = False
        Me.FirstCell.Dpi = 254.0!
        Me.FirstCell.Name = CallerVerifier.GetString2(-1144177862)
        Me.FirstCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FirstCell.Summary = XrSummary1
        Me.FirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FirstCell.Weight = 0.1039919797114225R
        '
        'SecondCell
        '
        Me.SecondCell.CanGrow = False
        Me.SecondCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463446), CallerVerifier.GetString2(-1144180126))})
        Me.SecondCell.Dpi = 254.0!
        Me.SecondCell.Name = CallerVerifier.GetString2(-1144177433)
        Me.SecondCell.StylePriority.UseTextAlignment = False
        Me.SecondCell.Text = CallerVerifier.GetString2(-1144178182)
        Me.SecondCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondCell.Weight = 0.23689833081005546R
        '
        'ThirdCell
        '
        Me.ThirdCell.CanGrow = False
        Me.ThirdCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463459))})
        Me.ThirdCell.Dpi = 254.0!
        Me.ThirdCell.Multiline = True
        Me.ThirdCell.Name = CallerVerifier.GetString2(-1144177461)
        Me.ThirdCell.Text = CallerVerifier.GetString2(-1144178327)
        Me.ThirdCell.Weight = 0.6600631530537471R
        '
        'FourthCell
        '
        Me.FourthCell.CanGrow = False
        Me.FourthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463036))})
        Me.FourthCell.Dpi = 254.0!
        Me.FourthCell.Name = CallerVerifier.GetString2(-1144178529)
        Me.FourthCell.StylePriority.UseTextAlignment = False
        Me.FourthCell.Text = CallerVerifier.GetString2(-1144178225)
        Me.FourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FourthCell.Weight = 0.18400892259052437R
        '
        'StyleCell1
        '
        Me.StyleCell1.CanGrow = False
        Me.StyleCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463091), CallerVerifier.GetString2(-1144795367))})
        Me.StyleCell1.Dpi = 254.0!
        Me.StyleCell1.Name = CallerVerifier.GetString2(-1144178667)
        Me.StyleCell1.StylePriority.UseTextAlignment = False
        Me.StyleCell1.Text = CallerVerifier.GetString2(-1144178667)
        Me.StyleCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.StyleCell1.Weight = 0.19359549911377655R
        '
        'StyleCell2
        '
        Me.StyleCell2.CanGrow = False
        Me.StyleCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463132), CallerVerifier.GetString2(-1144795367))})
        Me.StyleCell2.Dpi = 254.0!
        Me.StyleCell2.Name = CallerVerifier.GetString2(-1144178182)
        Me.StyleCell2.StylePriority.UseTextAlignment = False
        Me.StyleCell2.Text = CallerVerifier.GetString2(-1144178182)
        Me.StyleCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.StyleCell2.Weight = 0.21843887777098092R
        '
        'FifthCell
        '
        Me.FifthCell.CanGrow = False
        Me.FifthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463189), CallerVerifier.GetString2(-1144795367))})
        Me.FifthCell.Dpi = 254.0!
        Me.FifthCell.Name = CallerVerifier.GetString2(-1144178589)
        Me.FifthCell.StylePriority.UseTextAlignment = False
        Me.FifthCell.Text = CallerVerifier.GetString2(-1144178569)
        Me.FifthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FifthCell.Weight = 0.20560426714952076R
        '
        'StyleCell3
        '
        Me.StyleCell3.CanGrow = False
        Me.StyleCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463212), CallerVerifier.GetString2(-1144179510))})
        Me.StyleCell3.Dpi = 254.0!
        Me.StyleCell3.Name = CallerVerifier.GetString2(-1144178212)
        Me.StyleCell3.StylePriority.UseTextAlignment = False
        Me.StyleCell3.Text = CallerVerifier.GetString2(-1144178212)
        Me.StyleCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.StyleCell3.Weight = 0.23498807527588722R
        '
        'SixthCell
        '
        Me.SixthCell.CanGrow = False
        Me.SixthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142462779), CallerVerifier.GetString2(-1144179510))})
        Me.SixthCell.Dpi = 254.0!
        Me.SixthCell.Name = CallerVerifier.GetString2(-1144178597)
        Me.SixthCell.StylePriority.UseTextAlignment = False
        Me.SixthCell.Text = CallerVerifier.GetString2(-1144178641)
        Me.SixthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SixthCell.Weight = 0.11861053750277836R
        '
        'SeventhCell
        '
        Me.SeventhCell.CanGrow = False
        Me.SeventhCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142462810), CallerVerifier.GetString2(-1144179510))})
        Me.SeventhCell.Dpi = 254.0!
        Me.SeventhCell.Name = CallerVerifier.GetString2(-1144178637)
        Me.SeventhCell.StylePriority.UseTextAlignment = False
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SeventhCell.Summary = XrSummary2
        Me.SeventhCell.Text = CallerVerifier.GetString2(-1144178637)
        Me.SeventhCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SeventhCell.Weight = 0.19835515031628387R
        '
        'StyleCell4
        '
        Me.StyleCell4.CanGrow = False
        Me.StyleCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142462819), CallerVerifier.GetString2(-1144179510))})
        Me.StyleCell4.Dpi = 254.0!
        Me.StyleCell4.Name = CallerVerifier.GetString2(-1144178569)
        Me.StyleCell4.StylePriority.UseTextAlignment = False
        Me.StyleCell4.Text = CallerVerifier.GetString2(-1144178569)
        Me.StyleCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.StyleCell4.Weight = 0.2453679911003771R
        '
        'StyleCell5
        '
        Me.StyleCell5.CanGrow = False
        Me.StyleCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142462898))})
        Me.StyleCell5.Dpi = 254.0!
        Me.StyleCell5.Name = CallerVerifier.GetString2(-1144192269)
        Me.StyleCell5.Text = CallerVerifier.GetString2(-1144192269)
        Me.StyleCell5.Weight = 0.45245777424032996R
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.GroupTable})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.HeightF = 224.8958!
        Me.GroupHeader.Name = CallerVerifier.GetString2(-1144783029)
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1038.46!, 13.22917!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144179759)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1142462943)
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupTable
        '
        Me.GroupTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTable.Dpi = 254.0!
        Me.GroupTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTable.LocationFloat = New DevExpress.Utils.PointFloat(31.30155!, 97.89591!)
        Me.GroupTable.Name = CallerVerifier.GetString2(-1144177945)
        Me.GroupTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupRow})
        Me.GroupTable.SizeF = New System.Drawing.SizeF(2748.564!, 126.9999!)
        Me.GroupTable.StylePriority.UseBackColor = False
        Me.GroupTable.StylePriority.UseBorders = False
        Me.GroupTable.StylePriority.UseFont = False
        Me.GroupTable.StylePriority.UseTextAlignment = False
        Me.GroupTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupRow
        '
        Me.GroupRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCell1, Me.GroupCell2, Me.GroupCell3, Me.GroupCell4, Me.StyleCell6, Me.StyleCell7, Me.GroupCell5, Me.StyleCell8, Me.GroupCell6, Me.GroupCell7, Me.StyleCell9, Me.StyleCell10})
        Me.GroupRow.Dpi = 254.0!
        Me.GroupRow.Name = CallerVerifier.GetString2(-1144177936)
        Me.GroupRow.Weight = 1.0R
        '
        'GroupCell1
        '
        Me.GroupCell1.CanGrow = False
        Me.GroupCell1.Dpi = 254.0!
        Me.GroupCell1.Name = CallerVerifier.GetString2(-1144177509)
        Me.GroupCell1.Text = CallerVerifier.GetString2(-1144376843)
        Me.GroupCell1.Weight = 0.10892779962988045R
        '
        'GroupCell2
        '
        Me.GroupCell2.CanGrow = False
        Me.GroupCell2.Dpi = 254.0!
        Me.GroupCell2.Name = CallerVerifier.GetString2(-1144177695)
        Me.GroupCell2.Text = CallerVerifier.GetString2(-1144798619)
        Me.GroupCell2.Weight = 0.2481432155343347R
        '
        'GroupCell3
        '
        Me.GroupCell3.CanGrow = False
        Me.GroupCell3.Dpi = 254.0!
        Me.GroupCell3.Name = CallerVerifier.GetString2(-1144177675)
        Me.GroupCell3.Text = CallerVerifier.GetString2(-1144250686)
        Me.GroupCell3.Weight = 0.6913918227260335R
        '
        'GroupCell4
        '
        Me.GroupCell4.CanGrow = False
        Me.GroupCell4.Dpi = 254.0!
        Me.GroupCell4.Name = CallerVerifier.GetString2(-1144177703)
        Me.GroupCell4.Text = CallerVerifier.GetString2(-1144212449)
        Me.GroupCell4.Weight = 0.1927425730574315R
        '
        'StyleCell6
        '
        Me.StyleCell6.CanGrow = False
        Me.StyleCell6.Dpi = 254.0!
        Me.StyleCell6.Name = CallerVerifier.GetString2(-1144192743)
        Me.StyleCell6.Text = CallerVerifier.GetString2(-1144234618)
        Me.StyleCell6.Weight = 0.20278416702045823R
        '
        'StyleCell7
        '
        Me.StyleCell7.CanGrow = False
        Me.StyleCell7.Dpi = 254.0!
        Me.StyleCell7.Name = CallerVerifier.GetString2(-1144192274)
        Me.StyleCell7.Text = CallerVerifier.GetString2(-1144783095)
        Me.StyleCell7.Weight = 0.2288065537517184R
        '
        'GroupCell5
        '
        Me.GroupCell5.CanGrow = False
        Me.GroupCell5.Dpi = 254.0!
        Me.GroupCell5.Name = CallerVerifier.GetString2(-1144177978)
        Me.GroupCell5.StylePriority.UseTextAlignment = False
        Me.GroupCell5.Text = CallerVerifier.GetString2(-1142462952)
        Me.GroupCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell5.Weight = 0.21536290691872598R
        '
        'StyleCell8
        '
        Me.StyleCell8.CanGrow = False
        Me.StyleCell8.Dpi = 254.0!
        Me.StyleCell8.Name = CallerVerifier.GetString2(-1144178225)
        Me.StyleCell8.Text = CallerVerifier.GetString2(-1144099913)
        Me.StyleCell8.Weight = 0.24614122814046188R
        '
        'GroupCell6
        '
        Me.GroupCell6.CanGrow = False
        Me.GroupCell6.Dpi = 254.0!
        Me.GroupCell6.Name = CallerVerifier.GetString2(-1144178006)
        Me.GroupCell6.StylePriority.UseTextAlignment = False
        Me.GroupCell6.Text = CallerVerifier.GetString2(-1144211970)
        Me.GroupCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupCell6.Weight = 0.12423989579935345R
        '
        'GroupCell7
        '
        Me.GroupCell7.CanGrow = False
        Me.GroupCell7.Dpi = 254.0!
        Me.GroupCell7.Name = CallerVerifier.GetString2(-1144177986)
        Me.GroupCell7.StylePriority.UseTextAlignment = False
        Me.GroupCell7.Text = CallerVerifier.GetString2(-1144212019)
        Me.GroupCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupCell7.Weight = 0.20777013783592027R
        '
        'StyleCell9
        '
        Me.StyleCell9.CanGrow = False
        Me.StyleCell9.Dpi = 254.0!
        Me.StyleCell9.Name = CallerVerifier.GetString2(-1144178307)
        Me.StyleCell9.StylePriority.UseTextAlignment = False
        Me.StyleCell9.Text = CallerVerifier.GetString2(-1144031158)
        Me.StyleCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.StyleCell9.Weight = 0.2570137549162117R
        '
        'StyleCell10
        '
        Me.StyleCell10.CanGrow = False
        Me.StyleCell10.Dpi = 254.0!
        Me.StyleCell10.Name = CallerVerifier.GetString2(-1144178249)
        Me.StyleCell10.Text = CallerVerifier.GetString2(-1144211503)
        Me.StyleCell10.Weight = 0.47393309918602367R
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GrandTotalLabel, Me.SubtotalLabel, Me.PageTotalLabel, Me.HeaderLine, Me.TotalLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 124.3542!
        Me.GroupFooter.Name = CallerVerifier.GetString2(-1144376385)
        '
        'GrandTotalLabel
        '
        Me.GrandTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.GrandTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GrandTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142462819))})
        Me.GrandTotalLabel.Dpi = 254.0!
        Me.GrandTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GrandTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2151.498!, 37.04167!)
        Me.GrandTotalLabel.Name = CallerVerifier.GetString2(-1144192957)
        Me.GrandTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GrandTotalLabel.SizeF = New System.Drawing.SizeF(220.9453!, 62.31249!)
        Me.GrandTotalLabel.StylePriority.UseBackColor = False
        Me.GrandTotalLabel.StylePriority.UseBorders = False
        Me.GrandTotalLabel.StylePriority.UseFont = False
        Me.GrandTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GrandTotalLabel.Summary = XrSummary3
        Me.GrandTotalLabel.Text = CallerVerifier.GetString2(-1144192957)
        Me.GrandTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SubtotalLabel
        '
        Me.SubtotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.SubtotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.SubtotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142463212))})
        Me.SubtotalLabel.Dpi = 254.0!
        Me.SubtotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SubtotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1654.482!, 37.04167!)
        Me.SubtotalLabel.Name = CallerVerifier.GetString2(-1144192544)
        Me.SubtotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtotalLabel.SizeF = New System.Drawing.SizeF(211.5986!, 62.31249!)
        Me.SubtotalLabel.StylePriority.UseBackColor = False
        Me.SubtotalLabel.StylePriority.UseBorders = False
        Me.SubtotalLabel.StylePriority.UseFont = False
        Me.SubtotalLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SubtotalLabel.Summary = XrSummary4
        Me.SubtotalLabel.Text = CallerVerifier.GetString2(-1144192544)
        Me.SubtotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageTotalLabel
        '
        Me.PageTotalLabel.Dpi = 254.0!
        Me.PageTotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.PageTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1312.333!, 37.04167!)
        Me.PageTotalLabel.Name = CallerVerifier.GetString2(-1144193010)
        Me.PageTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageTotalLabel.SizeF = New System.Drawing.SizeF(260.1968!, 62.31249!)
        Me.PageTotalLabel.StylePriority.UseFont = False
        Me.PageTotalLabel.Text = CallerVerifier.GetString2(-1142462517)
        '
        'HeaderLine
        '
        Me.HeaderLine.Dpi = 254.0!
        Me.HeaderLine.LineWidth = 3.0!
        Me.HeaderLine.LocationFloat = New DevExpress.Utils.PointFloat(1547.813!, 18.52091!)
        Me.HeaderLine.Name = CallerVerifier.GetString2(-1144192728)
        Me.HeaderLine.SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.TotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142462810))})
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1972.885!, 37.04167!)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144178889)
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(178.6125!, 62.31249!)
        Me.TotalLabel.StylePriority.UseBackColor = False
        Me.TotalLabel.StylePriority.UseBorders = False
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TotalLabel.Summary = XrSummary5
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1144178889)
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SecondGroupHeader
        '
        Me.SecondGroupHeader.Dpi = 254.0!
        Me.SecondGroupHeader.HeightF = 0!
        Me.SecondGroupHeader.Name = CallerVerifier.GetString2(-1144786017)
        '
        'SecondGroupFooter
        '
        Me.SecondGroupFooter.Dpi = 254.0!
        Me.SecondGroupFooter.HeightF = 0!
        Me.SecondGroupFooter.Name = CallerVerifier.GetString2(-1144786068)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 79.375!
        Me.PageFooter.Name = CallerVerifier.GetString2(-1144178046)
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = CallerVerifier.GetString2(-1144178031)
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = CallerVerifier.GetString2(-1144178084)
        '
        'TotalsField
        '
        Me.TotalsField.DataMember = CallerVerifier.GetString2(-1142462512)
        Me.TotalsField.DisplayName = CallerVerifier.GetString2(-1142462553)
        Me.TotalsField.Expression = CallerVerifier.GetString2(-1142462539)
        Me.TotalsField.FieldType = DevExpress.XtraReports.UI.FieldType.[Decimal]
        Me.TotalsField.Name = CallerVerifier.GetString2(-1142462553)
        '
        'ListingReport9
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.DetailReport, Me.SecondGroupHeader, Me.SecondGroupFooter, Me.PageFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.TotalsField})
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1142462684)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(103, 69, 48, 95)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = CallerVerifier.GetString2(-1142289640)
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
