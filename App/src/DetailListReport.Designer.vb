<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class DetailListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetailListReport))
        Me.ControlSlot = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel18 = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.DetailLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.ParamLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ParameterOne = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ParamLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ParameterTwo = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ParamLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.FooterValue1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterValue2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterCaption = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.FooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupValue1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupValue2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupValue3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLine = New DevExpress.XtraReports.UI.XRLine()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ControlSlot
        '
        Me.ControlSlot.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabel19, Me.DetailLabel20, Me.DetailLabel17, Me.DetailLabel18, Me.DetailLabel1, Me.DetailLabel2, Me.DetailLabel3, Me.DetailLabel4, Me.DetailLabel5, Me.DetailLabel6, Me.DetailLabel7, Me.DetailLabel8, Me.DetailLabel9, Me.DetailLabel10, Me.DetailLabel11, Me.DetailLabel12, Me.DetailLabel13, Me.DetailLabel14, Me.DetailLabel15, Me.DetailLabel16, Me.TitleLabel, Me.DetailLine})
        Me.ControlSlot.Dpi = 254.0!
        Me.ControlSlot.HeightF = 260.75!
        Me.ControlSlot.Name = "Detail"
        Me.ControlSlot.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ControlSlot.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.ControlSlot.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel19
        '
        Me.DetailLabel19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ttd.TtdOperational")})
        Me.DetailLabel19.Dpi = 254.0!
        Me.DetailLabel19.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel19.LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        Me.DetailLabel19.Name = "XrLabel17"
        Me.DetailLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel19.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.DetailLabel19.StylePriority.UseFont = False
        Me.DetailLabel19.Text = "XrLabel17"
        '
        'DetailLabel20
        '
        Me.DetailLabel20.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel20.Dpi = 254.0!
        Me.DetailLabel20.LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        Me.DetailLabel20.Name = "XrLabel41"
        Me.DetailLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel20.SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.DetailLabel20.StylePriority.UseBorders = False
        Me.DetailLabel20.Text = "Diperiksa Oleh"
        '
        'DetailLabel17
        '
        Me.DetailLabel17.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ttd.TtdPimpinanKantor")})
        Me.DetailLabel17.Dpi = 254.0!
        Me.DetailLabel17.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel17.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        Me.DetailLabel17.Name = "XrLabel29"
        Me.DetailLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel17.SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        Me.DetailLabel17.StylePriority.UseFont = False
        Me.DetailLabel17.Text = "XrLabel29"
        '
        'DetailLabel18
        '
        Me.DetailLabel18.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel18.Dpi = 254.0!
        Me.DetailLabel18.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        Me.DetailLabel18.Name = "XrLabel27"
        Me.DetailLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel18.SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        Me.DetailLabel18.StylePriority.UseBorders = False
        Me.DetailLabel18.Text = "Pimpinan Kantor"
        '
        'DetailLabel1
        '
        Me.DetailLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ttd.TtdKoordinatorLapangan")})
        Me.DetailLabel1.Dpi = 254.0!
        Me.DetailLabel1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        Me.DetailLabel1.Name = "XrLabel25"
        Me.DetailLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel1.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.DetailLabel1.StylePriority.UseFont = False
        Me.DetailLabel1.Text = "XrLabel25"
        '
        'DetailLabel2
        '
        Me.DetailLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel2.Dpi = 254.0!
        Me.DetailLabel2.LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.DetailLabel2.Name = "XrLabel23"
        Me.DetailLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel2.SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        Me.DetailLabel2.StylePriority.UseBorders = False
        Me.DetailLabel2.Text = "Koordinator Lapangan"
        '
        'DetailLabel3
        '
        Me.DetailLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ttd.TtdOprDelegator")})
        Me.DetailLabel3.Dpi = 254.0!
        Me.DetailLabel3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel3.LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.DetailLabel3.Name = "XrLabel10"
        Me.DetailLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel3.SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.DetailLabel3.StylePriority.UseFont = False
        Me.DetailLabel3.Text = "XrLabel10"
        '
        'DetailLabel4
        '
        Me.DetailLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel4.Dpi = 254.0!
        Me.DetailLabel4.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.DetailLabel4.Name = "XrLabel7"
        Me.DetailLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel4.SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.DetailLabel4.StylePriority.UseBorders = False
        Me.DetailLabel4.Text = "Dibuat Oleh"
        '
        'DetailLabel5
        '
        Me.DetailLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ttd.TtdOperational")})
        Me.DetailLabel5.Dpi = 254.0!
        Me.DetailLabel5.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        Me.DetailLabel5.Name = "XrLabel28"
        Me.DetailLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel5.SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        Me.DetailLabel5.StylePriority.UseFont = False
        Me.DetailLabel5.Text = "XrLabel28"
        '
        'DetailLabel6
        '
        Me.DetailLabel6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel6.Dpi = 254.0!
        Me.DetailLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        Me.DetailLabel6.Name = "XrLabel15"
        Me.DetailLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel6.SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        Me.DetailLabel6.StylePriority.UseBorders = False
        Me.DetailLabel6.Text = "Operational"
        '
        'DetailLabel7
        '
        Me.DetailLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BlokDelegatorStr")})
        Me.DetailLabel7.Dpi = 254.0!
        Me.DetailLabel7.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        Me.DetailLabel7.Name = "XrLabel26"
        Me.DetailLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel7.SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        Me.DetailLabel7.StylePriority.UseFont = False
        Me.DetailLabel7.Text = "XrLabel26"
        '
        'DetailLabel8
        '
        Me.DetailLabel8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel8.Dpi = 254.0!
        Me.DetailLabel8.LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        Me.DetailLabel8.Name = "XrLabel9"
        Me.DetailLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel8.SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        Me.DetailLabel8.StylePriority.UseBorders = False
        Me.DetailLabel8.Text = "Delegator:"
        '
        'DetailLabel9
        '
        Me.DetailLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NamaKapal")})
        Me.DetailLabel9.Dpi = 254.0!
        Me.DetailLabel9.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel9.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.DetailLabel9.Name = "XrLabel8"
        Me.DetailLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel9.SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        Me.DetailLabel9.StylePriority.UseFont = False
        Me.DetailLabel9.Text = "XrLabel8"
        '
        'DetailLabel10
        '
        Me.DetailLabel10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel10.Dpi = 254.0!
        Me.DetailLabel10.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.DetailLabel10.Name = "XrLabel22"
        Me.DetailLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel10.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabel10.StylePriority.UseBorders = False
        Me.DetailLabel10.Text = "Nama Kapal : "
        '
        'DetailLabel11
        '
        Me.DetailLabel11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel11.Dpi = 254.0!
        Me.DetailLabel11.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        Me.DetailLabel11.Name = "XrLabel16"
        Me.DetailLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel11.SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.DetailLabel11.StylePriority.UseBorders = False
        Me.DetailLabel11.Text = "Periode Kirim"
        '
        'DetailLabel12
        '
        Me.DetailLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PeriodeText")})
        Me.DetailLabel12.Dpi = 254.0!
        Me.DetailLabel12.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel12.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        Me.DetailLabel12.Name = "XrLabel3"
        Me.DetailLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel12.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.DetailLabel12.StylePriority.UseFont = False
        Me.DetailLabel12.Text = "XrLabel3"
        '
        'DetailLabel13
        '
        Me.DetailLabel13.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel13.Dpi = 254.0!
        Me.DetailLabel13.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.DetailLabel13.Name = "XrLabel42"
        Me.DetailLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel13.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabel13.StylePriority.UseBorders = False
        Me.DetailLabel13.Text = "Departemen : "
        '
        'DetailLabel14
        '
        Me.DetailLabel14.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DepartemenStr")})
        Me.DetailLabel14.Dpi = 254.0!
        Me.DetailLabel14.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabel14.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.DetailLabel14.Name = "XrLabel13"
        Me.DetailLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel14.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.DetailLabel14.StylePriority.UseFont = False
        Me.DetailLabel14.Text = "XrLabel13"
        '
        'DetailLabel15
        '
        Me.DetailLabel15.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel15.Dpi = 254.0!
        Me.DetailLabel15.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.DetailLabel15.Name = "XrLabel12"
        Me.DetailLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel15.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabel15.StylePriority.UseBorders = False
        Me.DetailLabel15.Text = "Tahun / Bulan : "
        '
        'DetailLabel16
        '
        Me.DetailLabel16.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TahunBulanStr")})
        Me.DetailLabel16.Dpi = 254.0!
        Me.DetailLabel16.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel16.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.DetailLabel16.Name = "XrLabel2"
        Me.DetailLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel16.SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        Me.DetailLabel16.StylePriority.UseFont = False
        Me.DetailLabel16.Text = "XrLabel2"
        '
        'TitleLabel
        '
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TitleLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.TitleLabel.Name = "XrLabel6"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        Me.TitleLabel.StylePriority.UseBackColor = False
        Me.TitleLabel.StylePriority.UseBorders = False
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "Laporan Log Book"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DetailLine
        '
        Me.DetailLine.Dpi = 254.0!
        Me.DetailLine.LineWidth = 3.0!
        Me.DetailLine.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 255.4583!)
        Me.DetailLine.Name = "Line1"
        Me.DetailLine.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 95.02084!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 71.4375!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetail, Me.GroupHeader, Me.GroupFooter})
        Me.DetailReport.DataMember = "data1"
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        Me.DetailReport.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'NestedDetail
        '
        Me.NestedDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.NestedDetail.Dpi = 254.0!
        Me.NestedDetail.HeightF = 52.91667!
        Me.NestedDetail.Name = "Detail1"
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(246.0627!, 0.0!)
        Me.DetailTable.Name = "XrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2233.708!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCell1, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4, Me.DetailCell5, Me.DetailCell6, Me.DetailCell7})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailCell1
        '
        Me.DetailCell1.CanGrow = False
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.Name = "XrTableCell1"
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
        Me.DetailCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.PelNama", "{0:d}")})
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.Name = "xrTableCell11"
        Me.DetailCell2.StylePriority.UseTextAlignment = False
        Me.DetailCell2.Text = "xrTableCell11"
        Me.DetailCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell2.Weight = 0.25452901879466033R
        '
        'DetailCell3
        '
        Me.DetailCell3.CanGrow = False
        Me.DetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.DokNo")})
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.Name = "xrTableCell15"
        Me.DetailCell3.Text = "xrTableCell15"
        Me.DetailCell3.Weight = 0.48777483535506794R
        '
        'DetailCell4
        '
        Me.DetailCell4.CanGrow = False
        Me.DetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.Tanggal")})
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.Name = "xrTableCell21"
        Me.DetailCell4.Text = "xrTableCell21"
        Me.DetailCell4.Weight = 0.7036885388216387R
        '
        'DetailCell5
        '
        Me.DetailCell5.CanGrow = False
        Me.DetailCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.Jam", "{0:n2}")})
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.Name = "xrTableCell18"
        Me.DetailCell5.StylePriority.UseTextAlignment = False
        Me.DetailCell5.Text = "xrTableCell18"
        Me.DetailCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell5.Weight = 0.2966154356712398R
        '
        'DetailCell6
        '
        Me.DetailCell6.CanGrow = False
        Me.DetailCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.Jam2", "{0:n2}")})
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.Name = "xrTableCell20"
        Me.DetailCell6.StylePriority.UseTextAlignment = False
        Me.DetailCell6.Text = "xrTableCell20"
        Me.DetailCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell6.Weight = 0.3095998346246639R
        '
        'DetailCell7
        '
        Me.DetailCell7.CanGrow = False
        Me.DetailCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.SubTotalHari", "{0:n2}")})
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.Name = "xrTableCell22"
        Me.DetailCell7.StylePriority.UseTextAlignment = False
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.None
        Me.DetailCell7.Summary = XrSummary2
        Me.DetailCell7.Text = "xrTableCell22"
        Me.DetailCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell7.Weight = 0.3244158192286277R
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupTitle, Me.GroupHeaderTable, Me.HeaderPanel})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.HeightF = 150.8125!
        Me.GroupHeader.Name = "GroupHeader1"
        '
        'GroupTitle
        '
        Me.GroupTitle.Dpi = 254.0!
        Me.GroupTitle.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupTitle.LocationFloat = New DevExpress.Utils.PointFloat(945.8554!, 7.9375!)
        Me.GroupTitle.Name = "XrLabel31"
        Me.GroupTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTitle.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.GroupTitle.StylePriority.UseFont = False
        Me.GroupTitle.StylePriority.UseTextAlignment = False
        Me.GroupTitle.Text = "PERIODE:02JAN2022 - 05JAN2022"
        Me.GroupTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupHeaderTable
        '
        Me.GroupHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupHeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderTable.Dpi = 254.0!
        Me.GroupHeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(246.0627!, 89.95841!)
        Me.GroupHeaderTable.Name = "XrTable2"
        Me.GroupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderRow})
        Me.GroupHeaderTable.SizeF = New System.Drawing.SizeF(2233.709!, 60.85409!)
        Me.GroupHeaderTable.StylePriority.UseBackColor = False
        Me.GroupHeaderTable.StylePriority.UseBorders = False
        Me.GroupHeaderTable.StylePriority.UseFont = False
        Me.GroupHeaderTable.StylePriority.UseTextAlignment = False
        Me.GroupHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderRow
        '
        Me.GroupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupHeaderCell1, Me.GroupHeaderCell2, Me.GroupHeaderCell3, Me.GroupHeaderCell4, Me.GroupHeaderCell5, Me.GroupHeaderCell6, Me.GroupHeaderCell7})
        Me.GroupHeaderRow.Dpi = 254.0!
        Me.GroupHeaderRow.Name = "XrTableRow2"
        Me.GroupHeaderRow.Weight = 1.0R
        '
        'GroupHeaderCell1
        '
        Me.GroupHeaderCell1.CanGrow = False
        Me.GroupHeaderCell1.Dpi = 254.0!
        Me.GroupHeaderCell1.Name = "xrTableCell6"
        Me.GroupHeaderCell1.Text = "NO"
        Me.GroupHeaderCell1.Weight = 0.10892779962988045R
        '
        'GroupHeaderCell2
        '
        Me.GroupHeaderCell2.CanGrow = False
        Me.GroupHeaderCell2.Dpi = 254.0!
        Me.GroupHeaderCell2.Name = "X"
        Me.GroupHeaderCell2.Text = "NAMA CREW"
        Me.GroupHeaderCell2.Weight = 0.26660977162394156R
        '
        'GroupHeaderCell3
        '
        Me.GroupHeaderCell3.CanGrow = False
        Me.GroupHeaderCell3.Dpi = 254.0!
        Me.GroupHeaderCell3.Name = "XrTableCell25"
        Me.GroupHeaderCell3.Text = "NO. SIJIL"
        Me.GroupHeaderCell3.Weight = 0.5109263989273276R
        '
        'GroupHeaderCell4
        '
        Me.GroupHeaderCell4.CanGrow = False
        Me.GroupHeaderCell4.Dpi = 254.0!
        Me.GroupHeaderCell4.Name = "xrTableCell27"
        Me.GroupHeaderCell4.Text = "ENGINE DEPT."
        Me.GroupHeaderCell4.Weight = 0.7370878344690909R
        '
        'GroupHeaderCell5
        '
        Me.GroupHeaderCell5.CanGrow = False
        Me.GroupHeaderCell5.Dpi = 254.0!
        Me.GroupHeaderCell5.Name = "xrTableCell29"
        Me.GroupHeaderCell5.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell5.Text = "TANGGAL"
        Me.GroupHeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupHeaderCell5.Weight = 0.31069381162079984R
        '
        'GroupHeaderCell6
        '
        Me.GroupHeaderCell6.CanGrow = False
        Me.GroupHeaderCell6.Dpi = 254.0!
        Me.GroupHeaderCell6.Name = "xrTableCell32"
        Me.GroupHeaderCell6.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell6.Text = "SIGN ON"
        Me.GroupHeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupHeaderCell6.Weight = 0.3242945463073576R
        '
        'GroupHeaderCell7
        '
        Me.GroupHeaderCell7.CanGrow = False
        Me.GroupHeaderCell7.Dpi = 254.0!
        Me.GroupHeaderCell7.Name = "xrTableCell34"
        Me.GroupHeaderCell7.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell7.Text = "SIGN OFF"
        Me.GroupHeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupHeaderCell7.Weight = 0.3398140169542876R
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ParamLabel4, Me.ParamLabel3, Me.ParamLabel2, Me.ParamLabel1})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 7.9375!)
        Me.HeaderPanel.Name = "xrPanel1"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'ParamLabel4
        '
        Me.ParamLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ParamLabel4.CanGrow = False
        Me.ParamLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ParameterOne, "Text", "{0:d}")})
        Me.ParamLabel4.Dpi = 254.0!
        Me.ParamLabel4.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ParamLabel4.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.ParamLabel4.Name = "XrLabel38"
        Me.ParamLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ParamLabel4.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.ParamLabel4.StylePriority.UseBorders = False
        Me.ParamLabel4.StylePriority.UseFont = False
        Me.ParamLabel4.Text = "XrLabel29"
        '
        'ParameterOne
        '
        Me.ParameterOne.Description = "fromdelparameterdetail"
        Me.ParameterOne.Name = "fromdelparameterdetail"
        Me.ParameterOne.Type = GetType(Date)
        Me.ParameterOne.Value = New Date(CType(0, Long))
        Me.ParameterOne.Visible = False
        '
        'ParamLabel3
        '
        Me.ParamLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ParamLabel3.Dpi = 254.0!
        Me.ParamLabel3.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.ParamLabel3.Name = "XrLabel37"
        Me.ParamLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ParamLabel3.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ParamLabel3.StylePriority.UseBorders = False
        Me.ParamLabel3.Text = "PERIODE : "
        '
        'ParamLabel2
        '
        Me.ParamLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ParamLabel2.CanGrow = False
        Me.ParamLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ParameterTwo, "Text", "{0:d}")})
        Me.ParamLabel2.Dpi = 254.0!
        Me.ParamLabel2.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ParamLabel2.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ParamLabel2.Name = "XrLabel36"
        Me.ParamLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ParamLabel2.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ParamLabel2.StylePriority.UseBorders = False
        Me.ParamLabel2.StylePriority.UseFont = False
        Me.ParamLabel2.Text = "XrLabel36"
        '
        'ParameterTwo
        '
        Me.ParameterTwo.Description = "todelparameterdetail"
        Me.ParameterTwo.Name = "todelparameterdetail"
        Me.ParameterTwo.Type = GetType(Date)
        Me.ParameterTwo.Value = New Date(CType(0, Long))
        Me.ParameterTwo.Visible = False
        '
        'ParamLabel1
        '
        Me.ParamLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ParamLabel1.Dpi = 254.0!
        Me.ParamLabel1.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ParamLabel1.Name = "XrLabel34"
        Me.ParamLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ParamLabel1.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ParamLabel1.StylePriority.UseBorders = False
        Me.ParamLabel1.Text = "s/d"
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterValue1, Me.FooterValue2, Me.FooterCaption, Me.FooterLine, Me.FooterLabel1})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 124.3542!
        Me.GroupFooter.Name = "GroupFooter2"
        '
        'FooterValue1
        '
        Me.FooterValue1.BackColor = System.Drawing.Color.LightGray
        Me.FooterValue1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FooterValue1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.SubTotalHari")})
        Me.FooterValue1.Dpi = 254.0!
        Me.FooterValue1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FooterValue1.LocationFloat = New DevExpress.Utils.PointFloat(2187.646!, 37.04167!)
        Me.FooterValue1.Name = "XrLabel11"
        Me.FooterValue1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterValue1.SizeF = New System.Drawing.SizeF(292.1252!, 62.31249!)
        Me.FooterValue1.StylePriority.UseBackColor = False
        Me.FooterValue1.StylePriority.UseBorders = False
        Me.FooterValue1.StylePriority.UseFont = False
        Me.FooterValue1.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n2}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterValue1.Summary = XrSummary3
        Me.FooterValue1.Text = "XrLabel11"
        Me.FooterValue1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterValue2
        '
        Me.FooterValue2.BackColor = System.Drawing.Color.LightGray
        Me.FooterValue2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FooterValue2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.Jam")})
        Me.FooterValue2.Dpi = 254.0!
        Me.FooterValue2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FooterValue2.LocationFloat = New DevExpress.Utils.PointFloat(1641.77!, 37.04167!)
        Me.FooterValue2.Name = "XrLabel24"
        Me.FooterValue2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterValue2.SizeF = New System.Drawing.SizeF(267.0923!, 62.31249!)
        Me.FooterValue2.StylePriority.UseBackColor = False
        Me.FooterValue2.StylePriority.UseBorders = False
        Me.FooterValue2.StylePriority.UseFont = False
        Me.FooterValue2.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterValue2.Summary = XrSummary4
        Me.FooterValue2.Text = "XrLabel24"
        Me.FooterValue2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterCaption
        '
        Me.FooterCaption.Dpi = 254.0!
        Me.FooterCaption.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterCaption.LocationFloat = New DevExpress.Utils.PointFloat(1272.646!, 37.04167!)
        Me.FooterCaption.Name = "XrLabel35"
        Me.FooterCaption.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterCaption.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.FooterCaption.StylePriority.UseFont = False
        Me.FooterCaption.Text = "TOTAL HARI : "
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LineWidth = 3.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 18.52083!)
        Me.FooterLine.Name = "XrLine2"
        Me.FooterLine.SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        '
        'FooterLabel1
        '
        Me.FooterLabel1.BackColor = System.Drawing.Color.LightGray
        Me.FooterLabel1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FooterLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.Jam2")})
        Me.FooterLabel1.Dpi = 254.0!
        Me.FooterLabel1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1908.862!, 37.04167!)
        Me.FooterLabel1.Name = "XrLabel18"
        Me.FooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel1.SizeF = New System.Drawing.SizeF(278.7842!, 62.31249!)
        Me.FooterLabel1.StylePriority.UseBackColor = False
        Me.FooterLabel1.StylePriority.UseBorders = False
        Me.FooterLabel1.StylePriority.UseFont = False
        Me.FooterLabel1.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n2}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterLabel1.Summary = XrSummary5
        Me.FooterLabel1.Text = "XrLabel18"
        Me.FooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SecondGroupHeader
        '
        Me.SecondGroupHeader.Dpi = 254.0!
        Me.SecondGroupHeader.HeightF = 0.0!
        Me.SecondGroupHeader.Name = "GroupHeader2"
        '
        'SecondGroupFooter
        '
        Me.SecondGroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupValue1, Me.GroupValue2, Me.GroupLabel, Me.GroupValue3, Me.GroupLine})
        Me.SecondGroupFooter.Dpi = 254.0!
        Me.SecondGroupFooter.HeightF = 137.5833!
        Me.SecondGroupFooter.Name = "GroupFooter1"
        '
        'GroupValue1
        '
        Me.GroupValue1.BackColor = System.Drawing.Color.LightGray
        Me.GroupValue1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupValue1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.Jam")})
        Me.GroupValue1.Dpi = 254.0!
        Me.GroupValue1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupValue1.LocationFloat = New DevExpress.Utils.PointFloat(1736.009!, 54.83338!)
        Me.GroupValue1.Name = "XrLabel33"
        Me.GroupValue1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupValue1.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.GroupValue1.StylePriority.UseBackColor = False
        Me.GroupValue1.StylePriority.UseBorders = False
        Me.GroupValue1.StylePriority.UseFont = False
        Me.GroupValue1.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n2}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GroupValue1.Summary = XrSummary6
        Me.GroupValue1.Text = "XrLabel33"
        Me.GroupValue1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupValue2
        '
        Me.GroupValue2.BackColor = System.Drawing.Color.LightGray
        Me.GroupValue2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupValue2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.Jam2")})
        Me.GroupValue2.Dpi = 254.0!
        Me.GroupValue2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupValue2.LocationFloat = New DevExpress.Utils.PointFloat(2045.435!, 54.83338!)
        Me.GroupValue2.Name = "xrLabel14"
        Me.GroupValue2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupValue2.SizeF = New System.Drawing.SizeF(305.2421!, 62.31249!)
        Me.GroupValue2.StylePriority.UseBackColor = False
        Me.GroupValue2.StylePriority.UseBorders = False
        Me.GroupValue2.StylePriority.UseFont = False
        Me.GroupValue2.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n2}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GroupValue2.Summary = XrSummary7
        Me.GroupValue2.Text = "xrLabel14"
        Me.GroupValue2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupLabel
        '
        Me.GroupLabel.Dpi = 254.0!
        Me.GroupLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(1385.406!, 54.83338!)
        Me.GroupLabel.Name = "XrLabel30"
        Me.GroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.GroupLabel.StylePriority.UseFont = False
        Me.GroupLabel.Text = "TOTAL : "
        '
        'GroupValue3
        '
        Me.GroupValue3.BackColor = System.Drawing.Color.LightGray
        Me.GroupValue3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupValue3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "data1.SubTotalHari")})
        Me.GroupValue3.Dpi = 254.0!
        Me.GroupValue3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupValue3.LocationFloat = New DevExpress.Utils.PointFloat(2350.677!, 54.83338!)
        Me.GroupValue3.Name = "xrLabel21"
        Me.GroupValue3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupValue3.SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.GroupValue3.StylePriority.UseBackColor = False
        Me.GroupValue3.StylePriority.UseBorders = False
        Me.GroupValue3.StylePriority.UseFont = False
        Me.GroupValue3.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:n2}"
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GroupValue3.Summary = XrSummary8
        Me.GroupValue3.Text = "xrLabel21"
        Me.GroupValue3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupLine
        '
        Me.GroupLine.Dpi = 254.0!
        Me.GroupLine.LineWidth = 3.0!
        Me.GroupLine.LocationFloat = New DevExpress.Utils.PointFloat(1716.135!, 36.31255!)
        Me.GroupLine.Name = "XrLine1"
        Me.GroupLine.SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 79.375!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "Page {0} of {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "Style1"
        '
        'DetailListReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ControlSlot, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.DetailReport, Me.SecondGroupHeader, Me.SecondGroupFooter, Me.PageFooter})
        Me.DataMember = "data1"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Laporan Index Kinerja"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(103, 69, 48, 95)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.ParameterOne, Me.ParameterTwo})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "16.2"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ControlSlot As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SecondGroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SecondGroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents FooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterCaption As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FooterValue1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterValue2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupTitle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupValue1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupValue2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupValue3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLine As DevExpress.XtraReports.UI.XRLine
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
    Friend WithEvents DetailLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ParamLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ParamLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ParameterOne As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ParamLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ParamLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ParameterTwo As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
End Class
