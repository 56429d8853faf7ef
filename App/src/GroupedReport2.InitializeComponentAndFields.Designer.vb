Partial Public NotInheritable Class GroupedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the report designer.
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
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary9 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary10 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary11 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary12 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary13 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary14 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary15 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary16 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary17 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary18 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary19 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary20 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary21 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary22 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary23 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary24 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary25 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary26 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary27 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary28 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary29 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary30 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary31 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary32 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedReport2))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.ReportTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ReportTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReportTableCell01 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell02 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell03 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell04 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell05 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell06 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TenthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Label01 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Panel = New DevExpress.XtraReports.UI.XRPanel()
        Me.Label05 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter01 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Label04 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label03 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter02 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Label02 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.lblPembuat = New DevExpress.XtraReports.UI.XRLabel()
        Me.FirstLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopRule = New DevExpress.XtraReports.UI.XRLine()
        Me.ThirdLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FourthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FifthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SixthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondaryTable = New DevExpress.XtraReports.UI.XRTable()
        Me.SecondaryTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ReportTableCell07 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblKeterangan = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell08 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo01 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.xrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.xrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.xrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTanggal = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterTanggal = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.SeventhLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.LblTotalBerat = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblJumTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderIdVhc = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel242 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterIdVhc = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel390 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel351 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel312 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel369 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine5 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel170 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6003 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel223 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel224 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderKdBrg = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterKdBrg = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.NinthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine6 = New DevExpress.XtraReports.UI.XRLine()
        Me.XrLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EleventhLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TwelfthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirteenthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FourteenthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomRule = New DevExpress.XtraReports.UI.XRLine()
        Me.FifteenthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SixteenthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SeventeenthLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EighteenthLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.ReportTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72916!
        Me.DetailBand.Name = "DetailBand"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportTable
        '
        Me.ReportTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.ReportTable.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.ReportTable.Dpi = 254.0!
        Me.ReportTable.LocationFloat = New DevExpress.Utils.PointFloat(0!, 0!)
        Me.ReportTable.Name = "XrTable3"
        Me.ReportTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ReportTableRow})
        Me.ReportTable.SizeF = New System.Drawing.SizeF(2840.0!, 51.72915!)
        Me.ReportTable.StylePriority.UseBorders = False
        '
        'ReportTableRow
        '
        Me.ReportTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReportTableCell01, Me.XrTableCell3, Me.ReportTableCell13, Me.ReportTableCell02, Me.ReportTableCell03, Me.XrTableCell7, Me.XrTableCell8, Me.XrTableCell9, Me.ReportTableCell04, Me.ReportTableCell05, Me.XrTableCell12, Me.ReportTableCell06})
        Me.ReportTableRow.Dpi = 254.0!
        Me.ReportTableRow.Name = "XrTableRow3"
        Me.ReportTableRow.Weight = 1.0R
        '
        'ReportTableCell01
        '
        Me.ReportTableCell01.CanGrow = False
        Me.ReportTableCell01.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_VhcId")})
        Me.ReportTableCell01.Dpi = 254.0!
        Me.ReportTableCell01.Name = "XrTableCell1"
        Me.ReportTableCell01.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ReportTableCell01.Summary = XrSummary1
        Me.ReportTableCell01.Text = "XrTableCell1"
        Me.ReportTableCell01.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportTableCell01.Weight = 0.08761163041055957R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_Accessories1")})
        Me.XrTableCell3.Dpi = 254.0!
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.StylePriority.UseTextAlignment = False
        Me.XrTableCell3.Text = "XrTableCell3"
        Me.XrTableCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell3.Weight = 0.1774596952178017R
        '
        'ReportTableCell13
        '
        Me.ReportTableCell13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Description")})
        Me.ReportTableCell13.Dpi = 254.0!
        Me.ReportTableCell13.Name = "XrTableCell4"
        Me.ReportTableCell13.Text = "XrTableCell4"
        Me.ReportTableCell13.Weight = 0.7154085649656371R
        '
        'ReportTableCell02
        '
        Me.ReportTableCell02.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Length")})
        Me.ReportTableCell02.Dpi = 254.0!
        Me.ReportTableCell02.Name = "XrTableCell5"
        Me.ReportTableCell02.Text = "XrTableCell9"
        Me.ReportTableCell02.Weight = 0.1944716357671244R
        '
        'ReportTableCell03
        '
        Me.ReportTableCell03.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Qty", "{0:#0.000}")})
        Me.ReportTableCell03.Dpi = 254.0!
        Me.ReportTableCell03.Name = "XrTableCell6"
        Me.ReportTableCell03.StylePriority.UseTextAlignment = False
        Me.ReportTableCell03.Text = "XrTableCell6"
        Me.ReportTableCell03.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportTableCell03.Weight = 0.15419471338595828R
        '
        'XrTableCell7
        '
        Me.XrTableCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_HisUnitId", "{0:#0.000}")})
        Me.XrTableCell7.Dpi = 254.0!
        Me.XrTableCell7.Name = "XrTableCell7"
        Me.XrTableCell7.StylePriority.UseTextAlignment = False
        Me.XrTableCell7.Text = "XrTableCell7"
        Me.XrTableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell7.Weight = 0.15372449072231395R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Width", "{0:#0.000}")})
        Me.XrTableCell8.Dpi = 254.0!
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "XrTableCell8"
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell8.Weight = 0.14882170392934177R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_M3", "{0:#0.000}")})
        Me.XrTableCell9.Dpi = 254.0!
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.StylePriority.UseTextAlignment = False
        Me.XrTableCell9.Text = "XrTableCell9"
        Me.XrTableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell9.Weight = 0.16754258124904864R
        '
        'ReportTableCell04
        '
        Me.ReportTableCell04.CanGrow = False
        Me.ReportTableCell04.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Height", "{0:#0.000}")})
        Me.ReportTableCell04.Dpi = 254.0!
        Me.ReportTableCell04.Name = "XrTableCell10"
        Me.ReportTableCell04.StylePriority.UseTextAlignment = False
        Me.ReportTableCell04.Text = "XrTableCell10"
        Me.ReportTableCell04.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportTableCell04.Weight = 0.15704409067262204R
        '
        'ReportTableCell05
        '
        Me.ReportTableCell05.CanGrow = False
        Me.ReportTableCell05.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.Wh_Pack", "{0:#0.000}")})
        Me.ReportTableCell05.Dpi = 254.0!
        Me.ReportTableCell05.Name = "XrTableCell11"
        Me.ReportTableCell05.StylePriority.UseTextAlignment = False
        Me.ReportTableCell05.Text = "XrTableCell11"
        Me.ReportTableCell05.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportTableCell05.Weight = 0.1638034165567704R
        '
        'XrTableCell12
        '
        Me.XrTableCell12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_HisNoReceive", "{0:#0.000}")})
        Me.XrTableCell12.Dpi = 254.0!
        Me.XrTableCell12.Name = "XrTableCell12"
        Me.XrTableCell12.StylePriority.UseTextAlignment = False
        Me.XrTableCell12.Text = "XrTableCell12"
        Me.XrTableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell12.Weight = 0.19926869671716432R
        '
        'ReportTableCell06
        '
        Me.ReportTableCell06.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "layanan.wh_Name", "{0:#0.000}")})
        Me.ReportTableCell06.Dpi = 254.0!
        Me.ReportTableCell06.Name = "XrTableCell13"
        Me.ReportTableCell06.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:#0.000}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.ReportTableCell06.Summary = XrSummary2
        Me.ReportTableCell06.Text = "XrTableCell13"
        Me.ReportTableCell06.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportTableCell06.Weight = 0.19242151224772072R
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
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TenthLabel, Me.Label01, Me.Panel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 97.89584!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'TenthLabel
        '
        Me.TenthLabel.AutoWidth = True
        Me.TenthLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.TenthLabel.CanShrink = True
        Me.TenthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReportParameter, "Text", String.Empty)})
        Me.TenthLabel.Dpi = 254.0!
        Me.TenthLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.TenthLabel.LocationFloat = New DevExpress.Utils.PointFloat(1676.646!, 19.70834!)
        Me.TenthLabel.Name = "lblJudul"
        Me.TenthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TenthLabel.SizeF = New System.Drawing.SizeF(243.9832!, 53.18749!)
        Me.TenthLabel.StylePriority.UseBorders = False
        Me.TenthLabel.StylePriority.UseFont = False
        Me.TenthLabel.Text = "lblJudul"
        '
        'ReportParameter
        '
        Me.ReportParameter.Description = "tanggal2"
        Me.ReportParameter.Name = "tanggal2"
        Me.ReportParameter.Visible = False
        '
        'Label01
        '
        Me.Label01.Dpi = 254.0!
        Me.Label01.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label01.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 11.77084!)
        Me.Label01.Name = "XrLabel15"
        Me.Label01.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label01.SizeF = New System.Drawing.SizeF(1632.479!, 66.14584!)
        Me.Label01.StylePriority.UseFont = False
        Me.Label01.StylePriority.UseTextAlignment = False
        Me.Label01.Text = "RAWAT INAP RAWAT JALAN UGD OK PERSALINAN"
        Me.Label01.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Panel
        '
        Me.Panel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Panel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label05, Me.Label04, Me.Label03, Me.Label02})
        Me.Panel.Dpi = 254.0!
        Me.Panel.LocationFloat = New DevExpress.Utils.PointFloat(1979.083!, 6.749992!)
        Me.Panel.Name = "xrPanel2"
        Me.Panel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.Panel.StylePriority.UseBorders = False
        '
        'Label05
        '
        Me.Label05.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label05.CanGrow = False
        Me.Label05.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Parameter01, "Text", "{0:MM/dd/yyyy HH:mm}")})
        Me.Label05.Dpi = 254.0!
        Me.Label05.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label05.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.Label05.Name = "XrLabel18"
        Me.Label05.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label05.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.Label05.StylePriority.UseBorders = False
        Me.Label05.StylePriority.UseFont = False
        Me.Label05.Text = "XrLabel369"
        '
        'Parameter01
        '
        Me.Parameter01.Description = "Parameter2"
        Me.Parameter01.Name = "Parameter2"
        Me.Parameter01.Type = GetType(Date)
        Me.Parameter01.ValueInfo = "02/20/2011"
        Me.Parameter01.Visible = False
        '
        'Label04
        '
        Me.Label04.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label04.Dpi = 254.0!
        Me.Label04.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.Label04.Name = "XrLabel8"
        Me.Label04.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label04.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label04.StylePriority.UseBorders = False
        Me.Label04.Text = "S/D"
        '
        'Label03
        '
        Me.Label03.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label03.CanGrow = False
        Me.Label03.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Parameter02, "Text", "{0:MM/dd/yyyy HH:mm}")})
        Me.Label03.Dpi = 254.0!
        Me.Label03.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.Label03.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.Label03.Name = "XrLabel7"
        Me.Label03.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label03.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.Label03.StylePriority.UseBorders = False
        Me.Label03.StylePriority.UseFont = False
        Me.Label03.Text = "XrLabel7"
        '
        'Parameter02
        '
        Me.Parameter02.Description = "tanggal1"
        Me.Parameter02.Name = "tanggal1"
        Me.Parameter02.Type = GetType(Date)
        Me.Parameter02.ValueInfo = "02/20/2011"
        Me.Parameter02.Visible = False
        '
        'Label02
        '
        Me.Label02.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label02.Dpi = 254.0!
        Me.Label02.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.Label02.Name = "XrLabel5"
        Me.Label02.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label02.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label02.StylePriority.UseBorders = False
        Me.Label02.Text = "Tanggal"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPembuat, Me.FirstLabel, Me.SecondLabel, Me.TopRule, Me.ThirdLabel, Me.FourthLabel, Me.FifthLabel, Me.SixthLabel})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 111.125!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'lblPembuat
        '
        Me.lblPembuat.BackColor = System.Drawing.Color.LightGray
        Me.lblPembuat.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblPembuat.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_HisNoReceive")})
        Me.lblPembuat.Dpi = 254.0!
        Me.lblPembuat.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.lblPembuat.LocationFloat = New DevExpress.Utils.PointFloat(2389.781!, 37.04167!)
        Me.lblPembuat.Name = "lblPembuat"
        Me.lblPembuat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblPembuat.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.lblPembuat.StylePriority.UseBackColor = False
        Me.lblPembuat.StylePriority.UseBorders = False
        Me.lblPembuat.StylePriority.UseFont = False
        Me.lblPembuat.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:#0.000}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.lblPembuat.Summary = XrSummary3
        Me.lblPembuat.Text = "lblPembuat"
        Me.lblPembuat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FirstLabel
        '
        Me.FirstLabel.BackColor = System.Drawing.Color.LightGray
        Me.FirstLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.FirstLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.Wh_Pack")})
        Me.FirstLabel.Dpi = 254.0!
        Me.FirstLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FirstLabel.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 37.04167!)
        Me.FirstLabel.Name = "XrLabel2"
        Me.FirstLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FirstLabel.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.FirstLabel.StylePriority.UseBackColor = False
        Me.FirstLabel.StylePriority.UseBorders = False
        Me.FirstLabel.StylePriority.UseFont = False
        Me.FirstLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:#0.000}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FirstLabel.Summary = XrSummary4
        Me.FirstLabel.Text = "XrLabel2"
        Me.FirstLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SecondLabel
        '
        Me.SecondLabel.BackColor = System.Drawing.Color.LightGray
        Me.SecondLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.SecondLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "layanan.wh_Name")})
        Me.SecondLabel.Dpi = 254.0!
        Me.SecondLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.SecondLabel.LocationFloat = New DevExpress.Utils.PointFloat(2622.434!, 37.04167!)
        Me.SecondLabel.Name = "XrLabel14"
        Me.SecondLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondLabel.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.SecondLabel.StylePriority.UseBackColor = False
        Me.SecondLabel.StylePriority.UseBorders = False
        Me.SecondLabel.StylePriority.UseFont = False
        Me.SecondLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:#0.000}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SecondLabel.Summary = XrSummary5
        Me.SecondLabel.Text = "XrLabel14"
        Me.SecondLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TopRule
        '
        Me.TopRule.Dpi = 254.0!
        Me.TopRule.LineWidth = 3.0!
        Me.TopRule.LocationFloat = New DevExpress.Utils.PointFloat(893.256!, 14.68757!)
        Me.TopRule.Name = "XrLine71"
        Me.TopRule.SizeF = New System.Drawing.SizeF(1946.744!, 5.291667!)
        '
        'ThirdLabel
        '
        Me.ThirdLabel.BackColor = System.Drawing.Color.LightGray
        Me.ThirdLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.ThirdLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Qty")})
        Me.ThirdLabel.Dpi = 254.0!
        Me.ThirdLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ThirdLabel.LocationFloat = New DevExpress.Utils.PointFloat(1279.548!, 37.04167!)
        Me.ThirdLabel.Name = "XrLabel3"
        Me.ThirdLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirdLabel.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.ThirdLabel.StylePriority.UseBackColor = False
        Me.ThirdLabel.StylePriority.UseBorders = False
        Me.ThirdLabel.StylePriority.UseFont = False
        Me.ThirdLabel.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:#0.000}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ThirdLabel.Summary = XrSummary6
        Me.ThirdLabel.Text = "XrLabel3"
        Me.ThirdLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FourthLabel
        '
        Me.FourthLabel.BackColor = System.Drawing.Color.LightGray
        Me.FourthLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.FourthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Width")})
        Me.FourthLabel.Dpi = 254.0!
        Me.FourthLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FourthLabel.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 35.85424!)
        Me.FourthLabel.Name = "lblInOutKe"
        Me.FourthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FourthLabel.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.FourthLabel.StylePriority.UseBackColor = False
        Me.FourthLabel.StylePriority.UseBorders = False
        Me.FourthLabel.StylePriority.UseFont = False
        Me.FourthLabel.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:#0.000}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FourthLabel.Summary = XrSummary7
        Me.FourthLabel.Text = "lblInOutKe"
        Me.FourthLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FifthLabel
        '
        Me.FifthLabel.BackColor = System.Drawing.Color.LightGray
        Me.FifthLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.FifthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Height")})
        Me.FifthLabel.Dpi = 254.0!
        Me.FifthLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FifthLabel.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 37.04167!)
        Me.FifthLabel.Name = "lblBagian"
        Me.FifthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FifthLabel.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.FifthLabel.StylePriority.UseBackColor = False
        Me.FifthLabel.StylePriority.UseBorders = False
        Me.FifthLabel.StylePriority.UseFont = False
        Me.FifthLabel.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:#0.000}"
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FifthLabel.Summary = XrSummary8
        Me.FifthLabel.Text = "lblBagian"
        Me.FifthLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SixthLabel
        '
        Me.SixthLabel.Dpi = 254.0!
        Me.SixthLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SixthLabel.LocationFloat = New DevExpress.Utils.PointFloat(904.8753!, 35.85424!)
        Me.SixthLabel.Name = "lblHead"
        Me.SixthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SixthLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31247!)
        Me.SixthLabel.StylePriority.UseFont = False
        Me.SixthLabel.Text = "lblHead"
        '
        'SecondaryTable
        '
        Me.SecondaryTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.SecondaryTable.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SecondaryTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SecondaryTable.Dpi = 254.0!
        Me.SecondaryTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SecondaryTable.LocationFloat = New DevExpress.Utils.PointFloat(0!, 84.66675!)
        Me.SecondaryTable.Name = "XrTable1"
        Me.SecondaryTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.SecondaryTableRow})
        Me.SecondaryTable.SizeF = New System.Drawing.SizeF(2840.0!, 132.2916!)
        Me.SecondaryTable.StylePriority.UseBackColor = False
        Me.SecondaryTable.StylePriority.UseBorders = False
        Me.SecondaryTable.StylePriority.UseFont = False
        Me.SecondaryTable.StylePriority.UseTextAlignment = False
        Me.SecondaryTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SecondaryTableRow
        '
        Me.SecondaryTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ReportTableCell07, Me.lblKeterangan, Me.ReportTableCell14, Me.ReportTableCell08, Me.XrTableCell26, Me.XrTableCell27, Me.XrTableCell28, Me.XrTableCell29, Me.ReportTableCell10, Me.ReportTableCell11, Me.XrTableCell32, Me.ReportTableCell12})
        Me.SecondaryTableRow.Dpi = 254.0!
        Me.SecondaryTableRow.Name = "XrTableRow1"
        Me.SecondaryTableRow.Weight = 1.0R
        '
        'ReportTableCell07
        '
        Me.ReportTableCell07.CanGrow = False
        Me.ReportTableCell07.Dpi = 254.0!
        Me.ReportTableCell07.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTableCell07.Name = "XrTableCell22"
        Me.ReportTableCell07.StylePriority.UseFont = False
        Me.ReportTableCell07.StylePriority.UseTextAlignment = False
        Me.ReportTableCell07.Text = "No. Doc"
        Me.ReportTableCell07.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.ReportTableCell07.Weight = 0.09177000265641132R
        '
        'lblKeterangan
        '
        Me.lblKeterangan.CanGrow = False
        Me.lblKeterangan.Dpi = 254.0!
        Me.lblKeterangan.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblKeterangan.Name = "lblKeterangan"
        Me.lblKeterangan.StylePriority.UseFont = False
        Me.lblKeterangan.StylePriority.UseTextAlignment = False
        Me.lblKeterangan.Text = "Layanan"
        Me.lblKeterangan.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblKeterangan.Weight = 0.1858826269583465R
        '
        'ReportTableCell14
        '
        Me.ReportTableCell14.CanGrow = False
        Me.ReportTableCell14.Dpi = 254.0!
        Me.ReportTableCell14.Name = "XrTableCell24"
        Me.ReportTableCell14.StylePriority.UseTextAlignment = False
        Me.ReportTableCell14.Text = "Status"
        Me.ReportTableCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.ReportTableCell14.Weight = 0.7493642029321751R
        '
        'ReportTableCell08
        '
        Me.ReportTableCell08.CanGrow = False
        Me.ReportTableCell08.Dpi = 254.0!
        Me.ReportTableCell08.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTableCell08.Name = "XrTableCell25"
        Me.ReportTableCell08.StylePriority.UseFont = False
        Me.ReportTableCell08.StylePriority.UseTextAlignment = False
        Me.ReportTableCell08.Text = "Rujukan"
        Me.ReportTableCell08.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.ReportTableCell08.Weight = 0.2037018045951915R
        '
        'XrTableCell26
        '
        Me.XrTableCell26.CanGrow = False
        Me.XrTableCell26.Dpi = 254.0!
        Me.XrTableCell26.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell26.Name = "XrTableCell26"
        Me.XrTableCell26.StylePriority.UseFont = False
        Me.XrTableCell26.StylePriority.UseTextAlignment = False
        Me.XrTableCell26.Text = "Masuk"
        Me.XrTableCell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell26.Weight = 0.1615135012556437R
        '
        'XrTableCell27
        '
        Me.XrTableCell27.CanGrow = False
        Me.XrTableCell27.Dpi = 254.0!
        Me.XrTableCell27.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell27.Name = "XrTableCell27"
        Me.XrTableCell27.StylePriority.UseFont = False
        Me.XrTableCell27.StylePriority.UseTextAlignment = False
        Me.XrTableCell27.Text = "Pulang"
        Me.XrTableCell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell27.Weight = 0.16102077846502122R
        '
        'XrTableCell28
        '
        Me.XrTableCell28.CanGrow = False
        Me.XrTableCell28.Dpi = 254.0!
        Me.XrTableCell28.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell28.Name = "XrTableCell28"
        Me.XrTableCell28.StylePriority.UseFont = False
        Me.XrTableCell28.StylePriority.UseTextAlignment = False
        Me.XrTableCell28.Text = "Jam Masuk"
        Me.XrTableCell28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell28.Weight = 0.15588541645185006R
        '
        'XrTableCell29
        '
        Me.XrTableCell29.CanGrow = False
        Me.XrTableCell29.Dpi = 254.0!
        Me.XrTableCell29.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell29.Name = "XrTableCell29"
        Me.XrTableCell29.StylePriority.UseFont = False
        Me.XrTableCell29.StylePriority.UseTextAlignment = False
        Me.XrTableCell29.Text = "Nota"
        Me.XrTableCell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell29.Weight = 0.1754946261502977R
        '
        'ReportTableCell10
        '
        Me.ReportTableCell10.CanGrow = False
        Me.ReportTableCell10.Dpi = 254.0!
        Me.ReportTableCell10.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTableCell10.Name = "XrTableCell30"
        Me.ReportTableCell10.StylePriority.UseFont = False
        Me.ReportTableCell10.StylePriority.UseTextAlignment = False
        Me.ReportTableCell10.Text = ""
        Me.ReportTableCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportTableCell10.Weight = 0.1644979737056194R
        '
        'ReportTableCell11
        '
        Me.ReportTableCell11.CanGrow = False
        Me.ReportTableCell11.Dpi = 254.0!
        Me.ReportTableCell11.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTableCell11.Name = "XrTableCell31"
        Me.ReportTableCell11.StylePriority.UseFont = False
        Me.ReportTableCell11.StylePriority.UseTextAlignment = False
        Me.ReportTableCell11.Text = ""
        Me.ReportTableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportTableCell11.Weight = 0.17157778174662083R
        '
        'XrTableCell32
        '
        Me.XrTableCell32.CanGrow = False
        Me.XrTableCell32.Dpi = 254.0!
        Me.XrTableCell32.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrTableCell32.Name = "XrTableCell32"
        Me.XrTableCell32.StylePriority.UseFont = False
        Me.XrTableCell32.StylePriority.UseTextAlignment = False
        Me.XrTableCell32.Text = ""
        Me.XrTableCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell32.Weight = 0.2087270272516278R
        '
        'ReportTableCell12
        '
        Me.ReportTableCell12.CanGrow = False
        Me.ReportTableCell12.Dpi = 254.0!
        Me.ReportTableCell12.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTableCell12.Name = "XrTableCell33"
        Me.ReportTableCell12.StylePriority.UseFont = False
        Me.ReportTableCell12.StylePriority.UseTextAlignment = False
        Me.ReportTableCell12.Text = ""
        Me.ReportTableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.ReportTableCell12.Weight = 0.20155476655726667R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo01})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 74.08334!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageInfo01
        '
        Me.PageInfo01.Dpi = 254.0!
        Me.PageInfo01.Format = ""
        Me.PageInfo01.LocationFloat = New DevExpress.Utils.PointFloat(2473.854!, 9.184194!)
        Me.PageInfo01.Name = "XrPageInfo2"
        Me.PageInfo01.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo01.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo01.StylePriority.UseTextAlignment = False
        Me.PageInfo01.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ControlStyle
        '
        Me.ControlStyle.Name = "XrControlStyle3"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrLine1, Me.xrPageInfo1, Me.xrLabel1})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 84.66666!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'xrLine1
        '
        Me.xrLine1.Dpi = 254.0!
        Me.xrLine1.LineWidth = 3.0!
        Me.xrLine1.LocationFloat = New DevExpress.Utils.PointFloat(392.1772!, 63.60586!)
        Me.xrLine1.Name = "xrLine1"
        Me.xrLine1.SizeF = New System.Drawing.SizeF(1997.604!, 5.291664!)
        '
        'xrPageInfo1
        '
        Me.xrPageInfo1.Dpi = 254.0!
        Me.xrPageInfo1.Format = "{0:MM/dd/yyyy HH:mm}"
        Me.xrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(2198.123!, 7.831644!)
        Me.xrPageInfo1.Name = "xrPageInfo1"
        Me.xrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrPageInfo1.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.xrPageInfo1.SizeF = New System.Drawing.SizeF(174.7634!, 45.2967!)
        '
        'xrLabel1
        '
        Me.xrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tanggal1")})
        Me.xrLabel1.Dpi = 254.0!
        Me.xrLabel1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.xrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(423.6594!, 13.22917!)
        Me.xrLabel1.Name = "xrLabel1"
        Me.xrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel1.SizeF = New System.Drawing.SizeF(1639.042!, 39.89915!)
        Me.xrLabel1.StylePriority.UseFont = False
        Me.xrLabel1.Text = "xrLabel1"
        '
        'GroupHeaderTanggal
        '
        Me.GroupHeaderTanggal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel11, Me.XrLabel9, Me.XrLabel26})
        Me.GroupHeaderTanggal.Dpi = 254.0!
        Me.GroupHeaderTanggal.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("YEAR", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTanggal.HeightF = 108.4791!
        Me.GroupHeaderTanggal.Level = 3
        Me.GroupHeaderTanggal.Name = "GroupHeaderTanggal"
        '
        'XrLabel11
        '
        Me.XrLabel11.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_Title", "")})
        Me.XrLabel11.Dpi = 254.0!
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(791.1042!, 24.78838!)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(510.6461!, 50.48249!)
        Me.XrLabel11.StylePriority.UseBorders = False
        Me.XrLabel11.Text = "XrLabel11"
        '
        'XrLabel9
        '
        Me.XrLabel9.Dpi = 254.0!
        Me.XrLabel9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 25.00001!)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(452.4375!, 50.27083!)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Pemeriksaan"
        '
        'XrLabel26
        '
        Me.XrLabel26.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_Title", "{0:MM/dd/yyyy HH:mm}")})
        Me.XrLabel26.Dpi = 254.0!
        Me.XrLabel26.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel26.LocationFloat = New DevExpress.Utils.PointFloat(478.8958!, 25.00001!)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel26.SizeF = New System.Drawing.SizeF(286.4805!, 42.545!)
        Me.XrLabel26.StylePriority.UseFont = False
        Me.XrLabel26.Text = "XrLabel26"
        '
        'GroupFooterTanggal
        '
        Me.GroupFooterTanggal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SeventhLabel, Me.XrLabel10, Me.LblTotalBerat, Me.XrLabel4, Me.XrLabel13, Me.XrLine4, Me.XrLabel17, Me.lblJumTotal, Me.XrLabel16})
        Me.GroupFooterTanggal.Dpi = 254.0!
        Me.GroupFooterTanggal.HeightF = 129.6458!
        Me.GroupFooterTanggal.Level = 3
        Me.GroupFooterTanggal.Name = "GroupFooterTanggal"
        Me.GroupFooterTanggal.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBandExceptLastEntry
        '
        'SeventhLabel
        '
        Me.SeventhLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_Title", "{0:MM/dd/yyyy HH:mm}")})
        Me.SeventhLabel.Dpi = 254.0!
        Me.SeventhLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SeventhLabel.LocationFloat = New DevExpress.Utils.PointFloat(989.5417!, 35.58326!)
        Me.SeventhLabel.Name = "XrLabel6"
        Me.SeventhLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SeventhLabel.SizeF = New System.Drawing.SizeF(248.7087!, 42.545!)
        Me.SeventhLabel.StylePriority.UseFont = False
        Me.SeventhLabel.Text = "XrLabel26"
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel10.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_HisNoReceive")})
        Me.XrLabel10.Dpi = 254.0!
        Me.XrLabel10.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(2389.781!, 35.58334!)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseBorders = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:#0.000}"
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel10.Summary = XrSummary9
        Me.XrLabel10.Text = "XrLabel10"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'LblTotalBerat
        '
        Me.LblTotalBerat.BackColor = System.Drawing.Color.LightGray
        Me.LblTotalBerat.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.LblTotalBerat.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Height")})
        Me.LblTotalBerat.Dpi = 254.0!
        Me.LblTotalBerat.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.LblTotalBerat.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 35.58334!)
        Me.LblTotalBerat.Name = "LblTotalBerat"
        Me.LblTotalBerat.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LblTotalBerat.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.LblTotalBerat.StylePriority.UseBackColor = False
        Me.LblTotalBerat.StylePriority.UseBorders = False
        Me.LblTotalBerat.StylePriority.UseFont = False
        Me.LblTotalBerat.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:#0.000}"
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.LblTotalBerat.Summary = XrSummary10
        Me.LblTotalBerat.Text = "LblTotalBerat"
        Me.LblTotalBerat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel4.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Width")})
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 34.39583!)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseBorders = False
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:#0.000}"
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel4.Summary = XrSummary11
        Me.XrLabel4.Text = "XrLabel4"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel13.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Qty")})
        Me.XrLabel13.Dpi = 254.0!
        Me.XrLabel13.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(1279.548!, 35.58334!)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.StylePriority.UseBorders = False
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = "{0:#0.000}"
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel13.Summary = XrSummary12
        Me.XrLabel13.Text = "XrLabel13"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine4
        '
        Me.XrLine4.Dpi = 254.0!
        Me.XrLine4.LineWidth = 3.0!
        Me.XrLine4.LocationFloat = New DevExpress.Utils.PointFloat(610.152!, 13.22917!)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.SizeF = New System.Drawing.SizeF(2229.848!, 12.06242!)
        '
        'XrLabel17
        '
        Me.XrLabel17.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel17.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel17.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "layanan.wh_Name")})
        Me.XrLabel17.Dpi = 254.0!
        Me.XrLabel17.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel17.LocationFloat = New DevExpress.Utils.PointFloat(2622.434!, 35.58334!)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel17.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.XrLabel17.StylePriority.UseBackColor = False
        Me.XrLabel17.StylePriority.UseBorders = False
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = "{0:#0.000}"
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel17.Summary = XrSummary13
        Me.XrLabel17.Text = "XrLabel17"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblJumTotal
        '
        Me.lblJumTotal.BackColor = System.Drawing.Color.LightGray
        Me.lblJumTotal.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblJumTotal.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.Wh_Pack")})
        Me.lblJumTotal.Dpi = 254.0!
        Me.lblJumTotal.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.lblJumTotal.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 35.58334!)
        Me.lblJumTotal.Name = "lblJumTotal"
        Me.lblJumTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblJumTotal.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.lblJumTotal.StylePriority.UseBackColor = False
        Me.lblJumTotal.StylePriority.UseBorders = False
        Me.lblJumTotal.StylePriority.UseFont = False
        Me.lblJumTotal.StylePriority.UseTextAlignment = False
        XrSummary14.FormatString = "{0:#0.000}"
        XrSummary14.IgnoreNullValues = True
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.lblJumTotal.Summary = XrSummary14
        Me.lblJumTotal.Text = "lblJumTotal"
        Me.lblJumTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel16
        '
        Me.XrLabel16.Dpi = 254.0!
        Me.XrLabel16.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(661.4588!, 34.39583!)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(301.625!, 62.31247!)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "XrLabel16"
        '
        'GroupHeaderIdVhc
        '
        Me.GroupHeaderIdVhc.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel242})
        Me.GroupHeaderIdVhc.Dpi = 254.0!
        Me.GroupHeaderIdVhc.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("wh_DateIN", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderIdVhc.HeightF = 79.375!
        Me.GroupHeaderIdVhc.Level = 2
        Me.GroupHeaderIdVhc.Name = "GroupHeaderIdVhc"
        '
        'XrLabel242
        '
        Me.XrLabel242.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_VhcId")})
        Me.XrLabel242.Dpi = 254.0!
        Me.XrLabel242.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.XrLabel242.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 14.55208!)
        Me.XrLabel242.Name = "XrLabel242"
        Me.XrLabel242.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel242.SizeF = New System.Drawing.SizeF(500.793!, 42.545!)
        Me.XrLabel242.StylePriority.UseFont = False
        Me.XrLabel242.Text = "XrLabel242"
        '
        'GroupFooterIdVhc
        '
        Me.GroupFooterIdVhc.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel390, Me.XrLabel351, Me.XrLabel312, Me.XrLabel369, Me.XrLine5, Me.XrLabel170, Me.XrLabel6003, Me.XrLabel223, Me.XrLabel224})
        Me.GroupFooterIdVhc.Dpi = 254.0!
        Me.GroupFooterIdVhc.HeightF = 133.75!
        Me.GroupFooterIdVhc.Level = 2
        Me.GroupFooterIdVhc.Name = "GroupFooterIdVhc"
        '
        'XrLabel390
        '
        Me.XrLabel390.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_VhcId")})
        Me.XrLabel390.Dpi = 254.0!
        Me.XrLabel390.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.XrLabel390.LocationFloat = New DevExpress.Utils.PointFloat(873.125!, 44.97917!)
        Me.XrLabel390.Name = "XrLabel390"
        Me.XrLabel390.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel390.SizeF = New System.Drawing.SizeF(384.3764!, 56.04504!)
        Me.XrLabel390.StylePriority.UseFont = False
        Me.XrLabel390.Text = "XrLabel242"
        '
        'XrLabel351
        '
        Me.XrLabel351.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel351.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel351.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.Wh_Pack")})
        Me.XrLabel351.Dpi = 254.0!
        Me.XrLabel351.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel351.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 44.97917!)
        Me.XrLabel351.Name = "XrLabel351"
        Me.XrLabel351.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel351.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.XrLabel351.StylePriority.UseBackColor = False
        Me.XrLabel351.StylePriority.UseBorders = False
        Me.XrLabel351.StylePriority.UseFont = False
        Me.XrLabel351.StylePriority.UseTextAlignment = False
        XrSummary15.FormatString = "{0:#0.000}"
        XrSummary15.IgnoreNullValues = True
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel351.Summary = XrSummary15
        Me.XrLabel351.Text = "lblJumTotal"
        Me.XrLabel351.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel312
        '
        Me.XrLabel312.Dpi = 254.0!
        Me.XrLabel312.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel312.LocationFloat = New DevExpress.Utils.PointFloat(497.4167!, 44.97917!)
        Me.XrLabel312.Name = "XrLabel312"
        Me.XrLabel312.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel312.SizeF = New System.Drawing.SizeF(354.5417!, 62.31243!)
        Me.XrLabel312.StylePriority.UseFont = False
        Me.XrLabel312.Text = "XrLabel312"
        '
        'XrLabel369
        '
        Me.XrLabel369.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel369.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel369.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "layanan.wh_Name")})
        Me.XrLabel369.Dpi = 254.0!
        Me.XrLabel369.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel369.LocationFloat = New DevExpress.Utils.PointFloat(2622.433!, 44.97917!)
        Me.XrLabel369.Name = "XrLabel369"
        Me.XrLabel369.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel369.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.XrLabel369.StylePriority.UseBackColor = False
        Me.XrLabel369.StylePriority.UseBorders = False
        Me.XrLabel369.StylePriority.UseFont = False
        Me.XrLabel369.StylePriority.UseTextAlignment = False
        XrSummary16.FormatString = "{0:#0.000}"
        XrSummary16.IgnoreNullValues = True
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel369.Summary = XrSummary16
        Me.XrLabel369.Text = "XrLabel17"
        Me.XrLabel369.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine5
        '
        Me.XrLine5.Dpi = 254.0!
        Me.XrLine5.LineWidth = 3.0!
        Me.XrLine5.LocationFloat = New DevExpress.Utils.PointFloat(497.4167!, 23.8125!)
        Me.XrLine5.Name = "XrLine5"
        Me.XrLine5.SizeF = New System.Drawing.SizeF(2342.582!, 15.19095!)
        '
        'XrLabel170
        '
        Me.XrLabel170.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel170.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel170.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Qty")})
        Me.XrLabel170.Dpi = 254.0!
        Me.XrLabel170.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel170.LocationFloat = New DevExpress.Utils.PointFloat(1279.547!, 46.16668!)
        Me.XrLabel170.Name = "XrLabel170"
        Me.XrLabel170.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel170.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.XrLabel170.StylePriority.UseBackColor = False
        Me.XrLabel170.StylePriority.UseBorders = False
        Me.XrLabel170.StylePriority.UseFont = False
        Me.XrLabel170.StylePriority.UseTextAlignment = False
        XrSummary17.FormatString = "{0:#0.000}"
        XrSummary17.IgnoreNullValues = True
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel170.Summary = XrSummary17
        Me.XrLabel170.Text = "XrLabel13"
        Me.XrLabel170.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel6003
        '
        Me.XrLabel6003.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel6003.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel6003.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Width")})
        Me.XrLabel6003.Dpi = 254.0!
        Me.XrLabel6003.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel6003.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 44.97917!)
        Me.XrLabel6003.Name = "XrLabel6003"
        Me.XrLabel6003.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6003.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.XrLabel6003.StylePriority.UseBackColor = False
        Me.XrLabel6003.StylePriority.UseBorders = False
        Me.XrLabel6003.StylePriority.UseFont = False
        Me.XrLabel6003.StylePriority.UseTextAlignment = False
        XrSummary18.FormatString = "{0:#0.000}"
        XrSummary18.IgnoreNullValues = True
        XrSummary18.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel6003.Summary = XrSummary18
        Me.XrLabel6003.Text = "XrLabel4"
        Me.XrLabel6003.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel223
        '
        Me.XrLabel223.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel223.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel223.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Height")})
        Me.XrLabel223.Dpi = 254.0!
        Me.XrLabel223.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel223.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 44.97917!)
        Me.XrLabel223.Name = "XrLabel223"
        Me.XrLabel223.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel223.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.XrLabel223.StylePriority.UseBackColor = False
        Me.XrLabel223.StylePriority.UseBorders = False
        Me.XrLabel223.StylePriority.UseFont = False
        Me.XrLabel223.StylePriority.UseTextAlignment = False
        XrSummary19.FormatString = "{0:#0.000}"
        XrSummary19.IgnoreNullValues = True
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel223.Summary = XrSummary19
        Me.XrLabel223.Text = "LblTotalBerat"
        Me.XrLabel223.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel224
        '
        Me.XrLabel224.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel224.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel224.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_HisNoReceive")})
        Me.XrLabel224.Dpi = 254.0!
        Me.XrLabel224.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel224.LocationFloat = New DevExpress.Utils.PointFloat(2389.782!, 44.97917!)
        Me.XrLabel224.Name = "XrLabel224"
        Me.XrLabel224.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel224.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.XrLabel224.StylePriority.UseBackColor = False
        Me.XrLabel224.StylePriority.UseBorders = False
        Me.XrLabel224.StylePriority.UseFont = False
        Me.XrLabel224.StylePriority.UseTextAlignment = False
        XrSummary20.FormatString = "{0:#0.000}"
        XrSummary20.IgnoreNullValues = True
        XrSummary20.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel224.Summary = XrSummary20
        Me.XrLabel224.Text = "XrLabel10"
        Me.XrLabel224.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeaderKdBrg
        '
        Me.GroupHeaderKdBrg.Dpi = 254.0!
        Me.GroupHeaderKdBrg.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Rujukan", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderKdBrg.HeightF = 0.0!
        Me.GroupHeaderKdBrg.Name = "GroupHeaderKdBrg"
        '
        'GroupFooterKdBrg
        '
        Me.GroupFooterKdBrg.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NinthLabel, Me.XrLabel21, Me.XrLabel22, Me.XrLabel23, Me.XrLine6, Me.XrLabel24, Me.XrLabel25, Me.XrLabel27, Me.XrLabel28})
        Me.GroupFooterKdBrg.Dpi = 254.0!
        Me.GroupFooterKdBrg.HeightF = 100.5417!
        Me.GroupFooterKdBrg.Name = "GroupFooterKdBrg"
        '
        'NinthLabel
        '
        Me.NinthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Length")})
        Me.NinthLabel.Dpi = 254.0!
        Me.NinthLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.NinthLabel.LocationFloat = New DevExpress.Utils.PointFloat(1008.062!, 27.64576!)
        Me.NinthLabel.Name = "XrLabel20"
        Me.NinthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NinthLabel.SizeF = New System.Drawing.SizeF(249.4391!, 62.31246!)
        Me.NinthLabel.StylePriority.UseFont = False
        Me.NinthLabel.Text = "XrLabel20"
        '
        'XrLabel21
        '
        Me.XrLabel21.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel21.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel21.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.Wh_Pack")})
        Me.XrLabel21.Dpi = 254.0!
        Me.XrLabel21.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel21.LocationFloat = New DevExpress.Utils.PointFloat(2211.917!, 27.64584!)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel21.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.XrLabel21.StylePriority.UseBackColor = False
        Me.XrLabel21.StylePriority.UseBorders = False
        Me.XrLabel21.StylePriority.UseFont = False
        Me.XrLabel21.StylePriority.UseTextAlignment = False
        XrSummary21.FormatString = "{0:#0.000}"
        XrSummary21.IgnoreNullValues = True
        XrSummary21.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel21.Summary = XrSummary21
        Me.XrLabel21.Text = "lblJumTotal"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel22
        '
        Me.XrLabel22.Dpi = 254.0!
        Me.XrLabel22.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel22.LocationFloat = New DevExpress.Utils.PointFloat(560.9168!, 25.00001!)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel22.SizeF = New System.Drawing.SizeF(433.9167!, 62.31247!)
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.Text = ""
        '
        'XrLabel23
        '
        Me.XrLabel23.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel23.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel23.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "layanan.wh_Name")})
        Me.XrLabel23.Dpi = 254.0!
        Me.XrLabel23.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel23.LocationFloat = New DevExpress.Utils.PointFloat(2622.433!, 27.64584!)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel23.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.XrLabel23.StylePriority.UseBackColor = False
        Me.XrLabel23.StylePriority.UseBorders = False
        Me.XrLabel23.StylePriority.UseFont = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        XrSummary22.FormatString = "{0:#0.000}"
        XrSummary22.IgnoreNullValues = True
        XrSummary22.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel23.Summary = XrSummary22
        Me.XrLabel23.Text = "XrLabel17"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine6
        '
        Me.XrLine6.Dpi = 254.0!
        Me.XrLine6.LineWidth = 3.0!
        Me.XrLine6.LocationFloat = New DevExpress.Utils.PointFloat(541.36!, 5.291667!)
        Me.XrLine6.Name = "XrLine6"
        Me.XrLine6.SizeF = New System.Drawing.SizeF(2298.639!, 19.70834!)
        '
        'XrLabel24
        '
        Me.XrLabel24.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel24.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel24.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Qty")})
        Me.XrLabel24.Dpi = 254.0!
        Me.XrLabel24.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel24.LocationFloat = New DevExpress.Utils.PointFloat(1279.548!, 27.64584!)
        Me.XrLabel24.Name = "XrLabel24"
        Me.XrLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel24.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.XrLabel24.StylePriority.UseBackColor = False
        Me.XrLabel24.StylePriority.UseBorders = False
        Me.XrLabel24.StylePriority.UseFont = False
        Me.XrLabel24.StylePriority.UseTextAlignment = False
        XrSummary23.FormatString = "{0:#0.000}"
        XrSummary23.IgnoreNullValues = True
        XrSummary23.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel24.Summary = XrSummary23
        Me.XrLabel24.Text = "XrLabel13"
        Me.XrLabel24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel25
        '
        Me.XrLabel25.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel25.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel25.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Width")})
        Me.XrLabel25.Dpi = 254.0!
        Me.XrLabel25.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel25.LocationFloat = New DevExpress.Utils.PointFloat(1645.442!, 26.45833!)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel25.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.XrLabel25.StylePriority.UseBackColor = False
        Me.XrLabel25.StylePriority.UseBorders = False
        Me.XrLabel25.StylePriority.UseFont = False
        Me.XrLabel25.StylePriority.UseTextAlignment = False
        XrSummary24.FormatString = "{0:#0.000}"
        XrSummary24.IgnoreNullValues = True
        XrSummary24.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel25.Summary = XrSummary24
        Me.XrLabel25.Text = "XrLabel4"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel27
        '
        Me.XrLabel27.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel27.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel27.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Height")})
        Me.XrLabel27.Dpi = 254.0!
        Me.XrLabel27.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel27.LocationFloat = New DevExpress.Utils.PointFloat(2013.184!, 27.64584!)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel27.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.XrLabel27.StylePriority.UseBackColor = False
        Me.XrLabel27.StylePriority.UseBorders = False
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.StylePriority.UseTextAlignment = False
        XrSummary25.FormatString = "{0:#0.000}"
        XrSummary25.IgnoreNullValues = True
        XrSummary25.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel27.Summary = XrSummary25
        Me.XrLabel27.Text = "LblTotalBerat"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel28
        '
        Me.XrLabel28.BackColor = System.Drawing.Color.LightGray
        Me.XrLabel28.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrLabel28.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_HisNoReceive")})
        Me.XrLabel28.Dpi = 254.0!
        Me.XrLabel28.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.XrLabel28.LocationFloat = New DevExpress.Utils.PointFloat(2389.781!, 27.64592!)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel28.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.XrLabel28.StylePriority.UseBackColor = False
        Me.XrLabel28.StylePriority.UseBorders = False
        Me.XrLabel28.StylePriority.UseFont = False
        Me.XrLabel28.StylePriority.UseTextAlignment = False
        XrSummary26.FormatString = "{0:#0.000}"
        XrSummary26.IgnoreNullValues = True
        XrSummary26.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel28.Summary = XrSummary26
        Me.XrLabel28.Text = "XrLabel10"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderLabel, Me.SecondaryTable})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Wh_RegPlace", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.HeightF = 216.9583!
        Me.GroupHeader.Level = 1
        Me.GroupHeader.Name = "GroupHeaderIO"
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.EleventhLabel, Me.TwelfthLabel, Me.ThirteenthLabel, Me.FourteenthLabel, Me.BottomRule, Me.FifteenthLabel, Me.SixteenthLabel, Me.SeventeenthLabel, Me.EighteenthLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 127.0!
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooterIO"
        '
        'GroupHeaderLabel
        '
        Me.GroupHeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_VhcId")})
        Me.GroupHeaderLabel.Dpi = 254.0!
        Me.GroupHeaderLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.GroupHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(124.354!, 11.77084!)
        Me.GroupHeaderLabel.Name = "XrLabel19"
        Me.GroupHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabel.SizeF = New System.Drawing.SizeF(891.6462!, 42.545!)
        Me.GroupHeaderLabel.StylePriority.UseFont = False
        Me.GroupHeaderLabel.Text = "XrLabel19"
        '
        'EleventhLabel
        '
        Me.EleventhLabel.BackColor = System.Drawing.Color.LightGray
        Me.EleventhLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.EleventhLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.Wh_Pack")})
        Me.EleventhLabel.Dpi = 254.0!
        Me.EleventhLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.EleventhLabel.LocationFloat = New DevExpress.Utils.PointFloat(2211.918!, 40.87509!)
        Me.EleventhLabel.Name = "XrLabel225"
        Me.EleventhLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EleventhLabel.SizeF = New System.Drawing.SizeF(177.8645!, 49.08333!)
        Me.EleventhLabel.StylePriority.UseBackColor = False
        Me.EleventhLabel.StylePriority.UseBorders = False
        Me.EleventhLabel.StylePriority.UseFont = False
        Me.EleventhLabel.StylePriority.UseTextAlignment = False
        XrSummary27.FormatString = "{0:#0.000}"
        XrSummary27.IgnoreNullValues = True
        XrSummary27.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.EleventhLabel.Summary = XrSummary27
        Me.EleventhLabel.Text = "lblJumTotal"
        Me.EleventhLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.BackColor = System.Drawing.Color.LightGray
        Me.TwelfthLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.TwelfthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Height")})
        Me.TwelfthLabel.Dpi = 254.0!
        Me.TwelfthLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.TwelfthLabel.LocationFloat = New DevExpress.Utils.PointFloat(2013.185!, 40.87509!)
        Me.TwelfthLabel.Name = "XrLabel178"
        Me.TwelfthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TwelfthLabel.SizeF = New System.Drawing.SizeF(198.7327!, 49.08333!)
        Me.TwelfthLabel.StylePriority.UseBackColor = False
        Me.TwelfthLabel.StylePriority.UseBorders = False
        Me.TwelfthLabel.StylePriority.UseFont = False
        Me.TwelfthLabel.StylePriority.UseTextAlignment = False
        XrSummary28.FormatString = "{0:#0.000}"
        XrSummary28.IgnoreNullValues = True
        XrSummary28.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TwelfthLabel.Summary = XrSummary28
        Me.TwelfthLabel.Text = "LblTotalBerat"
        Me.TwelfthLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.BackColor = System.Drawing.Color.LightGray
        Me.ThirteenthLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.ThirteenthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Width")})
        Me.ThirteenthLabel.Dpi = 254.0!
        Me.ThirteenthLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ThirteenthLabel.LocationFloat = New DevExpress.Utils.PointFloat(1645.443!, 39.6875!)
        Me.ThirteenthLabel.Name = "XrLabel211"
        Me.ThirteenthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ThirteenthLabel.SizeF = New System.Drawing.SizeF(199.4725!, 49.08333!)
        Me.ThirteenthLabel.StylePriority.UseBackColor = False
        Me.ThirteenthLabel.StylePriority.UseBorders = False
        Me.ThirteenthLabel.StylePriority.UseFont = False
        Me.ThirteenthLabel.StylePriority.UseTextAlignment = False
        XrSummary29.FormatString = "{0:#0.000}"
        XrSummary29.IgnoreNullValues = True
        XrSummary29.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirteenthLabel.Summary = XrSummary29
        Me.ThirteenthLabel.Text = "XrLabel4"
        Me.ThirteenthLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.BackColor = System.Drawing.Color.LightGray
        Me.FourteenthLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.FourteenthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_Qty")})
        Me.FourteenthLabel.Dpi = 254.0!
        Me.FourteenthLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FourteenthLabel.LocationFloat = New DevExpress.Utils.PointFloat(1279.549!, 40.87509!)
        Me.FourteenthLabel.Name = "XrLabel214"
        Me.FourteenthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FourteenthLabel.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.FourteenthLabel.StylePriority.UseBackColor = False
        Me.FourteenthLabel.StylePriority.UseBorders = False
        Me.FourteenthLabel.StylePriority.UseFont = False
        Me.FourteenthLabel.StylePriority.UseTextAlignment = False
        XrSummary30.FormatString = "{0:#0.000}"
        XrSummary30.IgnoreNullValues = True
        XrSummary30.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FourteenthLabel.Summary = XrSummary30
        Me.FourteenthLabel.Text = "XrLabel13"
        Me.FourteenthLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'BottomRule
        '
        Me.BottomRule.Dpi = 254.0!
        Me.BottomRule.LineWidth = 3.0!
        Me.BottomRule.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 18.52083!)
        Me.BottomRule.Name = "XrLine2"
        Me.BottomRule.SizeF = New System.Drawing.SizeF(2815.0!, 7.9375!)
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.BackColor = System.Drawing.Color.LightGray
        Me.FifteenthLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.FifteenthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "layanan.wh_Name")})
        Me.FifteenthLabel.Dpi = 254.0!
        Me.FifteenthLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FifteenthLabel.LocationFloat = New DevExpress.Utils.PointFloat(2622.434!, 40.87509!)
        Me.FifteenthLabel.Name = "XrLabel3003"
        Me.FifteenthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FifteenthLabel.SizeF = New System.Drawing.SizeF(217.5662!, 49.08333!)
        Me.FifteenthLabel.StylePriority.UseBackColor = False
        Me.FifteenthLabel.StylePriority.UseBorders = False
        Me.FifteenthLabel.StylePriority.UseFont = False
        Me.FifteenthLabel.StylePriority.UseTextAlignment = False
        XrSummary31.FormatString = "{0:#0.000}"
        XrSummary31.IgnoreNullValues = True
        XrSummary31.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FifteenthLabel.Summary = XrSummary31
        Me.FifteenthLabel.Text = "XrLabel17"
        Me.FifteenthLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SixteenthLabel
        '
        Me.SixteenthLabel.Dpi = 254.0!
        Me.SixteenthLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SixteenthLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 40.87509!)
        Me.SixteenthLabel.Name = "XrLabel230"
        Me.SixteenthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SixteenthLabel.SizeF = New System.Drawing.SizeF(565.6154!, 62.31246!)
        Me.SixteenthLabel.StylePriority.UseFont = False
        Me.SixteenthLabel.Text = "XrLabel230"
        '
        'SeventeenthLabel
        '
        Me.SeventeenthLabel.BackColor = System.Drawing.Color.LightGray
        Me.SeventeenthLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.SeventeenthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocDetGoods.wh_HisNoReceive")})
        Me.SeventeenthLabel.Dpi = 254.0!
        Me.SeventeenthLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.SeventeenthLabel.LocationFloat = New DevExpress.Utils.PointFloat(2389.782!, 40.87509!)
        Me.SeventeenthLabel.Name = "XrLabel8013"
        Me.SeventeenthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SeventeenthLabel.SizeF = New System.Drawing.SizeF(232.6523!, 49.08333!)
        Me.SeventeenthLabel.StylePriority.UseBackColor = False
        Me.SeventeenthLabel.StylePriority.UseBorders = False
        Me.SeventeenthLabel.StylePriority.UseFont = False
        Me.SeventeenthLabel.StylePriority.UseTextAlignment = False
        XrSummary32.FormatString = "{0:#0.000}"
        XrSummary32.IgnoreNullValues = True
        XrSummary32.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SeventeenthLabel.Summary = XrSummary32
        Me.SeventeenthLabel.Text = "XrLabel10"
        Me.SeventeenthLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'EighteenthLabel
        '
        Me.EighteenthLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "wh_DocGoods.wh_VhcId")})
        Me.EighteenthLabel.Dpi = 254.0!
        Me.EighteenthLabel.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.EighteenthLabel.LocationFloat = New DevExpress.Utils.PointFloat(610.152!, 40.87509!)
        Me.EighteenthLabel.Name = "XrLabel366"
        Me.EighteenthLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EighteenthLabel.SizeF = New System.Drawing.SizeF(647.3494!, 49.08332!)
        Me.EighteenthLabel.StylePriority.UseFont = False
        Me.EighteenthLabel.Text = "XrLabel366"
        '
        'GroupedReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand, Me.GroupHeaderTanggal, Me.GroupFooterTanggal, Me.GroupHeaderIdVhc, Me.GroupFooterIdVhc, Me.GroupHeaderKdBrg, Me.GroupFooterKdBrg, Me.GroupHeader, Me.GroupFooter})
        Me.DataMember = "wh_DocGoods"
        Me.DataSourceSchema = Resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Logistic_Vehicle"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(82, 40, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Parameter01, Me.Parameter02, Me.ReportParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle})
        Me.Version = "14.1"
        CType(Me.ReportTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents ReportTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents ReportTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ReportTableCell01 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell02 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell03 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell04 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell05 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell06 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents TenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Label01 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Panel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents Label05 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Parameter01 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Label04 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Parameter02 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Label02 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblPembuat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FirstLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ThirdLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FourthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FifthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SixthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondaryTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents SecondaryTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ReportTableCell07 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblKeterangan As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell08 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo01 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ControlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents xrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents xrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents xrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTanggal As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterTanggal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SeventhLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LblTotalBerat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblJumTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderIdVhc As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel242 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterIdVhc As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLabel390 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel351 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel312 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel369 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine5 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel170 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6003 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel223 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel224 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderKdBrg As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterKdBrg As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents NinthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine6 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EleventhLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TwelfthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ThirteenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FourteenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FifteenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SixteenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeventeenthLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EighteenthLabel As DevExpress.XtraReports.UI.XRLabel
End Class
