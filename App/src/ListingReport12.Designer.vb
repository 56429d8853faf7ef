<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListingReport12
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Report overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport12))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.RowLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RowLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RowLine = New DevExpress.XtraReports.UI.XRLine()
        Me.RowLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RowLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RowLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RowLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RowLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondGroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.CalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RowLabel5, Me.RowLabel6, Me.RowLine, Me.RowLabel3, Me.RowLabel4, Me.RowLabel1, Me.RowLabel2, Me.RowLabel7, Me.PageLabel1, Me.PageLabel2, Me.GroupLabel4, Me.GroupLabel5, Me.GroupLabel6, Me.GroupLabel7, Me.GroupLabel8, Me.GroupLabel9, Me.GroupLabel10, Me.GroupLabel11, Me.GroupLabel12, Me.GroupLabel13, Me.FooterLine})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 362.75!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RowLabel5
        '
        Me.RowLabel5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.RowLabel5.Dpi = 254.0!
        Me.RowLabel5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RowLabel5.LocationFloat = New DevExpress.Utils.PointFloat(2266.883!, 226.0834!)
        Me.RowLabel5.Name = "xrLabel3"
        Me.RowLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RowLabel5.SizeF = New System.Drawing.SizeF(241.3689!, 55.56248!)
        Me.RowLabel5.StylePriority.UseBorders = False
        Me.RowLabel5.StylePriority.UseFont = False
        Me.RowLabel5.StylePriority.UseTextAlignment = False
        Me.RowLabel5.Text = "봉인"
        Me.RowLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'RowLabel6
        '
        Me.RowLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_group_tel", "{0:n0}")})
        Me.RowLabel6.Dpi = 254.0!
        Me.RowLabel6.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.RowLabel6.LocationFloat = New DevExpress.Utils.PointFloat(2514.581!, 226.0834!)
        Me.RowLabel6.Name = "xrLabel2"
        Me.RowLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RowLabel6.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.RowLabel6.StylePriority.UseFont = False
        Me.RowLabel6.StylePriority.UseTextAlignment = False
        Me.RowLabel6.Text = "xrLabel2"
        Me.RowLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'RowLine
        '
        Me.RowLine.Dpi = 254.0!
        Me.RowLine.LineWidth = 3.0!
        Me.RowLine.LocationFloat = New DevExpress.Utils.PointFloat(2180.167!, 288.3958!)
        Me.RowLine.Name = "xrLine5"
        Me.RowLine.SizeF = New System.Drawing.SizeF(605.896!, 5.0!)
        '
        'RowLabel3
        '
        Me.RowLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.n_b_phone", "{0:n0}")})
        Me.RowLabel3.Dpi = 254.0!
        Me.RowLabel3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.RowLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 114.9584!)
        Me.RowLabel3.Name = "xrLabel19"
        Me.RowLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RowLabel3.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.RowLabel3.StylePriority.UseFont = False
        Me.RowLabel3.StylePriority.UseTextAlignment = False
        Me.RowLabel3.Text = "xrLabel19"
        Me.RowLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'RowLabel4
        '
        Me.RowLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.RowLabel4.Dpi = 254.0!
        Me.RowLabel4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RowLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2508.251!, 59.39584!)
        Me.RowLabel4.Name = "xrLabel20"
        Me.RowLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RowLabel4.SizeF = New System.Drawing.SizeF(264.5811!, 55.5625!)
        Me.RowLabel4.StylePriority.UseBorders = False
        Me.RowLabel4.StylePriority.UseFont = False
        Me.RowLabel4.Text = "시료입고"
        '
        'RowLabel1
        '
        Me.RowLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_intro_neg_time", "{0:n0}")})
        Me.RowLabel1.Dpi = 254.0!
        Me.RowLabel1.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RowLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2495.021!, 301.8958!)
        Me.RowLabel1.Name = "xrLabel17"
        Me.RowLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RowLabel1.SizeF = New System.Drawing.SizeF(256.6475!, 55.56253!)
        Me.RowLabel1.StylePriority.UseFont = False
        Me.RowLabel1.StylePriority.UseTextAlignment = False
        Me.RowLabel1.Text = "xrLabel17"
        Me.RowLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'RowLabel2
        '
        Me.RowLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.RowLabel2.Dpi = 254.0!
        Me.RowLabel2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RowLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2207.395!, 301.8958!)
        Me.RowLabel2.Name = "xrLabel16"
        Me.RowLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RowLabel2.SizeF = New System.Drawing.SizeF(273.5276!, 55.5625!)
        Me.RowLabel2.StylePriority.UseBorders = False
        Me.RowLabel2.StylePriority.UseFont = False
        Me.RowLabel2.Text = "시료음성실실물"
        '
        'RowLabel7
        '
        Me.RowLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_address")})
        Me.RowLabel7.Dpi = 254.0!
        Me.RowLabel7.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.RowLabel7.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 201.3541!)
        Me.RowLabel7.Multiline = True
        Me.RowLabel7.Name = "xrLabel15"
        Me.RowLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RowLabel7.SizeF = New System.Drawing.SizeF(2084.046!, 55.56256!)
        Me.RowLabel7.StylePriority.UseFont = False
        Me.RowLabel7.Text = "xrLabel15"
        '
        'PageLabel1
        '
        Me.PageLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_monster_tel", "{0:n0}")})
        Me.PageLabel1.Dpi = 254.0!
        Me.PageLabel1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.PageLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2514.58!, 170.5209!)
        Me.PageLabel1.Name = "xrLabel14"
        Me.PageLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel1.SizeF = New System.Drawing.SizeF(237.0876!, 55.56252!)
        Me.PageLabel1.StylePriority.UseFont = False
        Me.PageLabel1.StylePriority.UseTextAlignment = False
        Me.PageLabel1.Text = "xrLabel14"
        Me.PageLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageLabel2
        '
        Me.PageLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageLabel2.Dpi = 254.0!
        Me.PageLabel2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2303.924!, 170.5208!)
        Me.PageLabel2.Name = "xrLabel13"
        Me.PageLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel2.SizeF = New System.Drawing.SizeF(204.3271!, 55.5625!)
        Me.PageLabel2.StylePriority.UseBorders = False
        Me.PageLabel2.StylePriority.UseFont = False
        Me.PageLabel2.StylePriority.UseTextAlignment = False
        Me.PageLabel2.Text = "시료격리실실물"
        Me.PageLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupLabel4
        '
        Me.GroupLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.n_b_name")})
        Me.GroupLabel4.Dpi = 254.0!
        Me.GroupLabel4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2131.521!, 114.9583!)
        Me.GroupLabel4.Name = "xrLabel12"
        Me.GroupLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel4.SizeF = New System.Drawing.SizeF(200.0465!, 55.56255!)
        Me.GroupLabel4.StylePriority.UseFont = False
        Me.GroupLabel4.StylePriority.UseTextAlignment = False
        Me.GroupLabel4.Text = "xrLabel12"
        Me.GroupLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupLabel5
        '
        Me.GroupLabel5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupLabel5.Dpi = 254.0!
        Me.GroupLabel5.LocationFloat = New DevExpress.Utils.PointFloat(2112.563!, 59.39584!)
        Me.GroupLabel5.Name = "xrLabel11"
        Me.GroupLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel5.SizeF = New System.Drawing.SizeF(219.0054!, 55.5625!)
        Me.GroupLabel5.StylePriority.UseBorders = False
        Me.GroupLabel5.Text = "입고 및 전달실"
        '
        'GroupLabel6
        '
        Me.GroupLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_pharmacy_name")})
        Me.GroupLabel6.Dpi = 254.0!
        Me.GroupLabel6.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupLabel6.LocationFloat = New DevExpress.Utils.PointFloat(621.3229!, 129.6459!)
        Me.GroupLabel6.Name = "xrLabel10"
        Me.GroupLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel6.SizeF = New System.Drawing.SizeF(243.5659!, 55.56253!)
        Me.GroupLabel6.StylePriority.UseFont = False
        Me.GroupLabel6.Text = "xrLabel10"
        '
        'GroupLabel7
        '
        Me.GroupLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_url")})
        Me.GroupLabel7.Dpi = 254.0!
        Me.GroupLabel7.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupLabel7.LocationFloat = New DevExpress.Utils.PointFloat(864.8887!, 129.6459!)
        Me.GroupLabel7.Name = "xrLabel9"
        Me.GroupLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel7.SizeF = New System.Drawing.SizeF(1225.636!, 55.56253!)
        Me.GroupLabel7.StylePriority.UseFont = False
        Me.GroupLabel7.Text = "xrLabel9"
        '
        'GroupLabel8
        '
        Me.GroupLabel8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupLabel8.Dpi = 254.0!
        Me.GroupLabel8.LocationFloat = New DevExpress.Utils.PointFloat(6.479094!, 129.6459!)
        Me.GroupLabel8.Name = "xrLabel8"
        Me.GroupLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel8.SizeF = New System.Drawing.SizeF(614.8438!, 55.5625!)
        Me.GroupLabel8.StylePriority.UseBorders = False
        Me.GroupLabel8.Text = "소속처"
        '
        'GroupLabel9
        '
        Me.GroupLabel9.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupLabel9.Dpi = 254.0!
        Me.GroupLabel9.LocationFloat = New DevExpress.Utils.PointFloat(2333.626!, 59.3958!)
        Me.GroupLabel9.Name = "xrLabel6"
        Me.GroupLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel9.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.GroupLabel9.StylePriority.UseBorders = False
        Me.GroupLabel9.Text = "수령일시"
        '
        'GroupLabel10
        '
        Me.GroupLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_gene_tel", "{0:n0}")})
        Me.GroupLabel10.Dpi = 254.0!
        Me.GroupLabel10.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupLabel10.LocationFloat = New DevExpress.Utils.PointFloat(2331.568!, 114.9583!)
        Me.GroupLabel10.Name = "xrLabel5"
        Me.GroupLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel10.SizeF = New System.Drawing.SizeF(176.6829!, 55.56252!)
        Me.GroupLabel10.StylePriority.UseFont = False
        Me.GroupLabel10.StylePriority.UseTextAlignment = False
        Me.GroupLabel10.Text = "xrLabel5"
        Me.GroupLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupLabel11
        '
        Me.GroupLabel11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupLabel11.Dpi = 254.0!
        Me.GroupLabel11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel11.LocationFloat = New DevExpress.Utils.PointFloat(12.78071!, 59.39584!)
        Me.GroupLabel11.Name = "xrLabel4"
        Me.GroupLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel11.SizeF = New System.Drawing.SizeF(350.5733!, 55.5625!)
        Me.GroupLabel11.StylePriority.UseBorders = False
        Me.GroupLabel11.StylePriority.UseFont = False
        Me.GroupLabel11.Text = "검사자 / 판독자"
        '
        'GroupLabel12
        '
        Me.GroupLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_order.s_doctor_diag_grade")})
        Me.GroupLabel12.Dpi = 254.0!
        Me.GroupLabel12.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel12.LocationFloat = New DevExpress.Utils.PointFloat(363.3541!, 59.39584!)
        Me.GroupLabel12.Name = "xrLabel1672"
        Me.GroupLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel12.SizeF = New System.Drawing.SizeF(1727.171!, 55.56255!)
        Me.GroupLabel12.StylePriority.UseFont = False
        Me.GroupLabel12.Text = "xrLabel1672"
        '
        'GroupLabel13
        '
        Me.GroupLabel13.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.GroupLabel13.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupLabel13.Dpi = 254.0!
        Me.GroupLabel13.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel13.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.GroupLabel13.Name = ""
        Me.GroupLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel13.SizeF = New System.Drawing.SizeF(2779.865!, 59.39584!)
        Me.GroupLabel13.StylePriority.UseBackColor = False
        Me.GroupLabel13.StylePriority.UseBorders = False
        Me.GroupLabel13.StylePriority.UseFont = False
        Me.GroupLabel13.StylePriority.UseTextAlignment = False
        Me.GroupLabel13.Text = ""
        Me.GroupLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LineWidth = 3.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 357.4583!)
        Me.FooterLine.Name = "xrLine4"
        Me.FooterLine.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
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
        Me.DetailReportBand.DataMember = "tb_src_history"
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = "DetailReport"
        Me.DetailReportBand.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'NestedDetailBand
        '
        Me.NestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable})
        Me.NestedDetailBand.Dpi = 254.0!
        Me.NestedDetailBand.HeightF = 52.91667!
        Me.NestedDetailBand.Name = "Detail1"
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.HeaderTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(31.30237!, 0.0!)
        Me.HeaderTable.Name = "xrTable2"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2748.563!, 52.91667!)
        Me.HeaderTable.StylePriority.UseBorders = False
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.RowCell1, Me.RowCell2, Me.HeaderCell5, Me.RowCell3, Me.HeaderCell6, Me.HeaderCell7, Me.RowCell4, Me.RowCell5})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "xrTableRow5"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "xrTableCell28"
        Me.HeaderCell1.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.HeaderCell1.Summary = XrSummary1
        Me.HeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell1.Weight = 0.1039919797114225R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.n_group_des", "{0:n0}")})
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "xrTableCell1"
        Me.HeaderCell2.StylePriority.UseTextAlignment = False
        Me.HeaderCell2.Text = "xrTableCell5"
        Me.HeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell2.Weight = 0.23689833081005546R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.s_memo")})
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Multiline = True
        Me.HeaderCell3.Name = "xrTableCell2"
        Me.HeaderCell3.Text = "xrTableCell2"
        Me.HeaderCell3.Weight = 0.6600631530537471R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.s_user_nm")})
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "xrTableCell3"
        Me.HeaderCell4.Text = "xrTableCell3"
        Me.HeaderCell4.Weight = 0.18400892259052437R
        '
        'RowCell1
        '
        Me.RowCell1.CanGrow = False
        Me.RowCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.s_inup_time")})
        Me.RowCell1.Dpi = 254.0!
        Me.RowCell1.Name = "xrTableCell4"
        Me.RowCell1.StylePriority.UseTextAlignment = False
        Me.RowCell1.Text = "xrTableCell4"
        Me.RowCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.RowCell1.Weight = 0.19359549911377655R
        '
        'RowCell2
        '
        Me.RowCell2.CanGrow = False
        Me.RowCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.nspacename1", "{0:n0}")})
        Me.RowCell2.Dpi = 254.0!
        Me.RowCell2.Name = "xrTableCell5"
        Me.RowCell2.StylePriority.UseTextAlignment = False
        Me.RowCell2.Text = "xrTableCell5"
        Me.RowCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.RowCell2.Weight = 0.21843887777098092R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.n_BL_task_list", "{0:n0}")})
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = "xrTableCell6"
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = " "
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell5.Weight = 0.20560426714952076R
        '
        'RowCell3
        '
        Me.RowCell3.CanGrow = False
        Me.RowCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.s_protect_temp", "{0:n0}")})
        Me.RowCell3.Dpi = 254.0!
        Me.RowCell3.Name = "xrTableCell7"
        Me.RowCell3.StylePriority.UseTextAlignment = False
        Me.RowCell3.Text = "xrTableCell7"
        Me.RowCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.RowCell3.Weight = 0.23498807527588722R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.s_symptom", "{0:n0}")})
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Name = "xrTableCell8"
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.Text = "부"
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell6.Weight = 0.11861053750277836R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.n_illinfo", "{0:n0}")})
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Name = "xrTableCell9"
        Me.HeaderCell7.StylePriority.UseTextAlignment = False
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.HeaderCell7.Summary = XrSummary2
        Me.HeaderCell7.Text = " "
        Me.HeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell7.Weight = 0.19835515031628387R
        '
        'RowCell4
        '
        Me.RowCell4.CanGrow = False
        Me.RowCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.n_readytext", "{0:n0}")})
        Me.RowCell4.Dpi = 254.0!
        Me.RowCell4.Name = "xrTableCell10"
        Me.RowCell4.StylePriority.UseTextAlignment = False
        Me.RowCell4.Text = " "
        Me.RowCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.RowCell4.Weight = 0.2453679911003771R
        '
        'RowCell5
        '
        Me.RowCell5.CanGrow = False
        Me.RowCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.title_memo")})
        Me.RowCell5.Dpi = 254.0!
        Me.RowCell5.Name = "xrTableCell11"
        Me.RowCell5.Text = "xrTableCell11"
        Me.RowCell5.Weight = 0.45245777424032996R
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel3, Me.GroupTable})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.HeightF = 224.8958!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'GroupLabel3
        '
        Me.GroupLabel3.Dpi = 254.0!
        Me.GroupLabel3.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupLabel3.LocationFloat = New DevExpress.Utils.PointFloat(969.6679!, 13.22917!)
        Me.GroupLabel3.Name = "xrLabel1"
        Me.GroupLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel3.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.GroupLabel3.StylePriority.UseFont = False
        Me.GroupLabel3.StylePriority.UseTextAlignment = False
        Me.GroupLabel3.Text = "과거이력"
        Me.GroupLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupTable
        '
        Me.GroupTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupTable.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.GroupTable.Dpi = 254.0!
        Me.GroupTable.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTable.LocationFloat = New DevExpress.Utils.PointFloat(31.30155!, 97.89591!)
        Me.GroupTable.Name = "xrTable1"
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
        Me.GroupRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCell1, Me.GroupCell2, Me.GroupCell3, Me.GroupCell4, Me.RowCell6, Me.RowCell7, Me.GroupCell5, Me.RowCell8, Me.GroupCell6, Me.GroupCell7, Me.RowCell9, Me.RowCell10})
        Me.GroupRow.Dpi = 254.0!
        Me.GroupRow.Name = "xrTableRow4"
        Me.GroupRow.Weight = 1.0R
        '
        'GroupCell1
        '
        Me.GroupCell1.CanGrow = False
        Me.GroupCell1.Dpi = 254.0!
        Me.GroupCell1.Name = "xrTableCell29"
        Me.GroupCell1.Text = "No"
        Me.GroupCell1.Weight = 0.10892779962988045R
        '
        'GroupCell2
        '
        Me.GroupCell2.CanGrow = False
        Me.GroupCell2.Dpi = 254.0!
        Me.GroupCell2.Name = "xrTableCell30"
        Me.GroupCell2.Text = "소속구분"
        Me.GroupCell2.Weight = 0.2481432155343347R
        '
        'GroupCell3
        '
        Me.GroupCell3.CanGrow = False
        Me.GroupCell3.Dpi = 254.0!
        Me.GroupCell3.Name = "xrTableCell31"
        Me.GroupCell3.Text = "소속/부서명"
        Me.GroupCell3.Weight = 0.6913918227260335R
        '
        'GroupCell4
        '
        Me.GroupCell4.CanGrow = False
        Me.GroupCell4.Dpi = 254.0!
        Me.GroupCell4.Name = "xrTableCell32"
        Me.GroupCell4.Text = "변경일시"
        Me.GroupCell4.Weight = 0.1927425730574315R
        '
        'RowCell6
        '
        Me.RowCell6.CanGrow = False
        Me.RowCell6.Dpi = 254.0!
        Me.RowCell6.Name = "xrTableCell33"
        Me.RowCell6.Text = "시료인계실"
        Me.RowCell6.Weight = 0.20278416702045823R
        '
        'RowCell7
        '
        Me.RowCell7.CanGrow = False
        Me.RowCell7.Dpi = 254.0!
        Me.RowCell7.Name = "xrTableCell34"
        Me.RowCell7.Text = "접수희망"
        Me.RowCell7.Weight = 0.2288065537517184R
        '
        'GroupCell5
        '
        Me.GroupCell5.CanGrow = False
        Me.GroupCell5.Dpi = 254.0!
        Me.GroupCell5.Name = "xrTableCell35"
        Me.GroupCell5.StylePriority.UseTextAlignment = False
        Me.GroupCell5.Text = "보호 요구 온도"
        Me.GroupCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell5.Weight = 0.21536290691872598R
        '
        'RowCell8
        '
        Me.RowCell8.CanGrow = False
        Me.RowCell8.Dpi = 254.0!
        Me.RowCell8.Name = "xrTableCell36"
        Me.RowCell8.Text = "양성/음성"
        Me.RowCell8.Weight = 0.24614122814046188R
        '
        'GroupCell6
        '
        Me.GroupCell6.CanGrow = False
        Me.GroupCell6.Dpi = 254.0!
        Me.GroupCell6.Name = "xrTableCell37"
        Me.GroupCell6.StylePriority.UseTextAlignment = False
        Me.GroupCell6.Text = "유증상"
        Me.GroupCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupCell6.Weight = 0.12423989579935345R
        '
        'GroupCell7
        '
        Me.GroupCell7.CanGrow = False
        Me.GroupCell7.Dpi = 254.0!
        Me.GroupCell7.Name = "xrTableCell38"
        Me.GroupCell7.StylePriority.UseTextAlignment = False
        Me.GroupCell7.Text = "판독내역"
        Me.GroupCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GroupCell7.Weight = 0.20777013783592027R
        '
        'RowCell9
        '
        Me.RowCell9.CanGrow = False
        Me.RowCell9.Dpi = 254.0!
        Me.RowCell9.Name = "xrTableCell39"
        Me.RowCell9.StylePriority.UseTextAlignment = False
        Me.RowCell9.Text = "판독회신일시"
        Me.RowCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.RowCell9.Weight = 0.2570137549162117R
        '
        'RowCell10
        '
        Me.RowCell10.CanGrow = False
        Me.RowCell10.Dpi = 254.0!
        Me.RowCell10.Name = "xrTableCell40"
        Me.RowCell10.Text = "비고"
        Me.RowCell10.Weight = 0.47393309918602367R
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel1, Me.GroupLabel2, Me.HeaderLabel, Me.HeaderLine, Me.TitleLabel})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 124.3542!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'GroupLabel1
        '
        Me.GroupLabel1.BackColor = System.Drawing.Color.LightGray
        Me.GroupLabel1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.GroupLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.n_readytext")})
        Me.GroupLabel1.Dpi = 254.0!
        Me.GroupLabel1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2151.498!, 37.04167!)
        Me.GroupLabel1.Name = "xrLabel4"
        Me.GroupLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel1.SizeF = New System.Drawing.SizeF(220.9453!, 62.31249!)
        Me.GroupLabel1.StylePriority.UseBackColor = False
        Me.GroupLabel1.StylePriority.UseBorders = False
        Me.GroupLabel1.StylePriority.UseFont = False
        Me.GroupLabel1.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupLabel1.Summary = XrSummary3
        Me.GroupLabel1.Text = "xrLabel4"
        Me.GroupLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupLabel2
        '
        Me.GroupLabel2.BackColor = System.Drawing.Color.LightGray
        Me.GroupLabel2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.GroupLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.s_protect_temp")})
        Me.GroupLabel2.Dpi = 254.0!
        Me.GroupLabel2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1654.482!, 37.04167!)
        Me.GroupLabel2.Name = "xrLabel7"
        Me.GroupLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel2.SizeF = New System.Drawing.SizeF(211.5986!, 62.31249!)
        Me.GroupLabel2.StylePriority.UseBackColor = False
        Me.GroupLabel2.StylePriority.UseBorders = False
        Me.GroupLabel2.StylePriority.UseFont = False
        Me.GroupLabel2.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupLabel2.Summary = XrSummary4
        Me.GroupLabel2.Text = "xrLabel7"
        Me.GroupLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Dpi = 254.0!
        Me.HeaderLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(1209.146!, 37.04167!)
        Me.HeaderLabel.Name = ""
        Me.HeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel.SizeF = New System.Drawing.SizeF(354.5416!, 62.31249!)
        Me.HeaderLabel.StylePriority.UseFont = False
        Me.HeaderLabel.Text = ""
        '
        'HeaderLine
        '
        Me.HeaderLine.Dpi = 254.0!
        Me.HeaderLine.LineWidth = 3.0!
        Me.HeaderLine.LocationFloat = New DevExpress.Utils.PointFloat(1547.813!, 18.52091!)
        Me.HeaderLine.Name = "xrLine1"
        Me.HeaderLine.SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.LightGray
        Me.TitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tb_src_history.n_illinfo")})
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1972.885!, 37.04167!)
        Me.TitleLabel.Name = "xrLabel18"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(178.6125!, 62.31249!)
        Me.TitleLabel.StylePriority.UseBackColor = False
        Me.TitleLabel.StylePriority.UseBorders = False
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TitleLabel.Summary = XrSummary5
        Me.TitleLabel.Text = "xrLabel18"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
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
        Me.SecondGroupFooterBand.Name = "GroupFooter22"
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
        Me.PageInfo.Format = "{0} of {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ControlStyle
        '
        Me.ControlStyle.Name = "xrControlStyle1"
        '
        'CalculatedField
        '
        Me.CalculatedField.DataMember = "tb_src_history"
        Me.CalculatedField.DisplayName = "calculatedField1"
        Me.CalculatedField.Expression = "[DateTime].ToShortDateString()"
        Me.CalculatedField.FieldType = DevExpress.XtraReports.UI.FieldType.Decimal
        Me.CalculatedField.Name = "calculatedField1"
        '
        'ListingReport12
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.DetailReportBand, Me.SecondGroupHeaderBand, Me.SecondGroupFooterBand, Me.PageFooterBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Compare1"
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
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle})
        Me.Version = "16.2"
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ControlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents RowLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents RowLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents RowLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowLabel6 As DevExpress.XtraReports.UI.XRLabel
End Class
