''' <summary>
''' Designer-built report. Sizes are in tenths of a millimetre at 254 DPI on landscape A4 (2970 x
''' 2100).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class SalesSummaryReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' DetailBand holds only DetailTable, and its 51.73 height matches the table's, so each data
    ''' record prints as one bordered row with no gap.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' ReportHeaderBand has no controls, zero height and Expanded False, so it takes no space on
    ''' the first page.
    ''' </summary>
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    ''' <summary>
    ''' ReportFooterBand prints once, after the last record. Its five grey labels each total one
    ''' bound Fatura column over the whole report, skipping nulls and formatting with N2.
    ''' </summary>
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' The width of 2804.771 must fit the printable width of 2970 - 82 - 69 = 2819. It must also
    ''' match HeaderTable so the columns line up.
    ''' </summary>
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' Cells are added in the order 1, 2, 9, 8, 3, 4, 10, 5, 6, 7, which sets the printed column
    ''' order. HeaderRow uses the same order, so keep the two lists in step.
    ''' </summary>
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' This cell has no binding. Its RecordNumber summary runs per page, so numbering restarts at 1
    ''' on every page.
    ''' </summary>
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' CanGrow is False, so a long Fatura.Isim value is clipped to the row height and does not push
    ''' the row taller.
    ''' </summary>
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Its RunningSum summary makes each row show the cumulative square metres, not the row's own
    ''' value. For example, rows of 2.5 and 1.5 print 2.50 and 4.00.
    ''' </summary>
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Cell weights are relative. Every HeaderTable weight is about 1.047 times its DetailTable
    ''' partner, so the column widths come out equal. For example, the first column is 0.104 / 2.481
    ''' × 2804.77 ≈ 117.6 in both tables. The table's y of 124.35 plus its height of 119.06 gives
    ''' 243.42, the page header's height, so the bottom anchor keeps it on the band's lower edge.
    ''' </summary>
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The footer labels sit edge to edge. SummaryLabel1 starts at 1751.82, and each next label
    ''' starts where the previous one ends, so AverageLabel ends at 2804.77, the right edge of the
    ''' tables.
    ''' </summary>
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CountLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' TotalLabel is fixed text with no binding or border.
    ''' </summary>
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AverageLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' The format fills {0} and {1}, for example "Page 2 of 5".
    ''' </summary>
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' LabelStyle is registered in the StyleSheet with only a name and no properties set.
    ''' </summary>
    Friend WithEvents LabelStyle As DevExpress.XtraReports.UI.XRControlStyle
    ''' <summary>
    ''' DateFromValueLabel has no binding and prints the fixed text "Shipping Via".
    ''' </summary>
    Friend WithEvents DateFromValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateToValueLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The parameter is hidden and RequestParameters is False, so no prompt appears and the value
    ''' has to be set from code.
    ''' </summary>
    Friend WithEvents FromDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DateFromCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' DateToCaptionLabel is bound to FromDateParameter, not ToDateParameter, so it shows the
    ''' from-date.
    ''' </summary>
    Friend WithEvents DateToCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' ToDateParameter is hidden and typed Date. DateToValueLabel displays its value.
    ''' </summary>
    Friend WithEvents ToDateParameter As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' FilterPanel's child labels are placed relative to the panel, which spans x 1553.10 to
    ''' 2228.67. That is just right of TitleLabel, which ends at 1539.88.
    ''' </summary>
    Friend WithEvents FilterPanel As DevExpress.XtraReports.UI.XRPanel
    ''' <summary>
    ''' PageHeaderBand repeats on every page, so the title, the filter panel and the column headings
    ''' appear above each page's rows.
    ''' </summary>
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DetailCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel2 As DevExpress.XtraReports.UI.XRLabel

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, and it is only released on the disposing path.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must always run so the bands and controls are released.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesSummaryReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.SummaryLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AverageLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleRule = New DevExpress.XtraReports.UI.XRLine()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FilterPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.DateToCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FromDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.DateFromCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateToValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.DateFromValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.LabelStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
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
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailTable.Name = "XrTable2"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2804.771!, 51.72915!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCell1, Me.DetailCell2, Me.DetailCell9, Me.DetailCell8, Me.DetailCell3, Me.DetailCell4, Me.DetailCell10, Me.DetailCell5, Me.DetailCell6, Me.DetailCell7})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow2"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailCell1
        '
        Me.DetailCell1.CanGrow = False
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.Name = "XrTableCell8"
        Me.DetailCell1.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.DetailCell1.Summary = XrSummary1
        Me.DetailCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell1.Weight = 0.1039919797114225R
        '
        'DetailCell2
        '
        Me.DetailCell2.CanGrow = False
        Me.DetailCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.Isim", "")})
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.Name = "XrTableCell10"
        Me.DetailCell2.StylePriority.UseTextAlignment = False
        Me.DetailCell2.Text = "XrTableCell10"
        Me.DetailCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell2.Weight = 0.21784199239261284R
        '
        'DetailCell9
        '
        Me.DetailCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.StokKodu")})
        Me.DetailCell9.Dpi = 254.0!
        Me.DetailCell9.Name = "XrTableCell70"
        Me.DetailCell9.Text = "XrTableCell70"
        Me.DetailCell9.Weight = 0.20766263364921564R
        '
        'DetailCell8
        '
        Me.DetailCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.StokAdi")})
        Me.DetailCell8.Dpi = 254.0!
        Me.DetailCell8.Name = "XrTableCell11"
        Me.DetailCell8.Text = "XrTableCell11"
        Me.DetailCell8.Weight = 0.7679404385473916R
        '
        'DetailCell3
        '
        Me.DetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.Miktar")})
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.Name = "XrTableCell12"
        Me.DetailCell3.Text = "XrTableCell12"
        Me.DetailCell3.Weight = 0.2519218125227596R
        '
        'DetailCell4
        '
        Me.DetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.BirimFiyat", "{0:N2}")})
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.Name = "XrTableCell13"
        Me.DetailCell4.StylePriority.UseTextAlignment = False
        Me.DetailCell4.Text = "XrTableCell13"
        Me.DetailCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell4.Weight = 0.1974794007519393R
        '
        'DetailCell10
        '
        Me.DetailCell10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.ToplamTutar", "{0:N2}")})
        Me.DetailCell10.Dpi = 254.0!
        Me.DetailCell10.Name = "XrTableCell14"
        Me.DetailCell10.StylePriority.UseTextAlignment = False
        Me.DetailCell10.Text = "XrTableCell14"
        Me.DetailCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell10.Weight = 0.17875906324369123R
        '
        'DetailCell5
        '
        Me.DetailCell5.CanGrow = False
        Me.DetailCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.KdvTutar", "{0:N2}")})
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.Name = "XrTableCell15"
        Me.DetailCell5.StylePriority.UseTextAlignment = False
        Me.DetailCell5.Text = "XrTableCell15"
        Me.DetailCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell5.Weight = 0.19448521103357172R
        '
        'DetailCell6
        '
        Me.DetailCell6.CanGrow = False
        Me.DetailCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.GenelToplam", "{0:N2}")})
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.Name = "XrTableCell16"
        Me.DetailCell6.StylePriority.UseTextAlignment = False
        Me.DetailCell6.Text = "XrTableCell16"
        Me.DetailCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell6.Weight = 0.18542760233181177R
        '
        'DetailCell7
        '
        Me.DetailCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.ToplamMt2", "{0:N2}")})
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.Name = "XrTableCell17"
        Me.DetailCell7.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:N2}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.DetailCell7.Summary = XrSummary2
        Me.DetailCell7.Text = "XrTableCell17"
        Me.DetailCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell7.Weight = 0.17510532802290482R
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
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.Expanded = False
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SummaryLabel1, Me.SummaryLabel2, Me.AmountLabel, Me.AverageLabel, Me.TotalLabel, Me.CountLabel, Me.TitleRule})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 132.2917!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'SummaryLabel1
        '
        Me.SummaryLabel1.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.BirimFiyat")})
        Me.SummaryLabel1.Dpi = 254.0!
        Me.SummaryLabel1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SummaryLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1751.822!, 44.97925!)
        Me.SummaryLabel1.Name = "XrLabel40"
        Me.SummaryLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel1.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.SummaryLabel1.StylePriority.UseBackColor = False
        Me.SummaryLabel1.StylePriority.UseBorders = False
        Me.SummaryLabel1.StylePriority.UseFont = False
        Me.SummaryLabel1.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:N2}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel1.Summary = XrSummary3
        Me.SummaryLabel1.Text = "XrLabel40"
        Me.SummaryLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SummaryLabel2
        '
        Me.SummaryLabel2.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.ToplamTutar")})
        Me.SummaryLabel2.Dpi = 254.0!
        Me.SummaryLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SummaryLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1975.107!, 44.97925!)
        Me.SummaryLabel2.Name = "XrLabel369"
        Me.SummaryLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel2.SizeF = New System.Drawing.SizeF(202.1184!, 49.08333!)
        Me.SummaryLabel2.StylePriority.UseBackColor = False
        Me.SummaryLabel2.StylePriority.UseBorders = False
        Me.SummaryLabel2.StylePriority.UseFont = False
        Me.SummaryLabel2.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:N2}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel2.Summary = XrSummary4
        Me.SummaryLabel2.Text = "XrLabel369"
        Me.SummaryLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.AmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.AmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.KdvTutar")})
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2177.226!, 44.97925!)
        Me.AmountLabel.Name = "XrLabel9"
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(219.8994!, 49.08333!)
        Me.AmountLabel.StylePriority.UseBackColor = False
        Me.AmountLabel.StylePriority.UseBorders = False
        Me.AmountLabel.StylePriority.UseFont = False
        Me.AmountLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:N2}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.AmountLabel.Summary = XrSummary5
        Me.AmountLabel.Text = "XrLabel9"
        Me.AmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'AverageLabel
        '
        Me.AverageLabel.BackColor = System.Drawing.Color.LightGray
        Me.AverageLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.AverageLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.ToplamMt2")})
        Me.AverageLabel.Dpi = 254.0!
        Me.AverageLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.AverageLabel.LocationFloat = New DevExpress.Utils.PointFloat(2606.784!, 44.97925!)
        Me.AverageLabel.Name = "XrLabel13"
        Me.AverageLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AverageLabel.SizeF = New System.Drawing.SizeF(197.9875!, 49.08333!)
        Me.AverageLabel.StylePriority.UseBackColor = False
        Me.AverageLabel.StylePriority.UseBorders = False
        Me.AverageLabel.StylePriority.UseFont = False
        Me.AverageLabel.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:N2}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.AverageLabel.Summary = XrSummary6
        Me.AverageLabel.Text = "XrLabel13"
        Me.AverageLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel
        '
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1450.197!, 44.97925!)
        Me.TotalLabel.Name = "XrLabel12"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.Text = "Totals"
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.LightGray
        Me.CountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.GenelToplam")})
        Me.CountLabel.Dpi = 254.0!
        Me.CountLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.CountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 44.97925!)
        Me.CountLabel.Name = "XrLabel11"
        Me.CountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CountLabel.SizeF = New System.Drawing.SizeF(209.6589!, 49.08333!)
        Me.CountLabel.StylePriority.UseBackColor = False
        Me.CountLabel.StylePriority.UseBorders = False
        Me.CountLabel.StylePriority.UseFont = False
        Me.CountLabel.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:N2}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.CountLabel.Summary = XrSummary7
        Me.CountLabel.Text = "XrLabel11"
        Me.CountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TitleRule
        '
        Me.TitleRule.Dpi = 254.0!
        Me.TitleRule.LineWidth = 3
        Me.TitleRule.LocationFloat = New DevExpress.Utils.PointFloat(1466.98!, 25.00001!)
        Me.TitleRule.Name = "XrLine1"
        Me.TitleRule.SizeF = New System.Drawing.SizeF(1326.02!, 5.291668!)
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(911.4595!, 25.00001!)
        Me.TitleLabel.Name = "XrLabel18"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "Customer Packing List"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 124.3542!)
        Me.HeaderTable.Name = "XrTable1"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2804.771!, 119.0624!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell9, Me.HeaderCell8, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell10, Me.HeaderCell5, Me.HeaderCell6, Me.HeaderCell7})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow1"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "XrTableCell22"
        Me.HeaderCell1.StylePriority.UseTextAlignment = False
        Me.HeaderCell1.Text = "Script No"
        Me.HeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell1.Weight = 0.10892779962988045R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "XrTableCell21"
        Me.HeaderCell2.StylePriority.UseTextAlignment = False
        Me.HeaderCell2.Text = "Date"
        Me.HeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell2.Weight = 0.2281815388173763R
        '
        'HeaderCell9
        '
        Me.HeaderCell9.CanGrow = False
        Me.HeaderCell9.Dpi = 254.0!
        Me.HeaderCell9.Name = "XrTableCell24"
        Me.HeaderCell9.StylePriority.UseTextAlignment = False
        Me.HeaderCell9.Text = "Item Code"
        Me.HeaderCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell9.Weight = 0.21751905259711168R
        '
        'HeaderCell8
        '
        Me.HeaderCell8.CanGrow = False
        Me.HeaderCell8.Dpi = 254.0!
        Me.HeaderCell8.Name = "XrTableCell25"
        Me.HeaderCell8.StylePriority.UseTextAlignment = False
        Me.HeaderCell8.Text = "Description"
        Me.HeaderCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell8.Weight = 0.8043890136934089R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = "XrTableCell26"
        Me.HeaderCell3.StylePriority.UseTextAlignment = False
        Me.HeaderCell3.Text = "Color"
        Me.HeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell3.Weight = 0.2638794610572015R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "XrTableCell27"
        Me.HeaderCell4.StylePriority.UseTextAlignment = False
        Me.HeaderCell4.Text = "Quantity"
        Me.HeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell4.Weight = 0.206852433921011R
        '
        'HeaderCell10
        '
        Me.HeaderCell10.CanGrow = False
        Me.HeaderCell10.Dpi = 254.0!
        Me.HeaderCell10.Name = "XrTableCell28"
        Me.HeaderCell10.StylePriority.UseTextAlignment = False
        Me.HeaderCell10.Text = "Package"
        Me.HeaderCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell10.Weight = 0.1872435634822467R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = "XrTableCell30"
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = "Width"
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell5.Weight = 0.20371594075627025R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Name = "XrTableCell38"
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.Text = "Height"
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell6.Weight = 0.1942286524079101R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Name = "XrTableCell39"
        Me.HeaderCell7.StylePriority.UseTextAlignment = False
        Me.HeaderCell7.Text = "Square Meter"
        Me.HeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell7.Weight = 0.1834167231702685R
        '
        'FilterPanel
        '
        Me.FilterPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FilterPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DateToCaptionLabel, Me.DateFromCaptionLabel, Me.DateToValueLabel, Me.DateFromValueLabel})
        Me.FilterPanel.Dpi = 254.0!
        Me.FilterPanel.LocationFloat = New DevExpress.Utils.PointFloat(1553.104!, 25.00001!)
        Me.FilterPanel.Name = "PageHeader"
        Me.FilterPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.FilterPanel.StylePriority.UseBorders = False
        '
        'DateToCaptionLabel
        '
        Me.DateToCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateToCaptionLabel.CanGrow = False
        Me.DateToCaptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.FromDateParameter, "Text", "")})
        Me.DateToCaptionLabel.Dpi = 254.0!
        Me.DateToCaptionLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateToCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.DateToCaptionLabel.Name = "XrLabel32"
        Me.DateToCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateToCaptionLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.DateToCaptionLabel.StylePriority.UseBorders = False
        Me.DateToCaptionLabel.StylePriority.UseFont = False
        Me.DateToCaptionLabel.Text = "XrLabel20"
        '
        'FromDateParameter
        '
        Me.FromDateParameter.Description = "ZilKalinligiParameter3"
        Me.FromDateParameter.Name = "ZilKalinligiParameter3"
        Me.FromDateParameter.Type = GetType(Date)
        Me.FromDateParameter.Visible = False
        '
        'DateFromCaptionLabel
        '
        Me.DateFromCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateFromCaptionLabel.Dpi = 254.0!
        Me.DateFromCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.DateFromCaptionLabel.Name = "XrLabel1"
        Me.DateFromCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateFromCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.DateFromCaptionLabel.StylePriority.UseBorders = False
        Me.DateFromCaptionLabel.Text = "Shipping Date"
        '
        'DateToValueLabel
        '
        Me.DateToValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateToValueLabel.CanGrow = False
        Me.DateToValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ToDateParameter, "Text", "")})
        Me.DateToValueLabel.Dpi = 254.0!
        Me.DateToValueLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateToValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.DateToValueLabel.Name = "XrLabel10"
        Me.DateToValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateToValueLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.DateToValueLabel.StylePriority.UseBorders = False
        Me.DateToValueLabel.StylePriority.UseFont = False
        Me.DateToValueLabel.Text = "XrLabel10"
        '
        'ToDateParameter
        '
        Me.ToDateParameter.Description = "ZilKalinligiParameter2"
        Me.ToDateParameter.Name = "ZilKalinligiParameter2"
        Me.ToDateParameter.Type = GetType(Date)
        Me.ToDateParameter.Visible = False
        '
        'DateFromValueLabel
        '
        Me.DateFromValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateFromValueLabel.Dpi = 254.0!
        Me.DateFromValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.DateFromValueLabel.Name = "XrLabel37"
        Me.DateFromValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateFromValueLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.DateFromValueLabel.StylePriority.UseBorders = False
        Me.DateFromValueLabel.Text = "Shipping Via"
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
        Me.PageInfo.Format = "Page {0} of {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2473.854!, 9.184194!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'LabelStyle
        '
        Me.LabelStyle.Name = "XrControlStyle1"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.HeaderTable, Me.FilterPanel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 243.4167!
        Me.PageHeaderBand.Name = "PageHeaderBand1"
        '
        'SalesSummaryReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "VWSiparisKontrolListesi2"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(82, 69, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FromDateParameter, Me.ToDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.LabelStyle})
        Me.Version = "13.2"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
