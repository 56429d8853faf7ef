Partial Public NotInheritable Class DesignedReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the ReportDesigner
    'It can be modified using the ReportDesigner.  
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DesignedReport3))
        Me.detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.label25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line3 = New DevExpress.XtraReports.UI.XRLine()
        Me.label21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.topMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.bottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.reportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.reportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.detailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.nestedDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.table4 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell152 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell52 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell72 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell182 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.table2 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell82 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell122 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell222 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.panel = New DevExpress.XtraReports.UI.XRPanel()
        Me.label26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.parameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.label27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.parameter2 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.label29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.groupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label42 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line = New DevExpress.XtraReports.UI.XRLine()
        Me.label = New DevExpress.XtraReports.UI.XRLabel()
        Me.detailReport2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.nestedDetail2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.table = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell132 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell142 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell162 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell172 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell232 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell242 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.topLine = New DevExpress.XtraReports.UI.XRLine()
        Me.table3 = New DevExpress.XtraReports.UI.XRTable()
        Me.tableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.tableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell42 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell92 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell102 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.tableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.groupFooter3 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.label30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.line22 = New DevExpress.XtraReports.UI.XRLine()
        Me.label31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.rowLine = New DevExpress.XtraReports.UI.XRLine()
        Me.groupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.groupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.pageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.pageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.controlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.calculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.table4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.table3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'detail
        '
        Me.detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label25, Me.label24, Me.line3, Me.label21, Me.label22, Me.label19, Me.label20, Me.label18, Me.label16, Me.label17, Me.label6, Me.label7, Me.label8, Me.label9, Me.label10, Me.label11, Me.label12, Me.label13, Me.label14, Me.label15, Me.line2})
        Me.detail.Dpi = 254.0!
        Me.detail.HeightF = 362.75!
        Me.detail.Name = "Detail"
        Me.detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.detail.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'label25
        '
        Me.label25.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label25.Dpi = 254.0!
        Me.label25.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label25.LocationFloat = New DevExpress.Utils.PointFloat(2266.882!, 232.8333!)
        Me.label25.Name = "XrLabel34"
        Me.label25.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label25.SizeF = New System.Drawing.SizeF(241.3689!, 55.56248!)
        Me.label25.StylePriority.UseBorders = False
        Me.label25.StylePriority.UseFont = False
        Me.label25.StylePriority.UseTextAlignment = False
        Me.label25.Text = "ccCap"
        Me.label25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label24
        '
        Me.label24.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.c_cap", "{0:N2}")})
        Me.label24.Dpi = 254.0!
        Me.label24.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label24.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 232.8333!)
        Me.label24.Name = "XrLabel14"
        Me.label24.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label24.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.label24.StylePriority.UseFont = False
        Me.label24.StylePriority.UseTextAlignment = False
        Me.label24.Text = "txtNomCategoria1"
        Me.label24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'line3
        '
        Me.line3.Dpi = 254.0!
        Me.line3.LineWidth = 3
        Me.line3.LocationFloat = New DevExpress.Utils.PointFloat(2180.167!, 288.3958!)
        Me.line3.Name = "XrLine1"
        Me.line3.SizeF = New System.Drawing.SizeF(605.896!, 5.0!)
        '
        'label21
        '
        Me.label21.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.desListino2", "{0:N2}")})
        Me.label21.Dpi = 254.0!
        Me.label21.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label21.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 114.9584!)
        Me.label21.Name = "XrLabel21"
        Me.label21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label21.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.label21.StylePriority.UseFont = False
        Me.label21.StylePriority.UseTextAlignment = False
        Me.label21.Text = "XrLabel19"
        Me.label21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label22
        '
        Me.label22.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label22.Dpi = 254.0!
        Me.label22.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label22.LocationFloat = New DevExpress.Utils.PointFloat(2508.251!, 59.39584!)
        Me.label22.Name = "XrLabel15"
        Me.label22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label22.SizeF = New System.Drawing.SizeF(264.5811!, 55.5625!)
        Me.label22.StylePriority.UseBorders = False
        Me.label22.StylePriority.UseFont = False
        Me.label22.Text = "ccListino2"
        '
        'label19
        '
        Me.label19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.c_forn", "{0:N2}")})
        Me.label19.Dpi = 254.0!
        Me.label19.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.label19.LocationFloat = New DevExpress.Utils.PointFloat(2495.021!, 301.8958!)
        Me.label19.Name = "XrLabel13"
        Me.label19.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label19.SizeF = New System.Drawing.SizeF(256.6475!, 55.56253!)
        Me.label19.StylePriority.UseFont = False
        Me.label19.StylePriority.UseTextAlignment = False
        Me.label19.Text = "txtNomCategoria1"
        Me.label19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label20
        '
        Me.label20.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label20.Dpi = 254.0!
        Me.label20.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label20.LocationFloat = New DevExpress.Utils.PointFloat(2207.395!, 301.8958!)
        Me.label20.Name = "XrLabel26"
        Me.label20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label20.SizeF = New System.Drawing.SizeF(273.5276!, 55.5625!)
        Me.label20.StylePriority.UseBorders = False
        Me.label20.StylePriority.UseFont = False
        Me.label20.Text = "Tipo Ordine"
        '
        'label18
        '
        Me.label18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.nomcate1")})
        Me.label18.Dpi = 254.0!
        Me.label18.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label18.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 201.3541!)
        Me.label18.Multiline = True
        Me.label18.Name = "XRLabel1"
        Me.label18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label18.SizeF = New System.Drawing.SizeF(2084.046!, 55.56256!)
        Me.label18.StylePriority.UseFont = False
        Me.label18.Text = "XrLabel4"
        '
        'label16
        '
        Me.label16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.cod_pro", "{0:N2}")})
        Me.label16.Dpi = 254.0!
        Me.label16.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label16.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 170.5209!)
        Me.label16.Name = "txtNomCategoria1"
        Me.label16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label16.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.label16.StylePriority.UseFont = False
        Me.label16.StylePriority.UseTextAlignment = False
        Me.label16.Text = "txtNomCategoria1"
        Me.label16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label17
        '
        Me.label17.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label17.Dpi = 254.0!
        Me.label17.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label17.LocationFloat = New DevExpress.Utils.PointFloat(2303.924!, 170.5208!)
        Me.label17.Name = "XrLabel2"
        Me.label17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label17.SizeF = New System.Drawing.SizeF(204.3271!, 55.5625!)
        Me.label17.StylePriority.UseBorders = False
        Me.label17.StylePriority.UseFont = False
        Me.label17.StylePriority.UseTextAlignment = False
        Me.label17.Text = "Articolo"
        Me.label17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label6
        '
        Me.label6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.Des_linOut")})
        Me.label6.Dpi = 254.0!
        Me.label6.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label6.LocationFloat = New DevExpress.Utils.PointFloat(2131.521!, 114.9583!)
        Me.label6.Name = "XrLabel4"
        Me.label6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label6.SizeF = New System.Drawing.SizeF(200.0465!, 55.56255!)
        Me.label6.StylePriority.UseFont = False
        Me.label6.StylePriority.UseTextAlignment = False
        Me.label6.Text = "XrLabel4"
        Me.label6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label7
        '
        Me.label7.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label7.Dpi = 254.0!
        Me.label7.LocationFloat = New DevExpress.Utils.PointFloat(2112.563!, 59.39584!)
        Me.label7.Name = "XrLabel5"
        Me.label7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label7.SizeF = New System.Drawing.SizeF(219.0054!, 55.5625!)
        Me.label7.StylePriority.UseBorders = False
        Me.label7.Text = "ccLinOut"
        '
        'label8
        '
        Me.label8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.des_marc")})
        Me.label8.Dpi = 254.0!
        Me.label8.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label8.LocationFloat = New DevExpress.Utils.PointFloat(621.3229!, 129.6459!)
        Me.label8.Name = "XrLabel6"
        Me.label8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label8.SizeF = New System.Drawing.SizeF(243.5659!, 55.56253!)
        Me.label8.StylePriority.UseFont = False
        Me.label8.Text = "XrLabel6"
        '
        'label9
        '
        Me.label9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.des_cate")})
        Me.label9.Dpi = 254.0!
        Me.label9.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label9.LocationFloat = New DevExpress.Utils.PointFloat(864.8887!, 129.6459!)
        Me.label9.Name = "XrLabel7"
        Me.label9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label9.SizeF = New System.Drawing.SizeF(1225.636!, 55.56253!)
        Me.label9.StylePriority.UseFont = False
        Me.label9.Text = "XrLabel7"
        '
        'label10
        '
        Me.label10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label10.Dpi = 254.0!
        Me.label10.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 129.6459!)
        Me.label10.Name = "XrLabel8"
        Me.label10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label10.SizeF = New System.Drawing.SizeF(614.8438!, 55.5625!)
        Me.label10.StylePriority.UseBorders = False
        Me.label10.Text = "Ditta:"
        '
        'label11
        '
        Me.label11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label11.Dpi = 254.0!
        Me.label11.LocationFloat = New DevExpress.Utils.PointFloat(2333.626!, 59.3958!)
        Me.label11.Name = "XrLabel18"
        Me.label11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label11.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.label11.StylePriority.UseBorders = False
        Me.label11.Text = CallerVerifier.GetString2(-1142416047)
        '
        'label12
        '
        Me.label12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.c_linOut", "{0:N2}")})
        Me.label12.Dpi = 254.0!
        Me.label12.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label12.LocationFloat = New DevExpress.Utils.PointFloat(2331.568!, 114.9583!)
        Me.label12.Name = "XrLabel19"
        Me.label12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label12.SizeF = New System.Drawing.SizeF(176.6829!, 55.56252!)
        Me.label12.StylePriority.UseFont = False
        Me.label12.StylePriority.UseTextAlignment = False
        Me.label12.Text = "XrLabel19"
        Me.label12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label13
        '
        Me.label13.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label13.Dpi = 254.0!
        Me.label13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.label13.LocationFloat = New DevExpress.Utils.PointFloat(12.78071!, 59.39584!)
        Me.label13.Name = "XrLabel20"
        Me.label13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label13.SizeF = New System.Drawing.SizeF(350.5733!, 55.5625!)
        Me.label13.StylePriority.UseBorders = False
        Me.label13.StylePriority.UseFont = False
        Me.label13.Text = "Linea"
        '
        'label14
        '
        Me.label14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor.cod_mod")})
        Me.label14.Dpi = 254.0!
        Me.label14.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.label14.LocationFloat = New DevExpress.Utils.PointFloat(363.3541!, 59.39584!)
        Me.label14.Name = "XrLabel22"
        Me.label14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label14.SizeF = New System.Drawing.SizeF(1727.171!, 55.56255!)
        Me.label14.StylePriority.UseFont = False
        Me.label14.Text = "XrLabel22"
        '
        'label15
        '
        Me.label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.label15.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label15.Dpi = 254.0!
        Me.label15.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label15.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.label15.Name = "XrLabel23"
        Me.label15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label15.SizeF = New System.Drawing.SizeF(2779.865!, 59.39584!)
        Me.label15.StylePriority.UseBackColor = False
        Me.label15.StylePriority.UseBorders = False
        Me.label15.StylePriority.UseFont = False
        Me.label15.StylePriority.UseTextAlignment = False
        Me.label15.Text = "Condizioni di vendita (No IVA)"
        Me.label15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'line2
        '
        Me.line2.Dpi = 254.0!
        Me.line2.LineWidth = 3
        Me.line2.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 357.4583!)
        Me.line2.Name = "XrLabel25"
        Me.line2.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
        '
        'topMargin
        '
        Me.topMargin.Dpi = 254.0!
        Me.topMargin.HeightF = 48.0!
        Me.topMargin.Name = "TopMarginBand1"
        Me.topMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.topMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'bottomMargin
        '
        Me.bottomMargin.Dpi = 254.0!
        Me.bottomMargin.HeightF = 95.02084!
        Me.bottomMargin.Name = "BottomMarginBand1"
        Me.bottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.bottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'reportHeader
        '
        Me.reportHeader.Dpi = 254.0!
        Me.reportHeader.HeightF = 0.0!
        Me.reportHeader.Name = "ReportHeader"
        '
        'reportFooter
        '
        Me.reportFooter.Dpi = 254.0!
        Me.reportFooter.HeightF = 34.39583!
        Me.reportFooter.Name = "ReportFooter"
        '
        'detailReport
        '
        Me.detailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.nestedDetail, Me.groupHeader, Me.groupFooter, Me.detailReport2})
        Me.detailReport.DataMember = "tabSolbetor2"
        Me.detailReport.Dpi = 254.0!
        Me.detailReport.Level = 0
        Me.detailReport.Name = "DetailReport"
        Me.detailReport.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'nestedDetail
        '
        Me.nestedDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table4, Me.table2})
        Me.nestedDetail.Dpi = 254.0!
        Me.nestedDetail.HeightF = 150.8123!
        Me.nestedDetail.Name = "Detail1"
        '
        'table4
        '
        Me.table4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.table4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.table4.Dpi = 254.0!
        Me.table4.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 97.89568!)
        Me.table4.Name = "XrTable2"
        Me.table4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow4})
        Me.table4.SizeF = New System.Drawing.SizeF(2773.386!, 52.91667!)
        Me.table4.StylePriority.UseBorders = False
        '
        'tableRow4
        '
        Me.tableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell, Me.tableCell22, Me.tableCell23, Me.tableCell3, Me.tableCell4, Me.tableCell152, Me.tableCell16, Me.tableCell52, Me.tableCell17, Me.tableCell6, Me.tableCell72, Me.tableCell182})
        Me.tableRow4.Dpi = 254.0!
        Me.tableRow4.Name = "XrTableRow2"
        Me.tableRow4.Weight = 1.0R
        '
        'tableCell
        '
        Me.tableCell.CanGrow = False
        Me.tableCell.Dpi = 254.0!
        Me.tableCell.Name = "XrTableCell1"
        Me.tableCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.tableCell.Summary = XrSummary1
        Me.tableCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell.Weight = 0.10217528349213717R
        '
        'tableCell22
        '
        Me.tableCell22.CanGrow = False
        Me.tableCell22.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.cod_pro", "")})
        Me.tableCell22.Dpi = 254.0!
        Me.tableCell22.Name = "XrTableCell28"
        Me.tableCell22.StylePriority.UseTextAlignment = False
        Me.tableCell22.Text = "XrTableCell28"
        Me.tableCell22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell22.Weight = 0.20953677740795676R
        '
        'tableCell23
        '
        Me.tableCell23.CanGrow = False
        Me.tableCell23.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.cod_fame")})
        Me.tableCell23.Dpi = 254.0!
        Me.tableCell23.Name = "XrTableCell5"
        Me.tableCell23.StylePriority.UseTextAlignment = False
        Me.tableCell23.Text = "XrTableCell5"
        Me.tableCell23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell23.Weight = 0.10375802969621646R
        '
        'tableCell3
        '
        Me.tableCell3.CanGrow = False
        Me.tableCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.des_art")})
        Me.tableCell3.Dpi = 254.0!
        Me.tableCell3.Multiline = True
        Me.tableCell3.Name = "XrTableCell9"
        Me.tableCell3.Text = "XrTableCell9"
        Me.tableCell3.Weight = 0.6130505157928555R
        '
        'tableCell4
        '
        Me.tableCell4.CanGrow = False
        Me.tableCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.fo_dep")})
        Me.tableCell4.Dpi = 254.0!
        Me.tableCell4.Name = "XrTableCell11"
        Me.tableCell4.Text = "XrTableCell11"
        Me.tableCell4.Weight = 0.18400892259052437R
        '
        'tableCell152
        '
        Me.tableCell152.CanGrow = False
        Me.tableCell152.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.no_l")})
        Me.tableCell152.Dpi = 254.0!
        Me.tableCell152.Name = "XrTableCell13"
        Me.tableCell152.StylePriority.UseTextAlignment = False
        Me.tableCell152.Text = "XrTableCell13"
        Me.tableCell152.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell152.Weight = 0.19359549911377655R
        '
        'tableCell16
        '
        Me.tableCell16.CanGrow = False
        Me.tableCell16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.coeff_Cn", "{0:N2}")})
        Me.tableCell16.Dpi = 254.0!
        Me.tableCell16.Name = "XrTableCell99"
        Me.tableCell16.StylePriority.UseTextAlignment = False
        Me.tableCell16.Text = "XrTableCell99"
        Me.tableCell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell16.Weight = 0.21843887777098092R
        '
        'tableCell52
        '
        Me.tableCell52.CanGrow = False
        Me.tableCell52.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.sc_agg_Out", "{0:N2}")})
        Me.tableCell52.Dpi = 254.0!
        Me.tableCell52.Name = "XrTableCell24"
        Me.tableCell52.StylePriority.UseTextAlignment = False
        Me.tableCell52.Text = "XrTableCell24"
        Me.tableCell52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell52.Weight = 0.20560426714952076R
        '
        'tableCell17
        '
        Me.tableCell17.CanGrow = False
        Me.tableCell17.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.qta_in", "{0:N2}")})
        Me.tableCell17.Dpi = 254.0!
        Me.tableCell17.Name = "XrTableCell15"
        Me.tableCell17.StylePriority.UseTextAlignment = False
        Me.tableCell17.Text = "XrTableCell15"
        Me.tableCell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell17.Weight = 0.32607500947705886R
        '
        'tableCell6
        '
        Me.tableCell6.CanGrow = False
        Me.tableCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.prz_n")})
        Me.tableCell6.Dpi = 254.0!
        Me.tableCell6.Name = "XrTableCell17"
        Me.tableCell6.StylePriority.UseTextAlignment = False
        Me.tableCell6.Text = "XrTableCell17"
        Me.tableCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell6.Weight = 0.315476244850024R
        '
        'tableCell72
        '
        Me.tableCell72.CanGrow = False
        Me.tableCell72.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.Importo", "{0:N2}")})
        Me.tableCell72.Dpi = 254.0!
        Me.tableCell72.Name = "XrTableCell19"
        Me.tableCell72.StylePriority.UseTextAlignment = False
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.tableCell72.Summary = XrSummary2
        Me.tableCell72.Text = "XrTableCell19"
        Me.tableCell72.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell72.Weight = 0.2776892640667353R
        '
        'tableCell182
        '
        Me.tableCell182.CanGrow = False
        Me.tableCell182.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568853), "{0:N2}")})
        Me.tableCell182.Dpi = 254.0!
        Me.tableCell182.Name = CallerVerifier.GetString2(-1144178569)
        Me.tableCell182.StylePriority.UseTextAlignment = False
        Me.tableCell182.Text = CallerVerifier.GetString2(-1144178569)
        Me.tableCell182.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell182.Weight = 0.3305390100418384R
        '
        'table2
        '
        Me.table2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.table2.BackColor = System.Drawing.Color.LightGray
        Me.table2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.table2.Dpi = 254.0!
        Me.table2.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.table2.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 0.0!)
        Me.table2.Name = "XrTable3"
        Me.table2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow2})
        Me.table2.SizeF = New System.Drawing.SizeF(2773.386!, 97.89574!)
        Me.table2.StylePriority.UseBackColor = False
        Me.table2.StylePriority.UseBorders = False
        Me.table2.StylePriority.UseFont = False
        Me.table2.StylePriority.UseTextAlignment = False
        Me.table2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'tableRow2
        '
        Me.tableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell82, Me.tableCell9, Me.tableCell24, Me.tableCell10, Me.tableCell26, Me.tableCell19, Me.tableCell27, Me.tableCell122, Me.tableCell21, Me.tableCell13, Me.tableCell14, Me.tableCell222})
        Me.tableRow2.Dpi = 254.0!
        Me.tableRow2.Name = "XrTableRow3"
        Me.tableRow2.Weight = 1.0R
        '
        'tableCell82
        '
        Me.tableCell82.CanGrow = False
        Me.tableCell82.Dpi = 254.0!
        Me.tableCell82.Name = "XrTableCell29"
        Me.tableCell82.Text = CallerVerifier.GetString2(-1144376843)
        Me.tableCell82.Weight = 0.10702486046356757R
        '
        'tableCell9
        '
        Me.tableCell9.CanGrow = False
        Me.tableCell9.Dpi = 254.0!
        Me.tableCell9.Name = "XrTableCell39"
        Me.tableCell9.Text = "Codice"
        Me.tableCell9.Weight = 0.2194820149082609R
        '
        'tableCell24
        '
        Me.tableCell24.CanGrow = False
        Me.tableCell24.Dpi = 254.0!
        Me.tableCell24.Name = "XrTableCell3"
        Me.tableCell24.Text = "Modello"
        Me.tableCell24.Weight = 0.10868274139380824R
        '
        'tableCell10
        '
        Me.tableCell10.CanGrow = False
        Me.tableCell10.Dpi = 254.0!
        Me.tableCell10.Name = "XrTableCell6"
        Me.tableCell10.Text = "Descrizione"
        Me.tableCell10.Weight = 0.642147845405231R
        '
        'tableCell26
        '
        Me.tableCell26.CanGrow = False
        Me.tableCell26.Dpi = 254.0!
        Me.tableCell26.Name = "XrTableCell10"
        Me.tableCell26.Text = "Deposito"
        Me.tableCell26.Weight = 0.1927425730574315R
        '
        'tableCell19
        '
        Me.tableCell19.CanGrow = False
        Me.tableCell19.Dpi = 254.0!
        Me.tableCell19.Name = "XrTableCell12"
        Me.tableCell19.Text = "N/L"
        Me.tableCell19.Weight = 0.20278416702045823R
        '
        'tableCell27
        '
        Me.tableCell27.CanGrow = False
        Me.tableCell27.Dpi = 254.0!
        Me.tableCell27.Name = "XrTableCell20"
        Me.tableCell27.Text = "Coeff_Cn"
        Me.tableCell27.Weight = 0.2288065537517184R
        '
        'tableCell122
        '
        Me.tableCell122.CanGrow = False
        Me.tableCell122.Dpi = 254.0!
        Me.tableCell122.Name = "XrTableCell14"
        Me.tableCell122.StylePriority.UseTextAlignment = False
        Me.tableCell122.Text = CallerVerifier.GetString2(-1142416047)
        Me.tableCell122.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell122.Weight = 0.21536290691872598R
        '
        'tableCell21
        '
        Me.tableCell21.CanGrow = False
        Me.tableCell21.Dpi = 254.0!
        Me.tableCell21.Name = "XrTableCell8"
        Me.tableCell21.Text = "ccListino2"
        Me.tableCell21.Weight = 0.34155157308976136R
        '
        'tableCell13
        '
        Me.tableCell13.CanGrow = False
        Me.tableCell13.Dpi = 254.0!
        Me.tableCell13.Name = "XrTableCell2"
        Me.tableCell13.StylePriority.UseTextAlignment = False
        Me.tableCell13.Text = "Articolo"
        Me.tableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell13.Weight = 0.3304497449418815R
        '
        'tableCell14
        '
        Me.tableCell14.CanGrow = False
        Me.tableCell14.Dpi = 254.0!
        Me.tableCell14.Name = "XrTableCell16"
        Me.tableCell14.StylePriority.UseTextAlignment = False
        Me.tableCell14.Text = "N/M"
        Me.tableCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell14.Weight = 0.29086983697976776R
        '
        'tableCell222
        '
        Me.tableCell222.CanGrow = False
        Me.tableCell222.Dpi = 254.0!
        Me.tableCell222.Name = "XrTableCell4"
        Me.tableCell222.StylePriority.UseTextAlignment = False
        Me.tableCell222.Text = CallerVerifier.GetString2(-1142569548)
        Me.tableCell222.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell222.Weight = 0.34622696086656035R
        '
        'groupHeader
        '
        Me.groupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.panel, Me.label5})
        Me.groupHeader.Dpi = 254.0!
        Me.groupHeader.HeightF = 103.1875!
        Me.groupHeader.Name = "GroupHeader1"
        '
        'panel
        '
        Me.panel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.panel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label26, Me.label27, Me.label28, Me.label29})
        Me.panel.Dpi = 254.0!
        Me.panel.LocationFloat = New DevExpress.Utils.PointFloat(1793.875!, 15.875!)
        Me.panel.Name = "XrPanel1"
        Me.panel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.panel.StylePriority.UseBorders = False
        '
        'label26
        '
        Me.label26.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label26.CanGrow = False
        Me.label26.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.parameter, "Text", "")})
        Me.label26.Dpi = 254.0!
        Me.label26.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label26.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.label26.Name = "txtName"
        Me.label26.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label26.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.label26.StylePriority.UseBorders = False
        Me.label26.StylePriority.UseFont = False
        Me.label26.Text = "NomeOrdinante"
        '
        'parameter
        '
        Me.parameter.Description = "xrSqlName2"
        Me.parameter.Name = "xrSqlName2"
        Me.parameter.Type = GetType(Date)
        Me.parameter.Value = New Date(2012, 10, 26, 22, 19, 35, 859)
        Me.parameter.Visible = False
        '
        'label27
        '
        Me.label27.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label27.Dpi = 254.0!
        Me.label27.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.label27.Name = "XrLabel17"
        Me.label27.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label27.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.label27.StylePriority.UseBorders = False
        Me.label27.Text = "<b>Nome:</b>"
        '
        'label28
        '
        Me.label28.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label28.CanGrow = False
        Me.label28.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.parameter2, "Text", "")})
        Me.label28.Dpi = 254.0!
        Me.label28.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.label28.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.label28.Name = "xrLabV1"
        Me.label28.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label28.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.label28.StylePriority.UseBorders = False
        Me.label28.StylePriority.UseFont = False
        Me.label28.Text = "xrLabV1"
        '
        'parameter2
        '
        Me.parameter2.Description = "xrSqlNameRef"
        Me.parameter2.Name = "xrSqlNameRef"
        Me.parameter2.Type = GetType(Date)
        Me.parameter2.Value = New Date(2012, 10, 26, 22, 20, 12, 703)
        Me.parameter2.Visible = False
        '
        'label29
        '
        Me.label29.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.label29.Dpi = 254.0!
        Me.label29.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.label29.Name = "LabTitoloName"
        Me.label29.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label29.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.label29.StylePriority.UseBorders = False
        Me.label29.Text = CallerVerifier.GetString2(-1144179776)
        '
        'label5
        '
        Me.label5.Dpi = 254.0!
        Me.label5.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.label5.LocationFloat = New DevExpress.Utils.PointFloat(961.3124!, 15.875!)
        Me.label5.Name = "txtAliquotaIva"
        Me.label5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label5.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.label5.StylePriority.UseFont = False
        Me.label5.StylePriority.UseTextAlignment = False
        Me.label5.Text = "Aliquota :%"
        Me.label5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'groupFooter
        '
        Me.groupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label23, Me.label32, Me.label42, Me.label2, Me.line, Me.label})
        Me.groupFooter.Dpi = 254.0!
        Me.groupFooter.HeightF = 121.7083!
        Me.groupFooter.Name = "GroupFooter1"
        '
        'label23
        '
        Me.label23.BackColor = System.Drawing.Color.LightGray
        Me.label23.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label23.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568853))})
        Me.label23.Dpi = 254.0!
        Me.label23.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.label23.LocationFloat = New DevExpress.Utils.PointFloat(2482.226!, 37.04167!)
        Me.label23.Name = "XrLabel3"
        Me.label23.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label23.SizeF = New System.Drawing.SizeF(289.7732!, 62.31249!)
        Me.label23.StylePriority.UseBackColor = False
        Me.label23.StylePriority.UseBorders = False
        Me.label23.StylePriority.UseFont = False
        Me.label23.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:N2}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label23.Summary = XrSummary3
        Me.label23.Text = "XrLabel3"
        Me.label23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label32
        '
        Me.label32.BackColor = System.Drawing.Color.LightGray
        Me.label32.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label32.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.Importo")})
        Me.label32.Dpi = 254.0!
        Me.label32.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.label32.LocationFloat = New DevExpress.Utils.PointFloat(2232.177!, 37.04167!)
        Me.label32.Name = "XRLabel12"
        Me.label32.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label32.SizeF = New System.Drawing.SizeF(248.7456!, 62.31249!)
        Me.label32.StylePriority.UseBackColor = False
        Me.label32.StylePriority.UseBorders = False
        Me.label32.StylePriority.UseFont = False
        Me.label32.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:N2}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label32.Summary = XrSummary4
        Me.label32.Text = "XRLabel12"
        Me.label32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label42
        '
        Me.label42.BackColor = System.Drawing.Color.LightGray
        Me.label42.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label42.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.qta_in")})
        Me.label42.Dpi = 254.0!
        Me.label42.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.label42.LocationFloat = New DevExpress.Utils.PointFloat(1654.482!, 37.04167!)
        Me.label42.Name = "XrLabel9"
        Me.label42.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label42.SizeF = New System.Drawing.SizeF(293.6193!, 62.31249!)
        Me.label42.StylePriority.UseBackColor = False
        Me.label42.StylePriority.UseBorders = False
        Me.label42.StylePriority.UseFont = False
        Me.label42.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:N2}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label42.Summary = XrSummary5
        Me.label42.Text = "XrLabel9"
        Me.label42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label2
        '
        Me.label2.Dpi = 254.0!
        Me.label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label2.LocationFloat = New DevExpress.Utils.PointFloat(1283.233!, 34.39583!)
        Me.label2.Name = "XrLabel1"
        Me.label2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label2.SizeF = New System.Drawing.SizeF(354.5416!, 62.31249!)
        Me.label2.StylePriority.UseFont = False
        Me.label2.Text = "Totale Linea:"
        '
        'line
        '
        Me.line.Dpi = 254.0!
        Me.line.LineWidth = 3
        Me.line.LocationFloat = New DevExpress.Utils.PointFloat(1290.444!, 13.22917!)
        Me.line.Name = "XrLine7"
        Me.line.SizeF = New System.Drawing.SizeF(1481.556!, 7.645835!)
        '
        'label
        '
        Me.label.BackColor = System.Drawing.Color.LightGray
        Me.label.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tabSolbetor2.prz_n")})
        Me.label.Dpi = 254.0!
        Me.label.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.label.LocationFloat = New DevExpress.Utils.PointFloat(1948.101!, 37.04167!)
        Me.label.Name = "XrLabel116"
        Me.label.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label.SizeF = New System.Drawing.SizeF(284.0754!, 62.31249!)
        Me.label.StylePriority.UseBackColor = False
        Me.label.StylePriority.UseBorders = False
        Me.label.StylePriority.UseFont = False
        Me.label.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:N2}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label.Summary = XrSummary6
        Me.label.Text = "XrLabel116"
        Me.label.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'detailReport2
        '
        Me.detailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.nestedDetail2, Me.groupHeader3, Me.groupFooter3})
        Me.detailReport2.DataMember = "tabSolbetor1"
        Me.detailReport2.Dpi = 254.0!
        Me.detailReport2.Level = 0
        Me.detailReport2.Name = "DetailReport1"
        '
        'nestedDetail2
        '
        Me.nestedDetail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.table})
        Me.nestedDetail2.Dpi = 254.0!
        Me.nestedDetail2.HeightF = 52.91667!
        Me.nestedDetail2.Name = "Detail2"
        '
        'table
        '
        Me.table.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.table.BorderColor = System.Drawing.Color.Gray
        Me.table.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.table.Dpi = 254.0!
        Me.table.LocationFloat = New DevExpress.Utils.PointFloat(31.75!, 0.0!)
        Me.table.Name = "XrTable4"
        Me.table.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow})
        Me.table.SizeF = New System.Drawing.SizeF(2729.593!, 52.91667!)
        Me.table.StylePriority.UseBorderColor = False
        Me.table.StylePriority.UseBorders = False
        '
        'tableRow
        '
        Me.tableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell132, Me.tableCell142, Me.tableCell15, Me.tableCell162, Me.tableCell172, Me.tableCell18, Me.tableCell28, Me.tableCell20, Me.tableCell29, Me.tableCell30, Me.tableCell232, Me.tableCell242})
        Me.tableRow.Dpi = 254.0!
        Me.tableRow.Name = "XrTableRow4"
        Me.tableRow.Weight = 1.0R
        '
        'tableCell132
        '
        Me.tableCell132.CanGrow = False
        Me.tableCell132.Dpi = 254.0!
        Me.tableCell132.Name = "XrTableCell59"
        Me.tableCell132.StylePriority.UseTextAlignment = False
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.tableCell132.Summary = XrSummary7
        Me.tableCell132.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell132.Weight = 0.1039919797114225R
        '
        'tableCell142
        '
        Me.tableCell142.CanGrow = False
        Me.tableCell142.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568499))})
        Me.tableCell142.Dpi = 254.0!
        Me.tableCell142.Name = "XrTableCell61"
        Me.tableCell142.StylePriority.UseTextAlignment = False
        Me.tableCell142.Text = "XrTableCell61"
        Me.tableCell142.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell142.Weight = 0.21432603401642578R
        '
        'tableCell15
        '
        Me.tableCell15.CanGrow = False
        Me.tableCell15.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568518))})
        Me.tableCell15.Dpi = 254.0!
        Me.tableCell15.Name = "XrTableCell63"
        Me.tableCell15.Text = "XrTableCell63"
        Me.tableCell15.Weight = 0.9954226588528614R
        '
        'tableCell162
        '
        Me.tableCell162.CanGrow = False
        Me.tableCell162.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568555))})
        Me.tableCell162.Dpi = 254.0!
        Me.tableCell162.Name = "XrTableCell65"
        Me.tableCell162.StylePriority.UseTextAlignment = False
        Me.tableCell162.Text = "XrTableCell65"
        Me.tableCell162.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell162.Weight = 0.12330180398508495R
        '
        'tableCell172
        '
        Me.tableCell172.CanGrow = False
        Me.tableCell172.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568650), CallerVerifier.GetString2(-1144795367))})
        Me.tableCell172.Dpi = 254.0!
        Me.tableCell172.Name = "XrTableCell67"
        Me.tableCell172.StylePriority.UseTextAlignment = False
        Me.tableCell172.Text = "XrTableCell67"
        Me.tableCell172.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell172.Weight = 0.17961908466483578R
        '
        'tableCell18
        '
        Me.tableCell18.CanGrow = False
        Me.tableCell18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568251), CallerVerifier.GetString2(-1144795367))})
        Me.tableCell18.Dpi = 254.0!
        Me.tableCell18.Name = "XrTableCell31"
        Me.tableCell18.StylePriority.UseTextAlignment = False
        Me.tableCell18.Text = "XrTableCell31"
        Me.tableCell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell18.Weight = 0.1997457230538337R
        '
        'tableCell28
        '
        Me.tableCell28.CanGrow = False
        Me.tableCell28.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568340), CallerVerifier.GetString2(-1144795367))})
        Me.tableCell28.Dpi = 254.0!
        Me.tableCell28.Name = "XrTableCell90"
        Me.tableCell28.StylePriority.UseTextAlignment = False
        Me.tableCell28.Text = "XrTableCell90"
        Me.tableCell28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell28.Weight = 0.2368992140793199R
        '
        'tableCell20
        '
        Me.tableCell20.CanGrow = False
        Me.tableCell20.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568443), "{0:N2}")})
        Me.tableCell20.Dpi = 254.0!
        Me.tableCell20.Name = "XrTableCell101"
        Me.tableCell20.StylePriority.UseTextAlignment = False
        Me.tableCell20.Text = "XrTableCell101"
        Me.tableCell20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell20.Weight = 0.14038487739451844R
        '
        'tableCell29
        '
        Me.tableCell29.CanGrow = False
        Me.tableCell29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142567978), "{0:N2}")})
        Me.tableCell29.Dpi = 254.0!
        Me.tableCell29.Name = "XrTableCell38"
        Me.tableCell29.StylePriority.UseTextAlignment = False
        Me.tableCell29.Text = "XrTableCell38"
        Me.tableCell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell29.Weight = 0.16260362561992722R
        '
        'tableCell30
        '
        Me.tableCell30.CanGrow = False
        Me.tableCell30.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568077), CallerVerifier.GetString2(-1144376801))})
        Me.tableCell30.Dpi = 254.0!
        Me.tableCell30.Name = "XrTableCell40"
        Me.tableCell30.StylePriority.UseTextAlignment = False
        Me.tableCell30.Text = "XrTableCell40"
        Me.tableCell30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.tableCell30.Weight = 0.09468043625727032R
        '
        'tableCell232
        '
        Me.tableCell232.CanGrow = False
        Me.tableCell232.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568140), "{0:N2}")})
        Me.tableCell232.Dpi = 254.0!
        Me.tableCell232.Name = "XrTableCell42"
        Me.tableCell232.StylePriority.UseTextAlignment = False
        Me.tableCell232.Text = "XrTableCell42"
        Me.tableCell232.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell232.Weight = 0.1780399738571209R
        '
        'tableCell242
        '
        Me.tableCell242.CanGrow = False
        Me.tableCell242.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142567717), "{0:N2}")})
        Me.tableCell242.Dpi = 254.0!
        Me.tableCell242.Name = CallerVerifier.GetString2(-1144179558)
        Me.tableCell242.StylePriority.UseTextAlignment = False
        XrSummary8.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.tableCell242.Summary = XrSummary8
        Me.tableCell242.Text = CallerVerifier.GetString2(-1144179558)
        Me.tableCell242.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.tableCell242.Weight = 0.23636603200546677R
        '
        'groupHeader3
        '
        Me.groupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.topLine, Me.table3})
        Me.groupHeader3.Dpi = 254.0!
        Me.groupHeader3.HeightF = 124.3542!
        Me.groupHeader3.Name = "GroupHeader3"
        '
        'topLine
        '
        Me.topLine.Dpi = 254.0!
        Me.topLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.topLine.LineWidth = 3
        Me.topLine.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 10.58333!)
        Me.topLine.Name = "XrLine2"
        Me.topLine.SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        '
        'table3
        '
        Me.table3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.table3.BackColor = System.Drawing.Color.Transparent
        Me.table3.BorderColor = System.Drawing.Color.Gray
        Me.table3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.table3.Dpi = 254.0!
        Me.table3.Font = New System.Drawing.Font("Times New Roman", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.table3.LocationFloat = New DevExpress.Utils.PointFloat(31.75!, 26.45833!)
        Me.table3.Name = "XrTable1"
        Me.table3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.tableRow3})
        Me.table3.SizeF = New System.Drawing.SizeF(2729.594!, 97.89567!)
        Me.table3.StylePriority.UseBackColor = False
        Me.table3.StylePriority.UseBorderColor = False
        Me.table3.StylePriority.UseBorders = False
        Me.table3.StylePriority.UseFont = False
        Me.table3.StylePriority.UseTextAlignment = False
        Me.table3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'tableRow3
        '
        Me.tableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.tableCell1, Me.tableCell2, Me.tableCell32, Me.tableCell42, Me.tableCell5, Me.tableCell33, Me.tableCell7, Me.tableCell8, Me.tableCell92, Me.tableCell102, Me.tableCell11, Me.tableCell12})
        Me.tableRow3.Dpi = 254.0!
        Me.tableRow3.Name = "XrTableRow1"
        Me.tableRow3.Weight = 1.0R
        '
        'tableCell1
        '
        Me.tableCell1.CanGrow = False
        Me.tableCell1.Dpi = 254.0!
        Me.tableCell1.Name = "XrTableCell22"
        Me.tableCell1.StylePriority.UseTextAlignment = False
        Me.tableCell1.Text = CallerVerifier.GetString2(-1144376843)
        Me.tableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell1.Weight = 0.10892779962988045R
        '
        'tableCell2
        '
        Me.tableCell2.CanGrow = False
        Me.tableCell2.Dpi = 254.0!
        Me.tableCell2.Name = "XrTableCell54"
        Me.tableCell2.StylePriority.UseTextAlignment = False
        Me.tableCell2.Text = "Consegna"
        Me.tableCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell2.Weight = 0.2244995803838031R
        '
        'tableCell32
        '
        Me.tableCell32.CanGrow = False
        Me.tableCell32.Dpi = 254.0!
        Me.tableCell32.Name = "XrTableCell55"
        Me.tableCell32.StylePriority.UseTextAlignment = False
        Me.tableCell32.Text = "Origine"
        Me.tableCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell32.Weight = 1.0426680532420463R
        '
        'tableCell42
        '
        Me.tableCell42.CanGrow = False
        Me.tableCell42.Dpi = 254.0!
        Me.tableCell42.Name = "XrTableCell56"
        Me.tableCell42.StylePriority.UseTextAlignment = False
        Me.tableCell42.Text = "Status"
        Me.tableCell42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell42.Weight = 0.1291533608961022R
        '
        'tableCell5
        '
        Me.tableCell5.CanGrow = False
        Me.tableCell5.Dpi = 254.0!
        Me.tableCell5.Name = "XrTableCell7"
        Me.tableCell5.StylePriority.UseTextAlignment = False
        Me.tableCell5.Text = "Tempo/Gg"
        Me.tableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell5.Weight = 0.18814508158450513R
        '
        'tableCell33
        '
        Me.tableCell33.CanGrow = False
        Me.tableCell33.Dpi = 254.0!
        Me.tableCell33.Name = "XrTableCell18"
        Me.tableCell33.StylePriority.UseTextAlignment = False
        Me.tableCell33.Text = "Pr. Cl.Nr."
        Me.tableCell33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell33.Weight = 0.20922618480279187R
        '
        'tableCell7
        '
        Me.tableCell7.CanGrow = False
        Me.tableCell7.Dpi = 254.0!
        Me.tableCell7.Font = New System.Drawing.Font("Times New Roman", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.tableCell7.Multiline = True
        Me.tableCell7.Name = "XrTableCell21"
        Me.tableCell7.StylePriority.UseFont = False
        Me.tableCell7.StylePriority.UseTextAlignment = False
        Me.tableCell7.Text = CallerVerifier.GetString2(-1143394979)
        Me.tableCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell7.Weight = 0.24814309900574272R
        '
        'tableCell8
        '
        Me.tableCell8.CanGrow = False
        Me.tableCell8.Dpi = 254.0!
        Me.tableCell8.Name = "XrTableCell25"
        Me.tableCell8.StylePriority.UseTextAlignment = False
        Me.tableCell8.Text = "N/orig"
        Me.tableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell8.Weight = 0.14704765788404592R
        '
        'tableCell92
        '
        Me.tableCell92.CanGrow = False
        Me.tableCell92.Dpi = 254.0!
        Me.tableCell92.Name = "XrTableCell27"
        Me.tableCell92.StylePriority.UseTextAlignment = False
        Me.tableCell92.Text = "Im B"
        Me.tableCell92.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell92.Weight = 0.1703217561925144R
        '
        'tableCell102
        '
        Me.tableCell102.CanGrow = False
        Me.tableCell102.Dpi = 254.0!
        Me.tableCell102.Name = "XrTableCell78"
        Me.tableCell102.StylePriority.UseTextAlignment = False
        Me.tableCell102.Text = "P. Bu"
        Me.tableCell102.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell102.Weight = 0.0991739664468318R
        '
        'tableCell11
        '
        Me.tableCell11.CanGrow = False
        Me.tableCell11.Dpi = 254.0!
        Me.tableCell11.Name = "XrTableCell95"
        Me.tableCell11.StylePriority.UseTextAlignment = False
        Me.tableCell11.Text = "Qta Disp"
        Me.tableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell11.Weight = 0.1864899633707845R
        '
        'tableCell12
        '
        Me.tableCell12.CanGrow = False
        Me.tableCell12.Dpi = 254.0!
        Me.tableCell12.Name = "XrTableCell41"
        Me.tableCell12.StylePriority.UseTextAlignment = False
        Me.tableCell12.Text = "Distinta"
        Me.tableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.tableCell12.Weight = 0.24758471890771616R
        '
        'groupFooter3
        '
        Me.groupFooter3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.label30, Me.line22, Me.label31, Me.label3, Me.label4, Me.rowLine})
        Me.groupFooter3.Dpi = 254.0!
        Me.groupFooter3.HeightF = 137.5833!
        Me.groupFooter3.Name = "GroupFooter3"
        '
        'label30
        '
        Me.label30.BackColor = System.Drawing.Color.LightGray
        Me.label30.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label30.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142568140))})
        Me.label30.Dpi = 254.0!
        Me.label30.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.label30.LocationFloat = New DevExpress.Utils.PointFloat(2347.753!, 24.99993!)
        Me.label30.Name = "XrLabel16"
        Me.label30.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label30.SizeF = New System.Drawing.SizeF(177.6902!, 62.31249!)
        Me.label30.StylePriority.UseBackColor = False
        Me.label30.StylePriority.UseBorders = False
        Me.label30.StylePriority.UseFont = False
        Me.label30.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:N2}"
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label30.Summary = XrSummary9
        Me.label30.Text = "XrLabel16"
        Me.label30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'line22
        '
        Me.line22.Dpi = 254.0!
        Me.line22.LineWidth = 3
        Me.line22.LocationFloat = New DevExpress.Utils.PointFloat(1694.549!, 9.124928!)
        Me.line22.Name = "XrLine4"
        Me.line22.SizeF = New System.Drawing.SizeF(1058.929!, 5.291667!)
        '
        'label31
        '
        Me.label31.BackColor = System.Drawing.Color.LightGray
        Me.label31.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label31.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142567717))})
        Me.label31.Dpi = 254.0!
        Me.label31.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.label31.LocationFloat = New DevExpress.Utils.PointFloat(2525.445!, 24.99993!)
        Me.label31.Name = "XrLabel48"
        Me.label31.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label31.SizeF = New System.Drawing.SizeF(235.8984!, 62.31249!)
        Me.label31.StylePriority.UseBackColor = False
        Me.label31.StylePriority.UseBorders = False
        Me.label31.StylePriority.UseFont = False
        Me.label31.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:N2}"
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label31.Summary = XrSummary10
        Me.label31.Text = "XrLabel48"
        Me.label31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label3
        '
        Me.label3.BackColor = System.Drawing.Color.LightGray
        Me.label3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.label3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142567978))})
        Me.label3.Dpi = 254.0!
        Me.label3.Font = New System.Drawing.Font("Times New Roman", 11.0!)
        Me.label3.LocationFloat = New DevExpress.Utils.PointFloat(2093.091!, 24.99993!)
        Me.label3.Name = "XrLabel49"
        Me.label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label3.SizeF = New System.Drawing.SizeF(183.2915!, 62.31249!)
        Me.label3.StylePriority.UseBackColor = False
        Me.label3.StylePriority.UseBorders = False
        Me.label3.StylePriority.UseFont = False
        Me.label3.StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:N2}"
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.label3.Summary = XrSummary11
        Me.label3.Text = "XrLabel49"
        Me.label3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'label4
        '
        Me.label4.Dpi = 254.0!
        Me.label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.label4.LocationFloat = New DevExpress.Utils.PointFloat(1694.549!, 24.99993!)
        Me.label4.Name = "XrLabel50"
        Me.label4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.label4.SizeF = New System.Drawing.SizeF(349.25!, 62.31249!)
        Me.label4.StylePriority.UseFont = False
        Me.label4.Text = "Totale disponibilita prodotti/linea:"
        '
        'rowLine
        '
        Me.rowLine.Dpi = 254.0!
        Me.rowLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.rowLine.LineWidth = 3
        Me.rowLine.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 107.2917!)
        Me.rowLine.Name = "XrLine5"
        Me.rowLine.SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        '
        'groupHeader2
        '
        Me.groupHeader2.Dpi = 254.0!
        Me.groupHeader2.HeightF = 0.0!
        Me.groupHeader2.Name = "GroupHeader2"
        '
        'groupFooter2
        '
        Me.groupFooter2.Dpi = 254.0!
        Me.groupFooter2.HeightF = 0.0!
        Me.groupFooter2.Name = "GroupFooter2"
        '
        'pageFooter
        '
        Me.pageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.pageInfo})
        Me.pageFooter.Dpi = 254.0!
        Me.pageFooter.HeightF = 79.375!
        Me.pageFooter.Name = "PageFooter"
        '
        'pageInfo
        '
        Me.pageInfo.Dpi = 254.0!
        Me.pageInfo.Format = "Pag. {0} - {1:dd/MM/yyyy, HH:mm}"
        Me.pageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.pageInfo.Name = "XrPageInfo1"
        Me.pageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.pageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.pageInfo.StylePriority.UseTextAlignment = False
        Me.pageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'controlStyle
        '
        Me.controlStyle.Name = "XrControlStyle1"
        '
        'calculatedField
        '
        Me.calculatedField.DataMember = CallerVerifier.GetString2(-1142462512)
        Me.calculatedField.Expression = CallerVerifier.GetString2(-1142462539)
        Me.calculatedField.Name = CallerVerifier.GetString2(-1142462553)
        '
        'DesignedReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.detail, Me.topMargin, Me.bottomMargin, Me.reportHeader, Me.reportFooter, Me.detailReport, Me.groupHeader2, Me.groupFooter2, Me.pageFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.calculatedField})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Scheda A4 Orizzontale "
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(103, 69, 48, 95)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.parameter, Me.parameter2})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.controlStyle})
        Me.Version = "10.2"
        CType(Me.table4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.table3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
