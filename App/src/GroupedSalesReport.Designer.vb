<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class GroupedSalesReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReports Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport Designer
    'It can be modified using the XtraReport Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary3 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary4 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary5 = New DevExpress.XtraReports.UI.XRSummary()
        XrSummary6 = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedSalesReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.SummaryLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterRule = New DevExpress.XtraReports.UI.XRLine()
        Me.FooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.BodyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupRule2 = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedTable = New DevExpress.XtraReports.UI.XRTable()
        Me.NestedTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NestedCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.HeaderLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FirstParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.HeaderLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.HeaderLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeaderTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.SummaryLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupRule1 = New DevExpress.XtraReports.UI.XRLine()
        Me.TotalLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondGroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.CalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SummaryLabel3, Me.SummaryLabel2, Me.FooterRule, Me.FooterLabel3, Me.FooterLabel4, Me.FooterLabel1, Me.FooterLabel2, Me.BodyLabel, Me.PageLabel1, Me.PageLabel2, Me.DetailLabel1, Me.DetailLabel2, Me.DetailLabel3, Me.DetailLabel4, Me.DetailLabel5, Me.DetailLabel6, Me.DetailLabel7, Me.DetailLabel8, Me.DetailLabel9, Me.DetailLabel10, Me.GroupRule2})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 362.75!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SummaryLabel3
        '
        Me.SummaryLabel3.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel3.Dpi = 254.0!
        Me.SummaryLabel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2266.882!, 232.8333!)
        Me.SummaryLabel3.Name = "XrLabel70"
        Me.SummaryLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel3.SizeF = New System.Drawing.SizeF(241.3689!, 55.56248!)
        Me.SummaryLabel3.StylePriority.UseBorders = False
        Me.SummaryLabel3.StylePriority.UseFont = False
        Me.SummaryLabel3.StylePriority.UseTextAlignment = False
        Me.SummaryLabel3.Text = "TANGGAL KELUAR"
        Me.SummaryLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SummaryLabel2
        '
        Me.SummaryLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "a_tgl_keluar", "{0:dddd, dd-MMMM-yyyy}")})
        Me.SummaryLabel2.Dpi = 254.0!
        Me.SummaryLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SummaryLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 232.8333!)
        Me.SummaryLabel2.Name = "XrLabel21"
        Me.SummaryLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel2.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.SummaryLabel2.StylePriority.UseFont = False
        Me.SummaryLabel2.StylePriority.UseTextAlignment = False
        Me.SummaryLabel2.Text = "XrLabel59"
        Me.SummaryLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterRule
        '
        Me.FooterRule.Dpi = 254.0!
        Me.FooterRule.LineWidth = 3.0!
        Me.FooterRule.LocationFloat = New DevExpress.Utils.PointFloat(2180.167!, 288.3958!)
        Me.FooterRule.Name = "XrLine5"
        Me.FooterRule.SizeF = New System.Drawing.SizeF(605.896!, 5.0!)
        '
        'FooterLabel3
        '
        Me.FooterLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "b_nama_ttd", "{0:dddd, dd-MMMM-yyyy}")})
        Me.FooterLabel3.Dpi = 254.0!
        Me.FooterLabel3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 114.9584!)
        Me.FooterLabel3.Name = "XrLabel18"
        Me.FooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel3.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.FooterLabel3.StylePriority.UseFont = False
        Me.FooterLabel3.StylePriority.UseTextAlignment = False
        Me.FooterLabel3.Text = "XrLabel89"
        Me.FooterLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterLabel4
        '
        Me.FooterLabel4.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabel4.Dpi = 254.0!
        Me.FooterLabel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2508.251!, 59.39584!)
        Me.FooterLabel4.Name = "XrLabel17"
        Me.FooterLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel4.SizeF = New System.Drawing.SizeF(264.5811!, 55.5625!)
        Me.FooterLabel4.StylePriority.UseBorders = False
        Me.FooterLabel4.StylePriority.UseFont = False
        Me.FooterLabel4.Text = "PENERIMA"
        '
        'FooterLabel1
        '
        Me.FooterLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "b_jbt_ttd", "{0:dddd, dd-MMMM-yyyy}")})
        Me.FooterLabel1.Dpi = 254.0!
        Me.FooterLabel1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2495.021!, 301.8958!)
        Me.FooterLabel1.Name = "XrLabel15"
        Me.FooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel1.SizeF = New System.Drawing.SizeF(256.6475!, 55.56253!)
        Me.FooterLabel1.StylePriority.UseFont = False
        Me.FooterLabel1.StylePriority.UseTextAlignment = False
        Me.FooterLabel1.Text = "XrLabel59"
        Me.FooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterLabel2
        '
        Me.FooterLabel2.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabel2.Dpi = 254.0!
        Me.FooterLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2207.395!, 301.8958!)
        Me.FooterLabel2.Name = "XrLabel91"
        Me.FooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel2.SizeF = New System.Drawing.SizeF(273.5276!, 55.5625!)
        Me.FooterLabel2.StylePriority.UseBorders = False
        Me.FooterLabel2.StylePriority.UseFont = False
        Me.FooterLabel2.Text = "PETUGAS"
        '
        'BodyLabel
        '
        Me.BodyLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tujuan_izin")})
        Me.BodyLabel.Dpi = 254.0!
        Me.BodyLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.BodyLabel.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 201.3541!)
        Me.BodyLabel.Multiline = True
        Me.BodyLabel.Name = "XrLabel9"
        Me.BodyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.BodyLabel.SizeF = New System.Drawing.SizeF(2084.046!, 55.56256!)
        Me.BodyLabel.StylePriority.UseFont = False
        Me.BodyLabel.Text = "XrLabel57"
        '
        'PageLabel1
        '
        Me.PageLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "cl_pic", "{0:dddd, dd-MMMM-yyyy}")})
        Me.PageLabel1.Dpi = 254.0!
        Me.PageLabel1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PageLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 170.5209!)
        Me.PageLabel1.Name = "XrLabel59"
        Me.PageLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel1.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.PageLabel1.StylePriority.UseFont = False
        Me.PageLabel1.StylePriority.UseTextAlignment = False
        Me.PageLabel1.Text = "XrLabel59"
        Me.PageLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageLabel2
        '
        Me.PageLabel2.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.PageLabel2.Dpi = 254.0!
        Me.PageLabel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2303.924!, 170.5208!)
        Me.PageLabel2.Name = "XrLabel58"
        Me.PageLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel2.SizeF = New System.Drawing.SizeF(204.3271!, 55.5625!)
        Me.PageLabel2.StylePriority.UseBorders = False
        Me.PageLabel2.StylePriority.UseFont = False
        Me.PageLabel2.StylePriority.UseTextAlignment = False
        Me.PageLabel2.Text = "CREATED   BY"
        Me.PageLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailLabel1
        '
        Me.DetailLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "a_jabatan")})
        Me.DetailLabel1.Dpi = 254.0!
        Me.DetailLabel1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DetailLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2131.521!, 114.9583!)
        Me.DetailLabel1.Name = "XrLabel57"
        Me.DetailLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel1.SizeF = New System.Drawing.SizeF(200.0465!, 55.56255!)
        Me.DetailLabel1.StylePriority.UseFont = False
        Me.DetailLabel1.StylePriority.UseTextAlignment = False
        Me.DetailLabel1.Text = "XrLabel57"
        Me.DetailLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailLabel2
        '
        Me.DetailLabel2.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel2.Dpi = 254.0!
        Me.DetailLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2112.563!, 59.39584!)
        Me.DetailLabel2.Name = "XrLabel56"
        Me.DetailLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel2.SizeF = New System.Drawing.SizeF(219.0054!, 55.5625!)
        Me.DetailLabel2.StylePriority.UseBorders = False
        Me.DetailLabel2.Text = "PETUGAS KIRIM"
        '
        'DetailLabel3
        '
        Me.DetailLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "mn_nama")})
        Me.DetailLabel3.Dpi = 254.0!
        Me.DetailLabel3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DetailLabel3.LocationFloat = New DevExpress.Utils.PointFloat(621.3229!, 129.6459!)
        Me.DetailLabel3.Name = "XrLabel51"
        Me.DetailLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel3.SizeF = New System.Drawing.SizeF(243.5659!, 55.56253!)
        Me.DetailLabel3.StylePriority.UseFont = False
        Me.DetailLabel3.Text = "XrLabel51"
        '
        'DetailLabel4
        '
        Me.DetailLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ntp_orderx")})
        Me.DetailLabel4.Dpi = 254.0!
        Me.DetailLabel4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DetailLabel4.LocationFloat = New DevExpress.Utils.PointFloat(864.8887!, 129.6459!)
        Me.DetailLabel4.Name = "XrLabel48"
        Me.DetailLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel4.SizeF = New System.Drawing.SizeF(1225.636!, 55.56253!)
        Me.DetailLabel4.StylePriority.UseFont = False
        Me.DetailLabel4.Text = "XrLabel48"
        '
        'DetailLabel5
        '
        Me.DetailLabel5.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel5.Dpi = 254.0!
        Me.DetailLabel5.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 129.6459!)
        Me.DetailLabel5.Name = "XrLabel47"
        Me.DetailLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel5.SizeF = New System.Drawing.SizeF(614.8438!, 55.5625!)
        Me.DetailLabel5.StylePriority.UseBorders = False
        Me.DetailLabel5.Text = "NAMA TUJUAN "
        '
        'DetailLabel6
        '
        Me.DetailLabel6.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel6.Dpi = 254.0!
        Me.DetailLabel6.LocationFloat = New DevExpress.Utils.PointFloat(2333.626!, 59.3958!)
        Me.DetailLabel6.Name = "XrLabel64"
        Me.DetailLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel6.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabel6.StylePriority.UseBorders = False
        Me.DetailLabel6.Text = "DATE   TIME"
        '
        'DetailLabel7
        '
        Me.DetailLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "a_jam_keluar", "{0:dddd, dd-MMMM-yyyy}")})
        Me.DetailLabel7.Dpi = 254.0!
        Me.DetailLabel7.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DetailLabel7.LocationFloat = New DevExpress.Utils.PointFloat(2331.568!, 114.9583!)
        Me.DetailLabel7.Name = "XrLabel89"
        Me.DetailLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel7.SizeF = New System.Drawing.SizeF(176.6829!, 55.56252!)
        Me.DetailLabel7.StylePriority.UseFont = False
        Me.DetailLabel7.StylePriority.UseTextAlignment = False
        Me.DetailLabel7.Text = "XrLabel89"
        Me.DetailLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailLabel8
        '
        Me.DetailLabel8.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel8.Dpi = 254.0!
        Me.DetailLabel8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel8.LocationFloat = New DevExpress.Utils.PointFloat(12.78071!, 59.39584!)
        Me.DetailLabel8.Name = "XrLabel87"
        Me.DetailLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel8.SizeF = New System.Drawing.SizeF(350.5733!, 55.5625!)
        Me.DetailLabel8.StylePriority.UseBorders = False
        Me.DetailLabel8.StylePriority.UseFont = False
        Me.DetailLabel8.Text = "NAMA   BARANG"
        '
        'DetailLabel9
        '
        Me.DetailLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "a_jenis_kendaraan")})
        Me.DetailLabel9.Dpi = 254.0!
        Me.DetailLabel9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel9.LocationFloat = New DevExpress.Utils.PointFloat(363.3541!, 59.39584!)
        Me.DetailLabel9.Name = "XrLabel105"
        Me.DetailLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel9.SizeF = New System.Drawing.SizeF(1727.171!, 55.56255!)
        Me.DetailLabel9.StylePriority.UseFont = False
        Me.DetailLabel9.Text = "XrLabel105"
        '
        'DetailLabel10
        '
        Me.DetailLabel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DetailLabel10.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel10.Dpi = 254.0!
        Me.DetailLabel10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel10.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailLabel10.Name = "XrLabel88"
        Me.DetailLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel10.SizeF = New System.Drawing.SizeF(2779.865!, 59.39584!)
        Me.DetailLabel10.StylePriority.UseBackColor = False
        Me.DetailLabel10.StylePriority.UseBorders = False
        Me.DetailLabel10.StylePriority.UseFont = False
        Me.DetailLabel10.StylePriority.UseTextAlignment = False
        Me.DetailLabel10.Text = "IZIN KELUAR"
        Me.DetailLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupRule2
        '
        Me.GroupRule2.Dpi = 254.0!
        Me.GroupRule2.LineWidth = 3.0!
        Me.GroupRule2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 357.4583!)
        Me.GroupRule2.Name = "XrLabel90"
        Me.GroupRule2.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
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
        Me.BottomMarginBand.HeightF = 95.02084!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 34.39583!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'DetailReportBand
        '
        Me.DetailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetailBand, Me.GroupHeaderBand, Me.GroupFooterBand})
        Me.DetailReportBand.DataMember = "v_izin_keluar_detil"
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = "DetailReport"
        Me.DetailReportBand.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'NestedDetailBand
        '
        Me.NestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NestedTable})
        Me.NestedDetailBand.Dpi = 254.0!
        Me.NestedDetailBand.HeightF = 52.91667!
        Me.NestedDetailBand.Name = "DetailReportBand1"
        '
        'NestedTable
        '
        Me.NestedTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.NestedTable.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.NestedTable.Dpi = 254.0!
        Me.NestedTable.LocationFloat = New DevExpress.Utils.PointFloat(31.30237!, 0.0!)
        Me.NestedTable.Name = "XrTable2"
        Me.NestedTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.NestedTableRow})
        Me.NestedTable.SizeF = New System.Drawing.SizeF(2748.563!, 52.91667!)
        Me.NestedTable.StylePriority.UseBorders = False
        '
        'NestedTableRow
        '
        Me.NestedTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NestedCell1, Me.NestedCell2, Me.SummaryCell1, Me.NestedCell3, Me.NestedCell4, Me.FooterCell1, Me.FooterCell2, Me.NestedCell5, Me.FooterCell3, Me.NestedCell6, Me.NestedCell7, Me.FooterCell4})
        Me.NestedTableRow.Dpi = 254.0!
        Me.NestedTableRow.Name = "XrTableRow2"
        Me.NestedTableRow.Weight = 1.0R
        '
        'NestedCell1
        '
        Me.NestedCell1.CanGrow = False
        Me.NestedCell1.Dpi = 254.0!
        Me.NestedCell1.Name = "XrTableCell11"
        Me.NestedCell1.StylePriority.UseTextAlignment = False
        XrSummary1.Func = CType(19, DevExpress.XtraReports.UI.SummaryFunc)
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.NestedCell1.Summary = XrSummary1
        Me.NestedCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedCell1.Weight = 0.10399197971142249R
        '
        'NestedCell2
        '
        Me.NestedCell2.CanGrow = False
        Me.NestedCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NAMA_BARANG", "")})
        Me.NestedCell2.Dpi = 254.0!
        Me.NestedCell2.Name = "nmbarang"
        Me.NestedCell2.StylePriority.UseTextAlignment = False
        Me.NestedCell2.Text = "XrTableCell4"
        Me.NestedCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedCell2.Weight = 0.21247414373712378R
        '
        'SummaryCell1
        '
        Me.SummaryCell1.CanGrow = False
        Me.SummaryCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "JUMLAH")})
        Me.SummaryCell1.Dpi = 254.0!
        Me.SummaryCell1.Name = "jmlsatuan"
        Me.SummaryCell1.StylePriority.UseTextAlignment = False
        Me.SummaryCell1.Text = "jmlsatuan"
        Me.SummaryCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell1.Weight = 0.10375789413263203R
        '
        'NestedCell3
        '
        Me.NestedCell3.CanGrow = False
        Me.NestedCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "b_nama_satuan")})
        Me.NestedCell3.Dpi = 254.0!
        Me.NestedCell3.Multiline = True
        Me.NestedCell3.Name = "XrTableCell1"
        Me.NestedCell3.Text = "jmlsatuan"
        Me.NestedCell3.Weight = 0.5807294459940467R
        '
        'NestedCell4
        '
        Me.NestedCell4.CanGrow = False
        Me.NestedCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "a_nomor")})
        Me.NestedCell4.Dpi = 254.0!
        Me.NestedCell4.Name = "XrTableCell2"
        Me.NestedCell4.Text = "a_nomor"
        Me.NestedCell4.Weight = 0.18400892259052437R
        '
        'FooterCell1
        '
        Me.FooterCell1.CanGrow = False
        Me.FooterCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "keterangan")})
        Me.FooterCell1.Dpi = 254.0!
        Me.FooterCell1.Name = "XrTableCell3"
        Me.FooterCell1.StylePriority.UseTextAlignment = False
        Me.FooterCell1.Text = "XrTableCell3"
        Me.FooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell1.Weight = 0.19359549911377655R
        '
        'FooterCell2
        '
        Me.FooterCell2.CanGrow = False
        Me.FooterCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tgl_ttd", "{0:dddd, dd-MMMM-yyyy}")})
        Me.FooterCell2.Dpi = 254.0!
        Me.FooterCell2.Name = "XrTableCell4"
        Me.FooterCell2.StylePriority.UseTextAlignment = False
        Me.FooterCell2.Text = "XrTableCell4"
        Me.FooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell2.Weight = 0.21843887777098092R
        '
        'NestedCell5
        '
        Me.NestedCell5.CanGrow = False
        Me.NestedCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nama_ttd", "{0:dddd, dd-MMMM-yyyy}")})
        Me.NestedCell5.Dpi = 254.0!
        Me.NestedCell5.Name = "XrTableCell5"
        Me.NestedCell5.StylePriority.UseTextAlignment = False
        Me.NestedCell5.Text = "XrTableCell9"
        Me.NestedCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedCell5.Weight = 0.20560426714952076R
        '
        'FooterCell3
        '
        Me.FooterCell3.CanGrow = False
        Me.FooterCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tgl_ttd", "{0:dddd, dd-MMMM-yyyy}")})
        Me.FooterCell3.Dpi = 254.0!
        Me.FooterCell3.Name = "XrTableCell6"
        Me.FooterCell3.StylePriority.UseTextAlignment = False
        Me.FooterCell3.Text = "XrTableCell6"
        Me.FooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell3.Weight = 0.32607500947705886R
        '
        'NestedCell6
        '
        Me.NestedCell6.CanGrow = False
        Me.NestedCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nama_admin", "{0:dddd, dd-MMMM-yyyy}")})
        Me.NestedCell6.Dpi = 254.0!
        Me.NestedCell6.Name = "XrTableCell7"
        Me.NestedCell6.StylePriority.UseTextAlignment = False
        Me.NestedCell6.Text = "nama_admin"
        Me.NestedCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedCell6.Weight = 0.315476244850024R
        '
        'NestedCell7
        '
        Me.NestedCell7.CanGrow = False
        Me.NestedCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "shift", "{0:dddd, dd-MMMM-yyyy}")})
        Me.NestedCell7.Dpi = 254.0!
        Me.NestedCell7.Name = "XrTableCell8"
        Me.NestedCell7.StylePriority.UseTextAlignment = False
        XrSummary2.Func = CType(3, DevExpress.XtraReports.UI.SummaryFunc)
        Me.NestedCell7.Summary = XrSummary2
        Me.NestedCell7.Text = "XrTableCell8"
        Me.NestedCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedCell7.Weight = 0.2776892640667353R
        '
        'FooterCell4
        '
        Me.FooterCell4.CanGrow = False
        Me.FooterCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "keterangan", "{0:dddd, dd-MMMM-yyyy}")})
        Me.FooterCell4.Dpi = 254.0!
        Me.FooterCell4.Name = "XrTableCell9"
        Me.FooterCell4.StylePriority.UseTextAlignment = False
        Me.FooterCell4.Text = "XrTableCell9"
        Me.FooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell4.Weight = 0.3305390100418384R
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderPanel, Me.TitleLabel, Me.GroupHeaderTable})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.HeightF = 224.8958!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderLabel1, Me.HeaderLabel2, Me.HeaderLabel3, Me.HeaderLabel4})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1793.875!, 15.875!)
        Me.HeaderPanel.Name = "XrPanel1"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'HeaderLabel1
        '
        Me.HeaderLabel1.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLabel1.CanGrow = False
        Me.HeaderLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.FirstParameter, "Text", "")})
        Me.HeaderLabel1.Dpi = 254.0!
        Me.HeaderLabel1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.HeaderLabel1.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.HeaderLabel1.Name = "XrLabel2"
        Me.HeaderLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel1.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.HeaderLabel1.StylePriority.UseBorders = False
        Me.HeaderLabel1.StylePriority.UseFont = False
        Me.HeaderLabel1.Text = "XrLabel2"
        '
        'FirstParameter
        '
        Me.FirstParameter.Description = "Parameter1"
        Me.FirstParameter.Name = "Parameter1"
        Me.FirstParameter.Type = GetType(Date)
        Me.FirstParameter.Value = New Date(2012, 10, 26, 22, 19, 35, 859)
        Me.FirstParameter.Visible = False
        '
        'HeaderLabel2
        '
        Me.HeaderLabel2.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLabel2.Dpi = 254.0!
        Me.HeaderLabel2.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.HeaderLabel2.Name = "XrLabel49"
        Me.HeaderLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel2.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.HeaderLabel2.StylePriority.UseBorders = False
        Me.HeaderLabel2.Text = "XrLabel49"
        '
        'HeaderLabel3
        '
        Me.HeaderLabel3.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLabel3.CanGrow = False
        Me.HeaderLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.SecondParameter, "Text", "")})
        Me.HeaderLabel3.Dpi = 254.0!
        Me.HeaderLabel3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.HeaderLabel3.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.HeaderLabel3.Name = "XrLabel52"
        Me.HeaderLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel3.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.HeaderLabel3.StylePriority.UseBorders = False
        Me.HeaderLabel3.StylePriority.UseFont = False
        Me.HeaderLabel3.Text = "XrLabel52"
        '
        'SecondParameter
        '
        Me.SecondParameter.Description = "Tanggal"
        Me.SecondParameter.Name = "Tanggal"
        Me.SecondParameter.Type = GetType(Date)
        Me.SecondParameter.Value = New Date(2012, 10, 26, 22, 20, 12, 703)
        Me.SecondParameter.Visible = False
        '
        'HeaderLabel4
        '
        Me.HeaderLabel4.Borders = CType(0, DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLabel4.Dpi = 254.0!
        Me.HeaderLabel4.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.HeaderLabel4.Name = "XrLabel23"
        Me.HeaderLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel4.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.HeaderLabel4.StylePriority.UseBorders = False
        Me.HeaderLabel4.Text = "XrLabel23"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 16.0!, (System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(961.3124!, 15.875!)
        Me.TitleLabel.Name = "XrLabel29"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "XrLabel29"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupHeaderTable
        '
        Me.GroupHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupHeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderTable.Dpi = 254.0!
        Me.GroupHeaderTable.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(31.30155!, 97.89594!)
        Me.GroupHeaderTable.Name = "XrTable1"
        Me.GroupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderTableRow})
        Me.GroupHeaderTable.SizeF = New System.Drawing.SizeF(2748.564!, 126.9999!)
        Me.GroupHeaderTable.StylePriority.UseBackColor = False
        Me.GroupHeaderTable.StylePriority.UseBorders = False
        Me.GroupHeaderTable.StylePriority.UseFont = False
        Me.GroupHeaderTable.StylePriority.UseTextAlignment = False
        Me.GroupHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeaderTableRow
        '
        Me.GroupHeaderTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupHeaderCell1, Me.GroupHeaderCell2, Me.SummaryCell2, Me.GroupHeaderCell3, Me.GroupHeaderCell4, Me.FooterCell5, Me.FooterCell6, Me.GroupHeaderCell5, Me.FooterCell7, Me.GroupHeaderCell6, Me.GroupHeaderCell7, Me.FooterCell8})
        Me.GroupHeaderTableRow.Dpi = 254.0!
        Me.GroupHeaderTableRow.Name = "XrTableRow1"
        Me.GroupHeaderTableRow.Weight = 1.0R
        '
        'GroupHeaderCell1
        '
        Me.GroupHeaderCell1.CanGrow = False
        Me.GroupHeaderCell1.Dpi = 254.0!
        Me.GroupHeaderCell1.Name = "GroupHeaderCell1"
        Me.GroupHeaderCell1.Text = "GroupHeaderCell1"
        Me.GroupHeaderCell1.Weight = 0.10892779962988045R
        '
        'GroupHeaderCell2
        '
        Me.GroupHeaderCell2.CanGrow = False
        Me.GroupHeaderCell2.Dpi = 254.0!
        Me.GroupHeaderCell2.Name = "GroupHeaderCell2"
        Me.GroupHeaderCell2.Text = "GroupHeaderCell2"
        Me.GroupHeaderCell2.Weight = 0.22255977391541373R
        '
        'SummaryCell2
        '
        Me.SummaryCell2.CanGrow = False
        Me.SummaryCell2.Dpi = 254.0!
        Me.SummaryCell2.Name = "SummaryCell2"
        Me.SummaryCell2.Text = "SummaryCell2"
        Me.SummaryCell2.Weight = 0.10868271476921151R
        '
        'GroupHeaderCell3
        '
        Me.GroupHeaderCell3.CanGrow = False
        Me.GroupHeaderCell3.Dpi = 254.0!
        Me.GroupHeaderCell3.Name = "GroupHeaderCell3"
        Me.GroupHeaderCell3.Text = "GroupHeaderCell3"
        Me.GroupHeaderCell3.Weight = 0.608292549575743R
        '
        'GroupHeaderCell4
        '
        Me.GroupHeaderCell4.CanGrow = False
        Me.GroupHeaderCell4.Dpi = 254.0!
        Me.GroupHeaderCell4.Name = "GroupHeaderCell4"
        Me.GroupHeaderCell4.Text = "GroupHeaderCell4"
        Me.GroupHeaderCell4.Weight = 0.1927425730574315R
        '
        'FooterCell5
        '
        Me.FooterCell5.CanGrow = False
        Me.FooterCell5.Dpi = 254.0!
        Me.FooterCell5.Name = "FooterCell5"
        Me.FooterCell5.Text = "FooterCell5"
        Me.FooterCell5.Weight = 0.20278416702045823R
        '
        'FooterCell6
        '
        Me.FooterCell6.CanGrow = False
        Me.FooterCell6.Dpi = 254.0!
        Me.FooterCell6.Name = "FooterCell6"
        Me.FooterCell6.Text = "FooterCell6"
        Me.FooterCell6.Weight = 0.2288065537517184R
        '
        'GroupHeaderCell5
        '
        Me.GroupHeaderCell5.CanGrow = False
        Me.GroupHeaderCell5.Dpi = 254.0!
        Me.GroupHeaderCell5.Name = "GroupHeaderCell5"
        Me.GroupHeaderCell5.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell5.Text = "DATE   TIME"
        Me.GroupHeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupHeaderCell5.Weight = 0.21536290691872598R
        '
        'FooterCell7
        '
        Me.FooterCell7.CanGrow = False
        Me.FooterCell7.Dpi = 254.0!
        Me.FooterCell7.Name = "a_nomor"
        Me.FooterCell7.Text = "PENERIMA"
        Me.FooterCell7.Weight = 0.34155157308976136R
        '
        'GroupHeaderCell6
        '
        Me.GroupHeaderCell6.CanGrow = False
        Me.GroupHeaderCell6.Dpi = 254.0!
        Me.GroupHeaderCell6.Name = "GroupHeaderCell6"
        Me.GroupHeaderCell6.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell6.Text = "CREATED   BY"
        Me.GroupHeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupHeaderCell6.Weight = 0.3304497449418815R
        '
        'GroupHeaderCell7
        '
        Me.GroupHeaderCell7.CanGrow = False
        Me.GroupHeaderCell7.Dpi = 254.0!
        Me.GroupHeaderCell7.Name = "GroupHeaderCell7"
        Me.GroupHeaderCell7.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell7.Text = "GroupHeaderCell7"
        Me.GroupHeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupHeaderCell7.Weight = 0.29086983697976776R
        '
        'FooterCell8
        '
        Me.FooterCell8.CanGrow = False
        Me.FooterCell8.Dpi = 254.0!
        Me.FooterCell8.Name = "FooterCell8"
        Me.FooterCell8.StylePriority.UseTextAlignment = False
        Me.FooterCell8.Text = "FooterCell8"
        Me.FooterCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.FooterCell8.Weight = 0.34622696086656035R
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SummaryLabel1, Me.TotalLabel3, Me.TotalLabel4, Me.TotalLabel2, Me.GroupRule1, Me.TotalLabel1})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 124.3542!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'SummaryLabel1
        '
        Me.SummaryLabel1.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel1.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "keterangan")})
        Me.SummaryLabel1.Dpi = 254.0!
        Me.SummaryLabel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2482.226!, 37.04167!)
        Me.SummaryLabel1.Name = "SummaryLabel1"
        Me.SummaryLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel1.SizeF = New System.Drawing.SizeF(289.7732!, 62.31249!)
        Me.SummaryLabel1.StylePriority.UseBackColor = False
        Me.SummaryLabel1.StylePriority.UseBorders = False
        Me.SummaryLabel1.StylePriority.UseFont = False
        Me.SummaryLabel1.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:dddd, dd-MMMM-yyyy}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SummaryLabel1.Summary = XrSummary3
        Me.SummaryLabel1.Text = "SummaryLabel1"
        Me.SummaryLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel3
        '
        Me.TotalLabel3.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel3.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "shift")})
        Me.TotalLabel3.Dpi = 254.0!
        Me.TotalLabel3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2232.177!, 37.04167!)
        Me.TotalLabel3.Name = "TotalLabel3"
        Me.TotalLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel3.SizeF = New System.Drawing.SizeF(248.7456!, 62.31249!)
        Me.TotalLabel3.StylePriority.UseBackColor = False
        Me.TotalLabel3.StylePriority.UseBorders = False
        Me.TotalLabel3.StylePriority.UseFont = False
        Me.TotalLabel3.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:dddd, dd-MMMM-yyyy}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TotalLabel3.Summary = XrSummary4
        Me.TotalLabel3.Text = "TotalLabel3"
        Me.TotalLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel4
        '
        Me.TotalLabel4.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel4.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tgl_ttd")})
        Me.TotalLabel4.Dpi = 254.0!
        Me.TotalLabel4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel4.LocationFloat = New DevExpress.Utils.PointFloat(1654.482!, 37.04167!)
        Me.TotalLabel4.Name = "TotalLabel4"
        Me.TotalLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel4.SizeF = New System.Drawing.SizeF(293.6193!, 62.31249!)
        Me.TotalLabel4.StylePriority.UseBackColor = False
        Me.TotalLabel4.StylePriority.UseBorders = False
        Me.TotalLabel4.StylePriority.UseFont = False
        Me.TotalLabel4.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:dddd, dd-MMMM-yyyy}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TotalLabel4.Summary = XrSummary5
        Me.TotalLabel4.Text = "TotalLabel4"
        Me.TotalLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel2
        '
        Me.TotalLabel2.Dpi = 254.0!
        Me.TotalLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1219.729!, 37.04167!)
        Me.TotalLabel2.Name = "TotalLabel2"
        Me.TotalLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel2.SizeF = New System.Drawing.SizeF(354.5416!, 62.31249!)
        Me.TotalLabel2.StylePriority.UseFont = False
        Me.TotalLabel2.Text = "TotalLabel2"
        '
        'GroupRule1
        '
        Me.GroupRule1.Dpi = 254.0!
        Me.GroupRule1.LineWidth = 3.0!
        Me.GroupRule1.LocationFloat = New DevExpress.Utils.PointFloat(1547.813!, 18.52091!)
        Me.GroupRule1.Name = "GroupRule1"
        Me.GroupRule1.SizeF = New System.Drawing.SizeF(1235.0!, 5.0!)
        '
        'TotalLabel1
        '
        Me.TotalLabel1.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel1.Borders = CType(15, DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nama_admin")})
        Me.TotalLabel1.Dpi = 254.0!
        Me.TotalLabel1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1948.101!, 37.04167!)
        Me.TotalLabel1.Name = "TotalLabel1"
        Me.TotalLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel1.SizeF = New System.Drawing.SizeF(284.0754!, 62.31249!)
        Me.TotalLabel1.StylePriority.UseBackColor = False
        Me.TotalLabel1.StylePriority.UseBorders = False
        Me.TotalLabel1.StylePriority.UseFont = False
        Me.TotalLabel1.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:dddd, dd-MMMM-yyyy}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TotalLabel1.Summary = XrSummary6
        Me.TotalLabel1.Text = "TotalLabel1"
        Me.TotalLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SecondGroupHeaderBand
        '
        Me.SecondGroupHeaderBand.Dpi = 254.0!
        Me.SecondGroupHeaderBand.HeightF = 0.0!
        Me.SecondGroupHeaderBand.Name = "GroupHeader2"
        '
        'SecondGroupFooterBand
        '
        Me.SecondGroupFooterBand.Dpi = 254.0!
        Me.SecondGroupFooterBand.HeightF = 0.0!
        Me.SecondGroupFooterBand.Name = "GroupFooter2"
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 79.375!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = ""
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ControlStyle
        '
        Me.ControlStyle.Name = "Style1"
        '
        'CalculatedField
        '
        Me.CalculatedField.DataMember = "v_izin_keluar_petugas"
        Me.CalculatedField.Expression = "[c_nama_admin] "
        Me.CalculatedField.Name = "CalcPetugas"
        '
        'GroupedSalesReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.DetailReportBand, Me.SecondGroupHeaderBand, Me.SecondGroupFooterBand, Me.PageFooterBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Izin Keluar"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(103, 69, 48, 95)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FirstParameter, Me.SecondParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle})
        Me.Version = "9.1"
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents NestedTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents NestedTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents TotalLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRule1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TotalLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRule2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ControlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents BodyLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterRule As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents SummaryLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FirstParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SecondParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents HeaderLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel4 As DevExpress.XtraReports.UI.XRLabel
End Class
