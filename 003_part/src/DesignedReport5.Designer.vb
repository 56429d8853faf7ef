Partial Public NotInheritable Class DesignedReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough>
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DesignedReport5))
        Me.GetDetailBand1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.GetLabel39 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel40 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.GetTopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.GetBottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.GetReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.GetReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.GetDetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.GetDetailBand2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.GetTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.GetTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GetTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetGroupHeaderBand1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GetTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.GetTableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GetTableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetFourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetTableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.GetLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetParameter1 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.GetLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetParameter2 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.GetLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetGroupFooterBand1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GetFirstLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.GetLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetGroupHeaderBand2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GetGroupFooterBand2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GetSecondLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.GetPageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.GetPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GetControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.GetTableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.GetTable1(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTable2(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand1
        '
        Me.GetDetailBand1().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetLabel39(), Me.GetLabel40(), Me.GetLabel21(), Me.GetLabel22(), Me.GetLabel19(), Me.GetLabel20(), Me.GetLabel2(), Me.GetLabel3(), Me.GetLabel4(), Me.GetLabel5(), Me.GetLabel6(), Me.GetLabel7(), Me.GetLabel8(), Me.GetLabel9(), Me.GetLabel10(), Me.GetLabel11(), Me.GetLabel12(), Me.GetLabel13(), Me.GetLabel14(), Me.GetLabel15(), Me.GetLabel16(), Me.GetLabel17(), Me.GetLabel18(), Me.GetLine1()})
        Me.GetDetailBand1().Dpi = 254.0!
        Me.GetDetailBand1().HeightF = 261.0417!
        Me.GetDetailBand1().Name = "DetailBand1"
        Me.GetDetailBand1().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.GetDetailBand1().PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.GetDetailBand1().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label39
        '
        Me.GetLabel39().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Moisture", "{0:n2}")})
        Me.GetLabel39().Dpi = 254.0!
        Me.GetLabel39().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel39().LocationFloat = New DevExpress.Utils.PointFloat(2335.682!, 185.2085!)
        Me.GetLabel39().Name = "XrLabel26"
        Me.GetLabel39().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel39().SizeF = New System.Drawing.SizeF(217.594!, 55.56252!)
        Me.GetLabel39().StylePriority.UseFont = False
        Me.GetLabel39().StylePriority.UseTextAlignment = False
        Me.GetLabel39().Text = "XrLabel26"
        Me.GetLabel39().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label40
        '
        Me.GetLabel40().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel40().Dpi = 254.0!
        Me.GetLabel40().LocationFloat = New DevExpress.Utils.PointFloat(2016.391!, 185.2085!)
        Me.GetLabel40().Name = "XrLabel27"
        Me.GetLabel40().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel40().SizeF = New System.Drawing.SizeF(319.2913!, 55.5625!)
        Me.GetLabel40().StylePriority.UseBorders = False
        Me.GetLabel40().Text = "Độ ẩm trước lên hương:"
        '
        'Label21
        '
        Me.GetLabel21().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase1_Moisture")})
        Me.GetLabel21().Dpi = 254.0!
        Me.GetLabel21().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel21().LocationFloat = New DevExpress.Utils.PointFloat(1185.044!, 185.2085!)
        Me.GetLabel21().Name = "XrLabel28"
        Me.GetLabel21().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel21().SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.GetLabel21().StylePriority.UseFont = False
        Me.GetLabel21().Text = "XrLabel28"
        '
        'Label22
        '
        Me.GetLabel22().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel22().Dpi = 254.0!
        Me.GetLabel22().LocationFloat = New DevExpress.Utils.PointFloat(1054.8!, 185.2084!)
        Me.GetLabel22().Name = "XrLabel29"
        Me.GetLabel22().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel22().SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.GetLabel22().StylePriority.UseBorders = False
        Me.GetLabel22().Text = "Độ ẩm trước vò:"
        '
        'Label19
        '
        Me.GetLabel19().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase3_Moisture", "{0:n2}")})
        Me.GetLabel19().Dpi = 254.0!
        Me.GetLabel19().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel19().LocationFloat = New DevExpress.Utils.PointFloat(1767.739!, 185.2084!)
        Me.GetLabel19().Name = "XrLabel30"
        Me.GetLabel19().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel19().SizeF = New System.Drawing.SizeF(244.0522!, 55.56252!)
        Me.GetLabel19().StylePriority.UseFont = False
        Me.GetLabel19().StylePriority.UseTextAlignment = False
        Me.GetLabel19().Text = "XrLabel30"
        Me.GetLabel19().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label20
        '
        Me.GetLabel20().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel20().Dpi = 254.0!
        Me.GetLabel20().LocationFloat = New DevExpress.Utils.PointFloat(1538.406!, 185.2084!)
        Me.GetLabel20().Name = "XrLabel31"
        Me.GetLabel20().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel20().SizeF = New System.Drawing.SizeF(229.3331!, 55.5625!)
        Me.GetLabel20().StylePriority.UseBorders = False
        Me.GetLabel20().Text = "Độ ẩm trước đóng gói:"
        '
        'Label2
        '
        Me.GetLabel2().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_LaborDescription")})
        Me.GetLabel2().Dpi = 254.0!
        Me.GetLabel2().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel2().LocationFloat = New DevExpress.Utils.PointFloat(823.0041!, 185.2084!)
        Me.GetLabel2().Name = "XrLabel32"
        Me.GetLabel2().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel2().SizeF = New System.Drawing.SizeF(231.7963!, 55.56252!)
        Me.GetLabel2().StylePriority.UseFont = False
        Me.GetLabel2().Text = "XrLabel32"
        '
        'Label3
        '
        Me.GetLabel3().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel3().Dpi = 254.0!
        Me.GetLabel3().LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.GetLabel3().Name = "XrLabel33"
        Me.GetLabel3().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel3().SizeF = New System.Drawing.SizeF(130.2437!, 55.56248!)
        Me.GetLabel3().StylePriority.UseBorders = False
        Me.GetLabel3().Text = "Làm việc âm:"
        '
        'Label4
        '
        Me.GetLabel4().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase1_Cell")})
        Me.GetLabel4().Dpi = 254.0!
        Me.GetLabel4().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel4().LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.GetLabel4().Name = "XrLabel35"
        Me.GetLabel4().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel4().SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.GetLabel4().StylePriority.UseFont = False
        Me.GetLabel4().Text = "XrLabel35"
        '
        'Label5
        '
        Me.GetLabel5().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel5().Dpi = 254.0!
        Me.GetLabel5().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.GetLabel5().Name = "XrLabel36"
        Me.GetLabel5().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel5().SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.GetLabel5().StylePriority.UseBorders = False
        Me.GetLabel5().Text = "Nhiệt độ trước lên hương:"
        '
        'Label6
        '
        Me.GetLabel6().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Moisture")})
        Me.GetLabel6().Dpi = 254.0!
        Me.GetLabel6().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel6().LocationFloat = New DevExpress.Utils.PointFloat(2110.262!, 129.6459!)
        Me.GetLabel6().Name = "XrLabel37"
        Me.GetLabel6().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel6().SizeF = New System.Drawing.SizeF(709.2898!, 55.56253!)
        Me.GetLabel6().StylePriority.UseFont = False
        Me.GetLabel6().Text = "XrLabel37"
        '
        'Label7
        '
        Me.GetLabel7().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel7().Dpi = 254.0!
        Me.GetLabel7().LocationFloat = New DevExpress.Utils.PointFloat(1844.571!, 129.6459!)
        Me.GetLabel7().Name = "XrLabel38"
        Me.GetLabel7().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel7().SizeF = New System.Drawing.SizeF(265.6908!, 55.5625!)
        Me.GetLabel7().StylePriority.UseBorders = False
        Me.GetLabel7().Text = "Tình trạng vô thùng:"
        '
        'Label8
        '
        Me.GetLabel8().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase_Over_Machine")})
        Me.GetLabel8().Dpi = 254.0!
        Me.GetLabel8().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel8().LocationFloat = New DevExpress.Utils.PointFloat(1106.235!, 129.6458!)
        Me.GetLabel8().Name = "XrLabel39"
        Me.GetLabel8().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel8().SizeF = New System.Drawing.SizeF(727.7534!, 55.56256!)
        Me.GetLabel8().StylePriority.UseFont = False
        Me.GetLabel8().Text = "XrLabel39"
        '
        'Label9
        '
        Me.GetLabel9().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel9().Dpi = 254.0!
        Me.GetLabel9().LocationFloat = New DevExpress.Utils.PointFloat(850.1874!, 129.6459!)
        Me.GetLabel9().Name = "XrLabel40"
        Me.GetLabel9().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel9().SizeF = New System.Drawing.SizeF(256.0474!, 55.5625!)
        Me.GetLabel9().StylePriority.UseBorders = False
        Me.GetLabel9().Text = "Nhả hương công đoạn:"
        '
        'Label10
        '
        Me.GetLabel10().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase_Recipe")})
        Me.GetLabel10().Dpi = 254.0!
        Me.GetLabel10().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel10().LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.GetLabel10().Name = "XrLabel41"
        Me.GetLabel10().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel10().SizeF = New System.Drawing.SizeF(637.9321!, 55.56258!)
        Me.GetLabel10().StylePriority.UseFont = False
        Me.GetLabel10().Text = "XrLabel41"
        '
        'Label11
        '
        Me.GetLabel11().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel11().Dpi = 254.0!
        Me.GetLabel11().LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.GetLabel11().Name = "XrLabel42"
        Me.GetLabel11().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel11().SizeF = New System.Drawing.SizeF(187.2554!, 55.5625!)
        Me.GetLabel11().StylePriority.UseBorders = False
        Me.GetLabel11().Text = "Quy trình chế biến:"
        '
        'Label12
        '
        Me.GetLabel12().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel12().Dpi = 254.0!
        Me.GetLabel12().LocationFloat = New DevExpress.Utils.PointFloat(2359.396!, 74.08334!)
        Me.GetLabel12().Name = "XrLabel43"
        Me.GetLabel12().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel12().SizeF = New System.Drawing.SizeF(99.68726!, 55.56248!)
        Me.GetLabel12().StylePriority.UseBorders = False
        Me.GetLabel12().Text = "Chế biến:"
        '
        'Label13
        '
        Me.GetLabel13().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Fermentation_User")})
        Me.GetLabel13().Dpi = 254.0!
        Me.GetLabel13().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel13().LocationFloat = New DevExpress.Utils.PointFloat(2459.083!, 74.08334!)
        Me.GetLabel13().Name = "XrLabel44"
        Me.GetLabel13().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel13().SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.GetLabel13().StylePriority.UseFont = False
        Me.GetLabel13().Text = "XrLabel44"
        '
        'Label14
        '
        Me.GetLabel14().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel14().Dpi = 254.0!
        Me.GetLabel14().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.GetLabel14().Name = "XrLabel25"
        Me.GetLabel14().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel14().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.GetLabel14().StylePriority.UseBorders = False
        Me.GetLabel14().Text = "Nguyên liệu:"
        '
        'Label15
        '
        Me.GetLabel15().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144783859))})
        Me.GetLabel15().Dpi = 254.0!
        Me.GetLabel15().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel15().LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.GetLabel15().Name = CallerVerifier.GetString2(-1144180479)
        Me.GetLabel15().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel15().SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.GetLabel15().StylePriority.UseFont = False
        Me.GetLabel15().Text = CallerVerifier.GetString2(-1144180479)
        '
        'Label16
        '
        Me.GetLabel16().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel16().Dpi = 254.0!
        Me.GetLabel16().LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.GetLabel16().Name = CallerVerifier.GetString2(-1144178348)
        Me.GetLabel16().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel16().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.GetLabel16().StylePriority.UseBorders = False
        Me.GetLabel16().Text = CallerVerifier.GetString2(-1144783378)
        '
        'Label17
        '
        Me.GetLabel17().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144783413))})
        Me.GetLabel17().Dpi = 254.0!
        Me.GetLabel17().Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel17().LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.GetLabel17().Name = CallerVerifier.GetString2(-1144180011)
        Me.GetLabel17().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel17().SizeF = New System.Drawing.SizeF(1616.603!, 55.56255!)
        Me.GetLabel17().StylePriority.UseFont = False
        Me.GetLabel17().Text = CallerVerifier.GetString2(-1144180011)
        '
        'Label18
        '
        Me.GetLabel18().BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.GetLabel18().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel18().Dpi = 254.0!
        Me.GetLabel18().Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel18().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.GetLabel18().Name = CallerVerifier.GetString2(-1144178409)
        Me.GetLabel18().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel18().SizeF = New System.Drawing.SizeF(2794.552!, 59.39584!)
        Me.GetLabel18().StylePriority.UseBackColor = False
        Me.GetLabel18().StylePriority.UseBorders = False
        Me.GetLabel18().StylePriority.UseFont = False
        Me.GetLabel18().StylePriority.UseTextAlignment = False
        Me.GetLabel18().Text = CallerVerifier.GetString2(-1144783448)
        Me.GetLabel18().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line1
        '
        Me.GetLine1().Dpi = 254.0!
        Me.GetLine1().LineWidth = 3.0!
        Me.GetLine1().LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 255.4583!)
        Me.GetLine1().Name = CallerVerifier.GetString2(-1144178457)
        Me.GetLine1().SizeF = New System.Drawing.SizeF(2804.771!, 5.583359!)
        '
        'TopMarginBand
        '
        Me.GetTopMarginBand().Dpi = 254.0!
        Me.GetTopMarginBand().HeightF = 48.0!
        Me.GetTopMarginBand().Name = "TopMarginBand1"
        Me.GetTopMarginBand().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.GetTopMarginBand().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.GetBottomMarginBand().Dpi = 254.0!
        Me.GetBottomMarginBand().HeightF = 95.0!
        Me.GetBottomMarginBand().Name = "BottomMarginBand1"
        Me.GetBottomMarginBand().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.GetBottomMarginBand().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.GetReportHeaderBand().Dpi = 254.0!
        Me.GetReportHeaderBand().HeightF = 0.0!
        Me.GetReportHeaderBand().Name = "ReportHeaderBand1"
        '
        'ReportFooterBand
        '
        Me.GetReportFooterBand().Dpi = 254.0!
        Me.GetReportFooterBand().HeightF = 71.4375!
        Me.GetReportFooterBand().Name = "ReportFooterBand1"
        '
        'DetailReportBand
        '
        Me.GetDetailReportBand().Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.GetDetailBand2(), Me.GetGroupHeaderBand1(), Me.GetGroupFooterBand1()})
        Me.GetDetailReportBand().DataMember = "OrderDetailTea"
        Me.GetDetailReportBand().Dpi = 254.0!
        Me.GetDetailReportBand().Level = 0
        Me.GetDetailReportBand().Name = "DetailReportBand1"
        Me.GetDetailReportBand().ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'DetailBand2
        '
        Me.GetDetailBand2().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetTable1()})
        Me.GetDetailBand2().Dpi = 254.0!
        Me.GetDetailBand2().HeightF = 51.72915!
        Me.GetDetailBand2().Name = "DetailBand2"
        '
        'Table1
        '
        Me.GetTable1().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.GetTable1().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetTable1().Dpi = 254.0!
        Me.GetTable1().LocationFloat = New DevExpress.Utils.PointFloat(4.228909!, 0.0!)
        Me.GetTable1().Name = "XrTable1"
        Me.GetTable1().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GetTableRow1()})
        Me.GetTable1().SizeF = New System.Drawing.SizeF(2815.323!, 51.72915!)
        Me.GetTable1().StylePriority.UseBorders = False
        '
        'TableRow1
        '
        Me.GetTableRow1().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GetTableCell1(), Me.GetTableCell2(), Me.GetTableCell3(), Me.GetTableCell4(), Me.GetTableCell5(), Me.GetTableCell6(), Me.GetTableCell7(), Me.GetTableCell21(), Me.GetThirdCell(), Me.GetTableCell8(), Me.GetTableCell9(), Me.GetTableCell10()})
        Me.GetTableRow1().Dpi = 254.0!
        Me.GetTableRow1().Name = "XrTableRow1"
        Me.GetTableRow1().Weight = 1.0R
        '
        'TableCell1
        '
        Me.GetTableCell1().CanGrow = False
        Me.GetTableCell1().Dpi = 254.0!
        Me.GetTableCell1().Name = "XrTableCell1"
        Me.GetTableCell1().StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GetTableCell1().Summary = XrSummary1
        Me.GetTableCell1().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GetTableCell1().Weight = 0.1039919797114225R
        '
        'TableCell2
        '
        Me.GetTableCell2().CanGrow = False
        Me.GetTableCell2().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.OrderDetail_Tea_LotName", "{0:dd/MM/yyyy}")})
        Me.GetTableCell2().Dpi = 254.0!
        Me.GetTableCell2().Name = "XrTableCell2"
        Me.GetTableCell2().StylePriority.UseTextAlignment = False
        Me.GetTableCell2().Text = "XrTableCell2"
        Me.GetTableCell2().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GetTableCell2().Weight = 0.16162152696417678R
        '
        'TableCell3
        '
        Me.GetTableCell3().CanGrow = False
        Me.GetTableCell3().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Production_Day")})
        Me.GetTableCell3().Dpi = 254.0!
        Me.GetTableCell3().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetTableCell3().Name = "XrTableCell3"
        Me.GetTableCell3().StylePriority.UseFont = False
        Me.GetTableCell3().Text = "XrTableCell3"
        Me.GetTableCell3().Weight = 0.43081418273557326R
        '
        'TableCell4
        '
        Me.GetTableCell4().CanGrow = False
        Me.GetTableCell4().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Fermentation_Cell")})
        Me.GetTableCell4().Dpi = 254.0!
        Me.GetTableCell4().Font = New System.Drawing.Font("Times New Roman", 7.0!)
        Me.GetTableCell4().Name = "XrTableCell4"
        Me.GetTableCell4().StylePriority.UseFont = False
        Me.GetTableCell4().Text = "XrTableCell4"
        Me.GetTableCell4().Weight = 0.4525434833451079R
        '
        'TableCell5
        '
        Me.GetTableCell5().CanGrow = False
        Me.GetTableCell5().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Leaves_Temperature")})
        Me.GetTableCell5().Dpi = 254.0!
        Me.GetTableCell5().Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.GetTableCell5().Name = "XrTableCell5"
        Me.GetTableCell5().StylePriority.UseFont = False
        Me.GetTableCell5().Text = "XrTableCell5"
        Me.GetTableCell5().Weight = 0.27870673506955196R
        '
        'TableCell6
        '
        Me.GetTableCell6().CanGrow = False
        Me.GetTableCell6().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Date", "{0:n2}")})
        Me.GetTableCell6().Dpi = 254.0!
        Me.GetTableCell6().Name = "XrTableCell8"
        Me.GetTableCell6().StylePriority.UseTextAlignment = False
        Me.GetTableCell6().Text = "XrTableCell8"
        Me.GetTableCell6().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetTableCell6().Weight = 0.15968504711307369R
        '
        'TableCell7
        '
        Me.GetTableCell7().CanGrow = False
        Me.GetTableCell7().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Start", "{0:n2}")})
        Me.GetTableCell7().Dpi = 254.0!
        Me.GetTableCell7().Name = "XrTableCell9"
        Me.GetTableCell7().StylePriority.UseTextAlignment = False
        Me.GetTableCell7().Text = "XrTableCell9"
        Me.GetTableCell7().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetTableCell7().Weight = 0.14520263260442068R
        '
        'TableCell21
        '
        Me.GetTableCell21().CanGrow = False
        Me.GetTableCell21().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Description")})
        Me.GetTableCell21().Dpi = 254.0!
        Me.GetTableCell21().Name = "XrTableCell10"
        Me.GetTableCell21().StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n2}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Max
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetTableCell21().Summary = XrSummary2
        Me.GetTableCell21().Text = "XrTableCell10"
        Me.GetTableCell21().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetTableCell21().Weight = 0.14708284218353684R
        '
        'ThirdCell
        '
        Me.GetThirdCell().CanGrow = False
        Me.GetThirdCell().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase_Drying_Bone_Start", "{0:n2}")})
        Me.GetThirdCell().Dpi = 254.0!
        Me.GetThirdCell().Name = "XrTableCell11"
        Me.GetThirdCell().StylePriority.UseTextAlignment = False
        Me.GetThirdCell().Text = "XrTableCell11"
        Me.GetThirdCell().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetThirdCell().Weight = 0.14308339122019445R
        '
        'TableCell8
        '
        Me.GetTableCell8().CanGrow = False
        Me.GetTableCell8().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Bone1_Puncture", "{0:n2}")})
        Me.GetTableCell8().Dpi = 254.0!
        Me.GetTableCell8().Name = "XrTableCell12"
        Me.GetTableCell8().StylePriority.UseTextAlignment = False
        Me.GetTableCell8().Text = "XrTableCell12"
        Me.GetTableCell8().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetTableCell8().Weight = 0.14027043811927728R
        '
        'TableCell9
        '
        Me.GetTableCell9().CanGrow = False
        Me.GetTableCell9().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Sort_Kg", "{0:n2}")})
        Me.GetTableCell9().Dpi = 254.0!
        Me.GetTableCell9().Name = "XrTableCell13"
        Me.GetTableCell9().StylePriority.UseTextAlignment = False
        Me.GetTableCell9().Text = "XrTableCell13"
        Me.GetTableCell9().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetTableCell9().Weight = 0.1534536121775895R
        '
        'TableCell10
        '
        Me.GetTableCell10().CanGrow = False
        Me.GetTableCell10().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Stem_Kg")})
        Me.GetTableCell10().Dpi = 254.0!
        Me.GetTableCell10().Name = "XrTableCell14"
        Me.GetTableCell10().StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n2}"
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.Max
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetTableCell10().Summary = XrSummary3
        Me.GetTableCell10().Text = "XrTableCell14"
        Me.GetTableCell10().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetTableCell10().Weight = 0.16415959096339602R
        '
        'GroupHeaderBand1
        '
        Me.GetGroupHeaderBand1().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetTable2(), Me.GetLabel1(), Me.GetPanel()})
        Me.GetGroupHeaderBand1().Dpi = 254.0!
        Me.GetGroupHeaderBand1().HeightF = 224.8958!
        Me.GetGroupHeaderBand1().Name = "GroupHeaderBand1"
        '
        'Table2
        '
        Me.GetTable2().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GetTable2().BackColor = System.Drawing.Color.LightGray
        Me.GetTable2().Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.GetTable2().Dpi = 254.0!
        Me.GetTable2().Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GetTable2().LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 105.8334!)
        Me.GetTable2().Name = "XrTable2"
        Me.GetTable2().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GetTableRow2()})
        Me.GetTable2().SizeF = New System.Drawing.SizeF(2819.552!, 119.0624!)
        Me.GetTable2().StylePriority.UseBackColor = False
        Me.GetTable2().StylePriority.UseBorders = False
        Me.GetTable2().StylePriority.UseFont = False
        Me.GetTable2().StylePriority.UseTextAlignment = False
        Me.GetTable2().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TableRow2
        '
        Me.GetTableRow2().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GetTableCell11(), Me.GetTableCell12(), Me.GetTableCell13(), Me.GetTableCell14(), Me.GetTableCell15(), Me.GetTableCell16(), Me.GetTableCell17(), Me.GetSecondCell(), Me.GetFourthCell(), Me.GetTableCell18(), Me.GetTableCell19(), Me.GetTableCell20()})
        Me.GetTableRow2().Dpi = 254.0!
        Me.GetTableRow2().Name = "XrTableRow2"
        Me.GetTableRow2().Weight = 1.0R
        '
        'TableCell11
        '
        Me.GetTableCell11().CanGrow = False
        Me.GetTableCell11().Dpi = 254.0!
        Me.GetTableCell11().Name = "XrTableCell23"
        Me.GetTableCell11().StylePriority.UseTextAlignment = False
        Me.GetTableCell11().Text = "STT"
        Me.GetTableCell11().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell11().Weight = 0.10892779962988045R
        '
        'TableCell12
        '
        Me.GetTableCell12().CanGrow = False
        Me.GetTableCell12().Dpi = 254.0!
        Me.GetTableCell12().Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GetTableCell12().Name = "XrTableCell24"
        Me.GetTableCell12().StylePriority.UseFont = False
        Me.GetTableCell12().StylePriority.UseTextAlignment = False
        Me.GetTableCell12().Text = "Tên lô/Đơn"
        Me.GetTableCell12().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell12().Weight = 0.1742569896167529R
        '
        'TableCell13
        '
        Me.GetTableCell13().CanGrow = False
        Me.GetTableCell13().Dpi = 254.0!
        Me.GetTableCell13().Name = "XrTableCell25"
        Me.GetTableCell13().StylePriority.UseTextAlignment = False
        Me.GetTableCell13().Text = "Nguyên Liệu"
        Me.GetTableCell13().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell13().Weight = 0.4529597457461547R
        '
        'TableCell14
        '
        Me.GetTableCell14().CanGrow = False
        Me.GetTableCell14().Dpi = 254.0!
        Me.GetTableCell14().Name = "XrTableCell26"
        Me.GetTableCell14().StylePriority.UseTextAlignment = False
        Me.GetTableCell14().Text = "Lên Men"
        Me.GetTableCell14().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell14().Weight = 0.4758060587378542R
        '
        'TableCell15
        '
        Me.GetTableCell15().CanGrow = False
        Me.GetTableCell15().Dpi = 254.0!
        Me.GetTableCell15().Name = "XrTableCell27"
        Me.GetTableCell15().StylePriority.UseTextAlignment = False
        Me.GetTableCell15().Text = "Ngày sản xuất"
        Me.GetTableCell15().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell15().Weight = 0.29303348750233693R
        '
        'TableCell16
        '
        Me.GetTableCell16().CanGrow = False
        Me.GetTableCell16().Dpi = 254.0!
        Me.GetTableCell16().Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GetTableCell16().Name = "XrTableCell29"
        Me.GetTableCell16().StylePriority.UseFont = False
        Me.GetTableCell16().StylePriority.UseTextAlignment = False
        Me.GetTableCell16().Text = "Chế Biến"
        Me.GetTableCell16().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell16().Weight = 0.1678936188609899R
        '
        'TableCell17
        '
        Me.GetTableCell17().CanGrow = False
        Me.GetTableCell17().Dpi = 254.0!
        Me.GetTableCell17().Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GetTableCell17().Name = "XrTableCell30"
        Me.GetTableCell17().StylePriority.UseFont = False
        Me.GetTableCell17().StylePriority.UseTextAlignment = False
        Me.GetTableCell17().Text = "Lá Chè"
        Me.GetTableCell17().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell17().Weight = 0.15687061940224434R
        '
        'SecondCell
        '
        Me.GetSecondCell().CanGrow = False
        Me.GetSecondCell().Dpi = 254.0!
        Me.GetSecondCell().Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetSecondCell().Name = "XrTableCell31"
        Me.GetSecondCell().StylePriority.UseFont = False
        Me.GetSecondCell().StylePriority.UseTextAlignment = False
        Me.GetSecondCell().Text = "Chết Xanh"
        Me.GetSecondCell().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetSecondCell().Weight = 0.15043910884486392R
        '
        'FourthCell
        '
        Me.GetFourthCell().CanGrow = False
        Me.GetFourthCell().Dpi = 254.0!
        Me.GetFourthCell().Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GetFourthCell().Name = "XrTableCell32"
        Me.GetFourthCell().StylePriority.UseFont = False
        Me.GetFourthCell().StylePriority.UseTextAlignment = False
        Me.GetFourthCell().Text = "Chết Bông"
        Me.GetFourthCell().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetFourthCell().Weight = 0.15043910884486392R
        '
        'TableCell18
        '
        Me.GetTableCell18().CanGrow = False
        Me.GetTableCell18().Dpi = 254.0!
        Me.GetTableCell18().Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GetTableCell18().Name = "XrTableCell47"
        Me.GetTableCell18().StylePriority.UseFont = False
        Me.GetTableCell18().StylePriority.UseTextAlignment = False
        Me.GetTableCell18().Text = "Thời Gian Vò"
        Me.GetTableCell18().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell18().Weight = 0.14748048173133435R
        '
        'TableCell19
        '
        Me.GetTableCell19().CanGrow = False
        Me.GetTableCell19().Dpi = 254.0!
        Me.GetTableCell19().Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GetTableCell19().Name = "XrTableCell48"
        Me.GetTableCell19().StylePriority.UseFont = False
        Me.GetTableCell19().StylePriority.UseTextAlignment = False
        Me.GetTableCell19().Text = "Nhiệt Độ Vò"
        Me.GetTableCell19().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell19().Weight = 0.16134149722195645R
        '
        'TableCell20
        '
        Me.GetTableCell20().CanGrow = False
        Me.GetTableCell20().Dpi = 254.0!
        Me.GetTableCell20().Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetTableCell20().Name = "XrTableCell49"
        Me.GetTableCell20().StylePriority.UseFont = False
        Me.GetTableCell20().StylePriority.UseTextAlignment = False
        Me.GetTableCell20().Text = "Tỷ Lệ Chết"
        Me.GetTableCell20().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.GetTableCell20().Weight = 0.17259886273339708R
        '
        'Label1
        '
        Me.GetLabel1().Dpi = 254.0!
        Me.GetLabel1().Font = New System.Drawing.Font("Times New Roman", 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.GetLabel1().LocationFloat = New DevExpress.Utils.PointFloat(945.8554!, 7.9375!)
        Me.GetLabel1().Name = "XrLabel34"
        Me.GetLabel1().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel1().SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.GetLabel1().StylePriority.UseFont = False
        Me.GetLabel1().StylePriority.UseTextAlignment = False
        Me.GetLabel1().Text = "QUY TRÌNH CHẾ BIẾN"
        Me.GetLabel1().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Panel
        '
        Me.GetPanel().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetPanel().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetLabel26(), Me.GetLabel25(), Me.GetLabel24(), Me.GetLabel23()})
        Me.GetPanel().Dpi = 254.0!
        Me.GetPanel().LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 7.9375!)
        Me.GetPanel().Name = "XrPanel1"
        Me.GetPanel().SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.GetPanel().StylePriority.UseBorders = False
        '
        'Label26
        '
        Me.GetLabel26().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel26().CanGrow = False
        Me.GetLabel26().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.GetParameter1(), "Text", "{0:dd/MM/yyyy}")})
        Me.GetLabel26().Dpi = 254.0!
        Me.GetLabel26().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel26().LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.GetLabel26().Name = "XrLabel4"
        Me.GetLabel26().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel26().SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.GetLabel26().StylePriority.UseBorders = False
        Me.GetLabel26().StylePriority.UseFont = False
        Me.GetLabel26().Text = "XrLabel30"
        '
        'Parameter1
        '
        Me.GetParameter1().Description = "Param_Pos_Date_Create"
        Me.GetParameter1().Name = "Param_Pos_Date_Create"
        Me.GetParameter1().Type = GetType(Date)
        Me.GetParameter1().ValueInfo = "03/02/2023"
        Me.GetParameter1().Visible = False
        '
        'Label25
        '
        Me.GetLabel25().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel25().Dpi = 254.0!
        Me.GetLabel25().LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.GetLabel25().Name = "XrLabel3"
        Me.GetLabel25().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel25().SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.GetLabel25().StylePriority.UseBorders = False
        Me.GetLabel25().Text = "Ngày tạo:"
        '
        'Label24
        '
        Me.GetLabel24().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel24().CanGrow = False
        Me.GetLabel24().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.GetParameter2(), "Text", "{0:dd/MM/yyyy}")})
        Me.GetLabel24().Dpi = 254.0!
        Me.GetLabel24().Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GetLabel24().LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.GetLabel24().Name = "txt_infuser"
        Me.GetLabel24().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel24().SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.GetLabel24().StylePriority.UseBorders = False
        Me.GetLabel24().StylePriority.UseFont = False
        Me.GetLabel24().Text = "txt_infuser"
        '
        'Parameter2
        '
        Me.GetParameter2().Description = "Param_Gimka_Last_Update"
        Me.GetParameter2().Name = "Param_Gimka_Last_Update"
        Me.GetParameter2().Type = GetType(Date)
        Me.GetParameter2().ValueInfo = "03/02/2023"
        Me.GetParameter2().Visible = False
        '
        'Label23
        '
        Me.GetLabel23().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GetLabel23().Dpi = 254.0!
        Me.GetLabel23().LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.GetLabel23().Name = "txt_dis_inf_date"
        Me.GetLabel23().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel23().SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.GetLabel23().StylePriority.UseBorders = False
        Me.GetLabel23().Text = "Bắt Đầu:"
        '
        'GroupFooterBand1
        '
        Me.GetGroupFooterBand1().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetFirstLabel(), Me.GetLabel27(), Me.GetLine2(), Me.GetLabel28(), Me.GetLabel29(), Me.GetLabel30(), Me.GetLabel31(), Me.GetLabel32()})
        Me.GetGroupFooterBand1().Dpi = 254.0!
        Me.GetGroupFooterBand1().HeightF = 161.3958!
        Me.GetGroupFooterBand1().Name = "GroupFooterBand1"
        '
        'FirstLabel
        '
        Me.GetFirstLabel().BackColor = System.Drawing.Color.LightGray
        Me.GetFirstLabel().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetFirstLabel().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Description")})
        Me.GetFirstLabel().Dpi = 254.0!
        Me.GetFirstLabel().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetFirstLabel().LocationFloat = New DevExpress.Utils.PointFloat(1975.106!, 46.30208!)
        Me.GetFirstLabel().Name = "XrLabel5"
        Me.GetFirstLabel().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetFirstLabel().SizeF = New System.Drawing.SizeF(162.3905!, 49.08332!)
        Me.GetFirstLabel().StylePriority.UseBackColor = False
        Me.GetFirstLabel().StylePriority.UseBorders = False
        Me.GetFirstLabel().StylePriority.UseFont = False
        Me.GetFirstLabel().StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetFirstLabel().Summary = XrSummary4
        Me.GetFirstLabel().Text = "XrLabel5"
        Me.GetFirstLabel().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label27
        '
        Me.GetLabel27().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel27().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel27().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Bone1_Puncture")})
        Me.GetLabel27().Dpi = 254.0!
        Me.GetLabel27().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel27().LocationFloat = New DevExpress.Utils.PointFloat(2299.886!, 46.30208!)
        Me.GetLabel27().Name = "XrLabel60"
        Me.GetLabel27().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel27().SizeF = New System.Drawing.SizeF(172.4265!, 49.08332!)
        Me.GetLabel27().StylePriority.UseBackColor = False
        Me.GetLabel27().StylePriority.UseBorders = False
        Me.GetLabel27().StylePriority.UseFont = False
        Me.GetLabel27().StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n2}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetLabel27().Summary = XrSummary5
        Me.GetLabel27().Text = "XrLabel60"
        Me.GetLabel27().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Line2
        '
        Me.GetLine2().Dpi = 254.0!
        Me.GetLine2().LineWidth = 3.0!
        Me.GetLine2().LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 26.32284!)
        Me.GetLine2().Name = "XrLine2"
        Me.GetLine2().SizeF = New System.Drawing.SizeF(1528.385!, 5.291668!)
        '
        'Label28
        '
        Me.GetLabel28().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel28().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel28().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Date")})
        Me.GetLabel28().Dpi = 254.0!
        Me.GetLabel28().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel28().LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 46.30208!)
        Me.GetLabel28().Name = "XrLabel57"
        Me.GetLabel28().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel28().SizeF = New System.Drawing.SizeF(181.2311!, 49.08332!)
        Me.GetLabel28().StylePriority.UseBackColor = False
        Me.GetLabel28().StylePriority.UseBorders = False
        Me.GetLabel28().StylePriority.UseFont = False
        Me.GetLabel28().StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n2}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetLabel28().Summary = XrSummary6
        Me.GetLabel28().Text = "XrLabel57"
        Me.GetLabel28().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label29
        '
        Me.GetLabel29().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel29().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel29().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Stem_Kg")})
        Me.GetLabel29().Dpi = 254.0!
        Me.GetLabel29().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel29().LocationFloat = New DevExpress.Utils.PointFloat(2633.241!, 46.30208!)
        Me.GetLabel29().Name = "XrLabel14"
        Me.GetLabel29().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel29().SizeF = New System.Drawing.SizeF(186.3113!, 49.08332!)
        Me.GetLabel29().StylePriority.UseBackColor = False
        Me.GetLabel29().StylePriority.UseBorders = False
        Me.GetLabel29().StylePriority.UseFont = False
        Me.GetLabel29().StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n2}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetLabel29().Summary = XrSummary7
        Me.GetLabel29().Text = "XrLabel14"
        Me.GetLabel29().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label30
        '
        Me.GetLabel30().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel30().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel30().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Start")})
        Me.GetLabel30().Dpi = 254.0!
        Me.GetLabel30().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel30().LocationFloat = New DevExpress.Utils.PointFloat(1805.773!, 46.30208!)
        Me.GetLabel30().Name = "XrLabel15"
        Me.GetLabel30().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel30().SizeF = New System.Drawing.SizeF(169.3329!, 49.08332!)
        Me.GetLabel30().StylePriority.UseBackColor = False
        Me.GetLabel30().StylePriority.UseBorders = False
        Me.GetLabel30().StylePriority.UseFont = False
        Me.GetLabel30().StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:n2}"
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetLabel30().Summary = XrSummary8
        Me.GetLabel30().Text = "XrLabel15"
        Me.GetLabel30().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label31
        '
        Me.GetLabel31().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel31().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel31().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Sort_Kg")})
        Me.GetLabel31().Dpi = 254.0!
        Me.GetLabel31().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel31().LocationFloat = New DevExpress.Utils.PointFloat(2472.312!, 46.30208!)
        Me.GetLabel31().Name = "XrLabel19"
        Me.GetLabel31().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel31().SizeF = New System.Drawing.SizeF(160.9282!, 49.08332!)
        Me.GetLabel31().StylePriority.UseBackColor = False
        Me.GetLabel31().StylePriority.UseBorders = False
        Me.GetLabel31().StylePriority.UseFont = False
        Me.GetLabel31().StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:n2}"
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetLabel31().Summary = XrSummary9
        Me.GetLabel31().Text = "XrLabel19"
        Me.GetLabel31().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label32
        '
        Me.GetLabel32().Dpi = 254.0!
        Me.GetLabel32().Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel32().LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 46.30208!)
        Me.GetLabel32().Name = "XrLabel102"
        Me.GetLabel32().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel32().SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me.GetLabel32().StylePriority.UseFont = False
        Me.GetLabel32().Text = CallerVerifier.GetString2(-1144786284)
        '
        'GroupHeaderBand2
        '
        Me.GetGroupHeaderBand2().Dpi = 254.0!
        Me.GetGroupHeaderBand2().HeightF = 0.0!
        Me.GetGroupHeaderBand2().Name = "GroupHeaderBand2"
        '
        'GroupFooterBand2
        '
        Me.GetGroupFooterBand2().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetSecondLabel(), Me.GetLabel33(), Me.GetLabel34(), Me.GetLabel35(), Me.GetLabel36(), Me.GetLabel37(), Me.GetLabel38(), Me.GetLine3()})
        Me.GetGroupFooterBand2().Dpi = 254.0!
        Me.GetGroupFooterBand2().HeightF = 137.5833!
        Me.GetGroupFooterBand2().Name = "GroupFooterBand2"
        '
        'SecondLabel
        '
        Me.GetSecondLabel().BackColor = System.Drawing.Color.LightGray
        Me.GetSecondLabel().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetSecondLabel().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Description")})
        Me.GetSecondLabel().Dpi = 254.0!
        Me.GetSecondLabel().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetSecondLabel().LocationFloat = New DevExpress.Utils.PointFloat(1975.106!, 45.5728!)
        Me.GetSecondLabel().Name = "xrlbl_Centage_Title"
        Me.GetSecondLabel().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetSecondLabel().SizeF = New System.Drawing.SizeF(162.3905!, 49.08332!)
        Me.GetSecondLabel().StylePriority.UseBackColor = False
        Me.GetSecondLabel().StylePriority.UseBorders = False
        Me.GetSecondLabel().StylePriority.UseFont = False
        Me.GetSecondLabel().StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:n2}"
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GetSecondLabel().Summary = XrSummary10
        Me.GetSecondLabel().Text = "xrlbl_Centage_Title"
        Me.GetSecondLabel().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label33
        '
        Me.GetLabel33().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel33().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel33().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Stem_Kg")})
        Me.GetLabel33().Dpi = 254.0!
        Me.GetLabel33().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel33().LocationFloat = New DevExpress.Utils.PointFloat(2633.242!, 45.5728!)
        Me.GetLabel33().Name = "XrLabel59"
        Me.GetLabel33().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel33().SizeF = New System.Drawing.SizeF(186.3098!, 49.08333!)
        Me.GetLabel33().StylePriority.UseBackColor = False
        Me.GetLabel33().StylePriority.UseBorders = False
        Me.GetLabel33().StylePriority.UseFont = False
        Me.GetLabel33().StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:n2}"
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GetLabel33().Summary = XrSummary11
        Me.GetLabel33().Text = "XrLabel59"
        Me.GetLabel33().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label34
        '
        Me.GetLabel34().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel34().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel34().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Date")})
        Me.GetLabel34().Dpi = 254.0!
        Me.GetLabel34().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel34().LocationFloat = New DevExpress.Utils.PointFloat(1582.488!, 45.5728!)
        Me.GetLabel34().Name = "XrLabel58"
        Me.GetLabel34().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel34().SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me.GetLabel34().StylePriority.UseBackColor = False
        Me.GetLabel34().StylePriority.UseBorders = False
        Me.GetLabel34().StylePriority.UseFont = False
        Me.GetLabel34().StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = "{0:n2}"
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GetLabel34().Summary = XrSummary12
        Me.GetLabel34().Text = "XrLabel58"
        Me.GetLabel34().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label35
        '
        Me.GetLabel35().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel35().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel35().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Bone1_Puncture")})
        Me.GetLabel35().Dpi = 254.0!
        Me.GetLabel35().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel35().LocationFloat = New DevExpress.Utils.PointFloat(2299.886!, 45.5728!)
        Me.GetLabel35().Name = "XrLabel101"
        Me.GetLabel35().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel35().SizeF = New System.Drawing.SizeF(171.1187!, 49.08333!)
        Me.GetLabel35().StylePriority.UseBackColor = False
        Me.GetLabel35().StylePriority.UseBorders = False
        Me.GetLabel35().StylePriority.UseFont = False
        Me.GetLabel35().StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = "{0:n2}"
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GetLabel35().Summary = XrSummary13
        Me.GetLabel35().Text = "XrLabel101"
        Me.GetLabel35().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label36
        '
        Me.GetLabel36().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel36().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel36().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Sort_Kg")})
        Me.GetLabel36().Dpi = 254.0!
        Me.GetLabel36().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel36().LocationFloat = New DevExpress.Utils.PointFloat(2471.005!, 45.5728!)
        Me.GetLabel36().Name = "xrlb_total_ferment_conce_tea"
        Me.GetLabel36().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel36().SizeF = New System.Drawing.SizeF(162.2356!, 49.08333!)
        Me.GetLabel36().StylePriority.UseBackColor = False
        Me.GetLabel36().StylePriority.UseBorders = False
        Me.GetLabel36().StylePriority.UseFont = False
        Me.GetLabel36().StylePriority.UseTextAlignment = False
        XrSummary14.FormatString = "{0:n2}"
        XrSummary14.IgnoreNullValues = True
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GetLabel36().Summary = XrSummary14
        Me.GetLabel36().Text = "xrlb_total_ferment_conce_tea"
        Me.GetLabel36().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label37
        '
        Me.GetLabel37().Dpi = 254.0!
        Me.GetLabel37().Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel37().LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 50.27083!)
        Me.GetLabel37().Name = "xrlb_total_tea_infus_bu"
        Me.GetLabel37().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel37().SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me.GetLabel37().StylePriority.UseFont = False
        Me.GetLabel37().Text = CallerVerifier.GetString2(-1144178944)
        '
        'Label38
        '
        Me.GetLabel38().BackColor = System.Drawing.Color.LightGray
        Me.GetLabel38().Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel38().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Start")})
        Me.GetLabel38().Dpi = 254.0!
        Me.GetLabel38().Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.GetLabel38().LocationFloat = New DevExpress.Utils.PointFloat(1805.773!, 45.5728!)
        Me.GetLabel38().Name = CallerVerifier.GetString2(-1144192349)
        Me.GetLabel38().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel38().SizeF = New System.Drawing.SizeF(169.3329!, 49.08333!)
        Me.GetLabel38().StylePriority.UseBackColor = False
        Me.GetLabel38().StylePriority.UseBorders = False
        Me.GetLabel38().StylePriority.UseFont = False
        Me.GetLabel38().StylePriority.UseTextAlignment = False
        XrSummary15.FormatString = "{0:n2}"
        XrSummary15.IgnoreNullValues = True
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GetLabel38().Summary = XrSummary15
        Me.GetLabel38().Text = CallerVerifier.GetString2(-1144192349)
        Me.GetLabel38().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Line3
        '
        Me.GetLine3().Dpi = 254.0!
        Me.GetLine3().LineWidth = 3.0!
        Me.GetLine3().LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 22.35409!)
        Me.GetLine3().Name = "XrLine1"
        Me.GetLine3().SizeF = New System.Drawing.SizeF(1528.385!, 5.291668!)
        '
        'PageFooterBand
        '
        Me.GetPageFooterBand().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetPageInfo()})
        Me.GetPageFooterBand().Dpi = 254.0!
        Me.GetPageFooterBand().HeightF = 79.375!
        Me.GetPageFooterBand().Name = "PageFooterBand1"
        '
        'PageInfo
        '
        Me.GetPageInfo().Dpi = 254.0!
        Me.GetPageInfo().Format = "({0:d})"
        Me.GetPageInfo().LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.GetPageInfo().Name = "XrPageInfo1"
        Me.GetPageInfo().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetPageInfo().SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.GetPageInfo().StylePriority.UseTextAlignment = False
        Me.GetPageInfo().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ControlStyle
        '
        Me.GetControlStyle().Name = "xrcs_Secondary_Title"
        '
        'DesignedReport5
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.GetDetailBand1(), Me.GetTopMarginBand(), Me.GetBottomMarginBand(), Me.GetReportHeaderBand(), Me.GetReportFooterBand(), Me.GetDetailReportBand(), Me.GetGroupHeaderBand2(), Me.GetGroupFooterBand2(), Me.GetPageFooterBand()})
        Me.DataMember = CallerVerifier.GetString2(-1144147403)
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Quy trình chế biến thực tế - KD"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(82, 53, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.GetParameter1(), Me.GetParameter2()})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.GetControlStyle()})
        Me.Version = "22.2"
        CType(Me.GetTable1(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTable2(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
