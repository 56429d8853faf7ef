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
        Me._detailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me._detailLabel01 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel02 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel03 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel04 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel05 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel06 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel07 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel08 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel09 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me._reportLabelA = New DevExpress.XtraReports.UI.XRLabel()
        Me._reportLabelB = New DevExpress.XtraReports.UI.XRLabel()
        Me._footerLabelA = New DevExpress.XtraReports.UI.XRLabel()
        Me._footerLabelB = New DevExpress.XtraReports.UI.XRLabel()
        Me._footerNoteB = New DevExpress.XtraReports.UI.XRLabel()
        Me._detailLine = New DevExpress.XtraReports.UI.XRLine()
        Me._topMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me._bottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me._reportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me._reportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me._detailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me._nestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me._table = New DevExpress.XtraReports.UI.XRTable()
        Me._tableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me._tableCellA1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._firstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me._thirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._tableCellA10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me._secondTable = New DevExpress.XtraReports.UI.XRTable()
        Me._secondTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me._secondTableCellA1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me._fourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._secondTableCellA10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._lineLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me._panel = New DevExpress.XtraReports.UI.XRPanel()
        Me._headerLabelA = New DevExpress.XtraReports.UI.XRLabel()
        Me._reportParameterA = New DevExpress.XtraReports.Parameters.Parameter()
        Me._headerLabelB = New DevExpress.XtraReports.UI.XRLabel()
        Me._headerLabelC = New DevExpress.XtraReports.UI.XRLabel()
        Me._reportParameterB = New DevExpress.XtraReports.Parameters.Parameter()
        Me._headerLabelD = New DevExpress.XtraReports.UI.XRLabel()
        Me._groupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me._firstLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me._summaryLabelA = New DevExpress.XtraReports.UI.XRLabel()
        Me._separatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me._summaryLabelB = New DevExpress.XtraReports.UI.XRLabel()
        Me._summaryLabelC = New DevExpress.XtraReports.UI.XRLabel()
        Me._summaryLabelD = New DevExpress.XtraReports.UI.XRLabel()
        Me._summaryLabelE = New DevExpress.XtraReports.UI.XRLabel()
        Me._totalLabelH = New DevExpress.XtraReports.UI.XRLabel()
        Me._secondGroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me._secondGroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me._totalLabelA = New DevExpress.XtraReports.UI.XRLabel()
        Me._totalLabelB = New DevExpress.XtraReports.UI.XRLabel()
        Me._totalLabelC = New DevExpress.XtraReports.UI.XRLabel()
        Me._totalLabelD = New DevExpress.XtraReports.UI.XRLabel()
        Me._totalLabelE = New DevExpress.XtraReports.UI.XRLabel()
        Me._totalLabelF = New DevExpress.XtraReports.UI.XRLabel()
        Me._totalLabelG = New DevExpress.XtraReports.UI.XRLabel()
        Me._separatorLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me._pageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me._pageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me._controlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        CType(Me._table, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._secondTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand1
        '
        Me._detailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._detailLabel01, Me._detailLabel02, Me._detailLabel03, Me._detailLabel04, Me._detailLabel05, Me._detailLabel06, Me._detailLabel07, Me._detailLabel08, Me._detailLabel09, Me._detailLabel10, Me._detailLabel11, Me._detailLabel12, Me._detailLabel13, Me._detailLabel14, Me._detailLabel15, Me._detailLabel16, Me._detailLabel17, Me._detailLabel18, Me._reportLabelA, Me._reportLabelB, Me._footerLabelA, Me._footerLabelB, Me._footerNoteB, Me._detailLine})
        Me._detailBand.Dpi = 254.0!
        Me._detailBand.HeightF = 261.0417!
        Me._detailBand.Name = "DetailBand1"
        Me._detailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me._detailBand.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me._detailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label39
        '
        Me._detailLabel01.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Moisture", "{0:n2}")})
        Me._detailLabel01.Dpi = 254.0!
        Me._detailLabel01.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel01.LocationFloat = New DevExpress.Utils.PointFloat(2335.682!, 185.2085!)
        Me._detailLabel01.Name = "XrLabel26"
        Me._detailLabel01.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel01.SizeF = New System.Drawing.SizeF(217.594!, 55.56252!)
        Me._detailLabel01.StylePriority.UseFont = False
        Me._detailLabel01.StylePriority.UseTextAlignment = False
        Me._detailLabel01.Text = "XrLabel26"
        Me._detailLabel01.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label40
        '
        Me._detailLabel02.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel02.Dpi = 254.0!
        Me._detailLabel02.LocationFloat = New DevExpress.Utils.PointFloat(2016.391!, 185.2085!)
        Me._detailLabel02.Name = "XrLabel27"
        Me._detailLabel02.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel02.SizeF = New System.Drawing.SizeF(319.2913!, 55.5625!)
        Me._detailLabel02.StylePriority.UseBorders = False
        Me._detailLabel02.Text = "Độ ẩm trước lên hương:"
        '
        'Label21
        '
        Me._detailLabel03.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase1_Moisture")})
        Me._detailLabel03.Dpi = 254.0!
        Me._detailLabel03.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel03.LocationFloat = New DevExpress.Utils.PointFloat(1185.044!, 185.2085!)
        Me._detailLabel03.Name = "XrLabel28"
        Me._detailLabel03.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel03.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me._detailLabel03.StylePriority.UseFont = False
        Me._detailLabel03.Text = "XrLabel28"
        '
        'Label22
        '
        Me._detailLabel04.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel04.Dpi = 254.0!
        Me._detailLabel04.LocationFloat = New DevExpress.Utils.PointFloat(1054.8!, 185.2084!)
        Me._detailLabel04.Name = "XrLabel29"
        Me._detailLabel04.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel04.SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me._detailLabel04.StylePriority.UseBorders = False
        Me._detailLabel04.Text = "Độ ẩm trước vò:"
        '
        'Label19
        '
        Me._detailLabel05.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase3_Moisture", "{0:n2}")})
        Me._detailLabel05.Dpi = 254.0!
        Me._detailLabel05.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel05.LocationFloat = New DevExpress.Utils.PointFloat(1767.739!, 185.2084!)
        Me._detailLabel05.Name = "XrLabel30"
        Me._detailLabel05.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel05.SizeF = New System.Drawing.SizeF(244.0522!, 55.56252!)
        Me._detailLabel05.StylePriority.UseFont = False
        Me._detailLabel05.StylePriority.UseTextAlignment = False
        Me._detailLabel05.Text = "XrLabel30"
        Me._detailLabel05.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label20
        '
        Me._detailLabel06.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel06.Dpi = 254.0!
        Me._detailLabel06.LocationFloat = New DevExpress.Utils.PointFloat(1538.406!, 185.2084!)
        Me._detailLabel06.Name = "XrLabel31"
        Me._detailLabel06.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel06.SizeF = New System.Drawing.SizeF(229.3331!, 55.5625!)
        Me._detailLabel06.StylePriority.UseBorders = False
        Me._detailLabel06.Text = "Độ ẩm trước đóng gói:"
        '
        'Label2
        '
        Me._detailLabel07.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_LaborDescription")})
        Me._detailLabel07.Dpi = 254.0!
        Me._detailLabel07.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel07.LocationFloat = New DevExpress.Utils.PointFloat(823.0041!, 185.2084!)
        Me._detailLabel07.Name = "XrLabel32"
        Me._detailLabel07.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel07.SizeF = New System.Drawing.SizeF(231.7963!, 55.56252!)
        Me._detailLabel07.StylePriority.UseFont = False
        Me._detailLabel07.Text = "XrLabel32"
        '
        'Label3
        '
        Me._detailLabel08.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel08.Dpi = 254.0!
        Me._detailLabel08.LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me._detailLabel08.Name = "XrLabel33"
        Me._detailLabel08.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel08.SizeF = New System.Drawing.SizeF(130.2437!, 55.56248!)
        Me._detailLabel08.StylePriority.UseBorders = False
        Me._detailLabel08.Text = "Làm việc âm:"
        '
        'Label4
        '
        Me._detailLabel09.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase1_Cell")})
        Me._detailLabel09.Dpi = 254.0!
        Me._detailLabel09.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel09.LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me._detailLabel09.Name = "XrLabel35"
        Me._detailLabel09.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel09.SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me._detailLabel09.StylePriority.UseFont = False
        Me._detailLabel09.Text = "XrLabel35"
        '
        'Label5
        '
        Me._detailLabel10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel10.Dpi = 254.0!
        Me._detailLabel10.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me._detailLabel10.Name = "XrLabel36"
        Me._detailLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel10.SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me._detailLabel10.StylePriority.UseBorders = False
        Me._detailLabel10.Text = "Nhiệt độ trước lên hương:"
        '
        'Label6
        '
        Me._detailLabel11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Moisture")})
        Me._detailLabel11.Dpi = 254.0!
        Me._detailLabel11.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel11.LocationFloat = New DevExpress.Utils.PointFloat(2110.262!, 129.6459!)
        Me._detailLabel11.Name = "XrLabel37"
        Me._detailLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel11.SizeF = New System.Drawing.SizeF(709.2898!, 55.56253!)
        Me._detailLabel11.StylePriority.UseFont = False
        Me._detailLabel11.Text = "XrLabel37"
        '
        'Label7
        '
        Me._detailLabel12.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel12.Dpi = 254.0!
        Me._detailLabel12.LocationFloat = New DevExpress.Utils.PointFloat(1844.571!, 129.6459!)
        Me._detailLabel12.Name = "XrLabel38"
        Me._detailLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel12.SizeF = New System.Drawing.SizeF(265.6908!, 55.5625!)
        Me._detailLabel12.StylePriority.UseBorders = False
        Me._detailLabel12.Text = "Tình trạng vô thùng:"
        '
        'Label8
        '
        Me._detailLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase_Over_Machine")})
        Me._detailLabel13.Dpi = 254.0!
        Me._detailLabel13.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel13.LocationFloat = New DevExpress.Utils.PointFloat(1106.235!, 129.6458!)
        Me._detailLabel13.Name = "XrLabel39"
        Me._detailLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel13.SizeF = New System.Drawing.SizeF(727.7534!, 55.56256!)
        Me._detailLabel13.StylePriority.UseFont = False
        Me._detailLabel13.Text = "XrLabel39"
        '
        'Label9
        '
        Me._detailLabel14.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel14.Dpi = 254.0!
        Me._detailLabel14.LocationFloat = New DevExpress.Utils.PointFloat(850.1874!, 129.6459!)
        Me._detailLabel14.Name = "XrLabel40"
        Me._detailLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel14.SizeF = New System.Drawing.SizeF(256.0474!, 55.5625!)
        Me._detailLabel14.StylePriority.UseBorders = False
        Me._detailLabel14.Text = "Nhả hương công đoạn:"
        '
        'Label10
        '
        Me._detailLabel15.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase_Recipe")})
        Me._detailLabel15.Dpi = 254.0!
        Me._detailLabel15.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel15.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me._detailLabel15.Name = "XrLabel41"
        Me._detailLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel15.SizeF = New System.Drawing.SizeF(637.9321!, 55.56258!)
        Me._detailLabel15.StylePriority.UseFont = False
        Me._detailLabel15.Text = "XrLabel41"
        '
        'Label11
        '
        Me._detailLabel16.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel16.Dpi = 254.0!
        Me._detailLabel16.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me._detailLabel16.Name = "XrLabel42"
        Me._detailLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel16.SizeF = New System.Drawing.SizeF(187.2554!, 55.5625!)
        Me._detailLabel16.StylePriority.UseBorders = False
        Me._detailLabel16.Text = "Quy trình chế biến:"
        '
        'Label12
        '
        Me._detailLabel17.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._detailLabel17.Dpi = 254.0!
        Me._detailLabel17.LocationFloat = New DevExpress.Utils.PointFloat(2359.396!, 74.08334!)
        Me._detailLabel17.Name = "XrLabel43"
        Me._detailLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel17.SizeF = New System.Drawing.SizeF(99.68726!, 55.56248!)
        Me._detailLabel17.StylePriority.UseBorders = False
        Me._detailLabel17.Text = "Chế biến:"
        '
        'Label13
        '
        Me._detailLabel18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Fermentation_User")})
        Me._detailLabel18.Dpi = 254.0!
        Me._detailLabel18.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._detailLabel18.LocationFloat = New DevExpress.Utils.PointFloat(2459.083!, 74.08334!)
        Me._detailLabel18.Name = "XrLabel44"
        Me._detailLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._detailLabel18.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me._detailLabel18.StylePriority.UseFont = False
        Me._detailLabel18.Text = "XrLabel44"
        '
        'Label14
        '
        Me._reportLabelA.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._reportLabelA.Dpi = 254.0!
        Me._reportLabelA.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me._reportLabelA.Name = "XrLabel25"
        Me._reportLabelA.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._reportLabelA.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me._reportLabelA.StylePriority.UseBorders = False
        Me._reportLabelA.Text = "Nguyên liệu:"
        '
        'Label15
        '
        Me._reportLabelB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144783859))})
        Me._reportLabelB.Dpi = 254.0!
        Me._reportLabelB.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._reportLabelB.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me._reportLabelB.Name = CallerVerifier.GetString2(-1144180479)
        Me._reportLabelB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._reportLabelB.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me._reportLabelB.StylePriority.UseFont = False
        Me._reportLabelB.Text = CallerVerifier.GetString2(-1144180479)
        '
        'Label16
        '
        Me._footerLabelA.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._footerLabelA.Dpi = 254.0!
        Me._footerLabelA.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me._footerLabelA.Name = CallerVerifier.GetString2(-1144178348)
        Me._footerLabelA.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._footerLabelA.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me._footerLabelA.StylePriority.UseBorders = False
        Me._footerLabelA.Text = CallerVerifier.GetString2(-1144783378)
        '
        'Label17
        '
        Me._footerLabelB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144783413))})
        Me._footerLabelB.Dpi = 254.0!
        Me._footerLabelB.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me._footerLabelB.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me._footerLabelB.Name = CallerVerifier.GetString2(-1144180011)
        Me._footerLabelB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._footerLabelB.SizeF = New System.Drawing.SizeF(1616.603!, 55.56255!)
        Me._footerLabelB.StylePriority.UseFont = False
        Me._footerLabelB.Text = CallerVerifier.GetString2(-1144180011)
        '
        'Label18
        '
        Me._footerNoteB.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me._footerNoteB.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._footerNoteB.Dpi = 254.0!
        Me._footerNoteB.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me._footerNoteB.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me._footerNoteB.Name = CallerVerifier.GetString2(-1144178409)
        Me._footerNoteB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._footerNoteB.SizeF = New System.Drawing.SizeF(2794.552!, 59.39584!)
        Me._footerNoteB.StylePriority.UseBackColor = False
        Me._footerNoteB.StylePriority.UseBorders = False
        Me._footerNoteB.StylePriority.UseFont = False
        Me._footerNoteB.StylePriority.UseTextAlignment = False
        Me._footerNoteB.Text = CallerVerifier.GetString2(-1144783448)
        Me._footerNoteB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Line1
        '
        Me._detailLine.Dpi = 254.0!
        Me._detailLine.LineWidth = 3.0!
        Me._detailLine.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 255.4583!)
        Me._detailLine.Name = CallerVerifier.GetString2(-1144178457)
        Me._detailLine.SizeF = New System.Drawing.SizeF(2804.771!, 5.583359!)
        '
        'TopMarginBand
        '
        Me._topMarginBand.Dpi = 254.0!
        Me._topMarginBand.HeightF = 48.0!
        Me._topMarginBand.Name = "TopMarginBand1"
        Me._topMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me._topMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me._bottomMarginBand.Dpi = 254.0!
        Me._bottomMarginBand.HeightF = 95.0!
        Me._bottomMarginBand.Name = "BottomMarginBand1"
        Me._bottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me._bottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me._reportHeaderBand.Dpi = 254.0!
        Me._reportHeaderBand.HeightF = 0.0!
        Me._reportHeaderBand.Name = "ReportHeaderBand1"
        '
        'ReportFooterBand
        '
        Me._reportFooterBand.Dpi = 254.0!
        Me._reportFooterBand.HeightF = 71.4375!
        Me._reportFooterBand.Name = "ReportFooterBand1"
        '
        'DetailReportBand
        '
        Me._detailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me._nestedDetailBand, Me._groupHeaderBand, Me._groupFooterBand})
        Me._detailReportBand.DataMember = "OrderDetailTea"
        Me._detailReportBand.Dpi = 254.0!
        Me._detailReportBand.Level = 0
        Me._detailReportBand.Name = "DetailReportBand1"
        Me._detailReportBand.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'DetailBand2
        '
        Me._nestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._table})
        Me._nestedDetailBand.Dpi = 254.0!
        Me._nestedDetailBand.HeightF = 51.72915!
        Me._nestedDetailBand.Name = "DetailBand2"
        '
        'Table1
        '
        Me._table.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me._table.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._table.Dpi = 254.0!
        Me._table.LocationFloat = New DevExpress.Utils.PointFloat(4.228909!, 0.0!)
        Me._table.Name = "XrTable1"
        Me._table.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me._tableRow})
        Me._table.SizeF = New System.Drawing.SizeF(2815.323!, 51.72915!)
        Me._table.StylePriority.UseBorders = False
        '
        'TableRow1
        '
        Me._tableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._tableCellA1, Me._tableCellA2, Me._tableCellA3, Me._tableCellA4, Me._tableCellA5, Me._tableCellA6, Me._tableCellA7, Me._firstCell, Me._thirdCell, Me._tableCellA8, Me._tableCellA9, Me._tableCellA10})
        Me._tableRow.Dpi = 254.0!
        Me._tableRow.Name = "XrTableRow1"
        Me._tableRow.Weight = 1.0R
        '
        'TableCell1
        '
        Me._tableCellA1.CanGrow = False
        Me._tableCellA1.Dpi = 254.0!
        Me._tableCellA1.Name = "XrTableCell1"
        Me._tableCellA1.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me._tableCellA1.Summary = XrSummary1
        Me._tableCellA1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me._tableCellA1.Weight = 0.1039919797114225R
        '
        'TableCell2
        '
        Me._tableCellA2.CanGrow = False
        Me._tableCellA2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.OrderDetail_Tea_LotName", "{0:dd/MM/yyyy}")})
        Me._tableCellA2.Dpi = 254.0!
        Me._tableCellA2.Name = "XrTableCell2"
        Me._tableCellA2.StylePriority.UseTextAlignment = False
        Me._tableCellA2.Text = "XrTableCell2"
        Me._tableCellA2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me._tableCellA2.Weight = 0.16162152696417678R
        '
        'TableCell3
        '
        Me._tableCellA3.CanGrow = False
        Me._tableCellA3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Production_Day")})
        Me._tableCellA3.Dpi = 254.0!
        Me._tableCellA3.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._tableCellA3.Name = "XrTableCell3"
        Me._tableCellA3.StylePriority.UseFont = False
        Me._tableCellA3.Text = "XrTableCell3"
        Me._tableCellA3.Weight = 0.43081418273557326R
        '
        'TableCell4
        '
        Me._tableCellA4.CanGrow = False
        Me._tableCellA4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Fermentation_Cell")})
        Me._tableCellA4.Dpi = 254.0!
        Me._tableCellA4.Font = New System.Drawing.Font("Times New Roman", 7.0!)
        Me._tableCellA4.Name = "XrTableCell4"
        Me._tableCellA4.StylePriority.UseFont = False
        Me._tableCellA4.Text = "XrTableCell4"
        Me._tableCellA4.Weight = 0.4525434833451079R
        '
        'TableCell5
        '
        Me._tableCellA5.CanGrow = False
        Me._tableCellA5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Leaves_Temperature")})
        Me._tableCellA5.Dpi = 254.0!
        Me._tableCellA5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me._tableCellA5.Name = "XrTableCell5"
        Me._tableCellA5.StylePriority.UseFont = False
        Me._tableCellA5.Text = "XrTableCell5"
        Me._tableCellA5.Weight = 0.27870673506955196R
        '
        'TableCell6
        '
        Me._tableCellA6.CanGrow = False
        Me._tableCellA6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Date", "{0:n2}")})
        Me._tableCellA6.Dpi = 254.0!
        Me._tableCellA6.Name = "XrTableCell8"
        Me._tableCellA6.StylePriority.UseTextAlignment = False
        Me._tableCellA6.Text = "XrTableCell8"
        Me._tableCellA6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._tableCellA6.Weight = 0.15968504711307369R
        '
        'TableCell7
        '
        Me._tableCellA7.CanGrow = False
        Me._tableCellA7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Start", "{0:n2}")})
        Me._tableCellA7.Dpi = 254.0!
        Me._tableCellA7.Name = "XrTableCell9"
        Me._tableCellA7.StylePriority.UseTextAlignment = False
        Me._tableCellA7.Text = "XrTableCell9"
        Me._tableCellA7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._tableCellA7.Weight = 0.14520263260442068R
        '
        'TableCell21
        '
        Me._firstCell.CanGrow = False
        Me._firstCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Description")})
        Me._firstCell.Dpi = 254.0!
        Me._firstCell.Name = "XrTableCell10"
        Me._firstCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n2}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Max
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._firstCell.Summary = XrSummary2
        Me._firstCell.Text = "XrTableCell10"
        Me._firstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._firstCell.Weight = 0.14708284218353684R
        '
        'ThirdCell
        '
        Me._thirdCell.CanGrow = False
        Me._thirdCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase_Drying_Bone_Start", "{0:n2}")})
        Me._thirdCell.Dpi = 254.0!
        Me._thirdCell.Name = "XrTableCell11"
        Me._thirdCell.StylePriority.UseTextAlignment = False
        Me._thirdCell.Text = "XrTableCell11"
        Me._thirdCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._thirdCell.Weight = 0.14308339122019445R
        '
        'TableCell8
        '
        Me._tableCellA8.CanGrow = False
        Me._tableCellA8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Bone1_Puncture", "{0:n2}")})
        Me._tableCellA8.Dpi = 254.0!
        Me._tableCellA8.Name = "XrTableCell12"
        Me._tableCellA8.StylePriority.UseTextAlignment = False
        Me._tableCellA8.Text = "XrTableCell12"
        Me._tableCellA8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._tableCellA8.Weight = 0.14027043811927728R
        '
        'TableCell9
        '
        Me._tableCellA9.CanGrow = False
        Me._tableCellA9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Sort_Kg", "{0:n2}")})
        Me._tableCellA9.Dpi = 254.0!
        Me._tableCellA9.Name = "XrTableCell13"
        Me._tableCellA9.StylePriority.UseTextAlignment = False
        Me._tableCellA9.Text = "XrTableCell13"
        Me._tableCellA9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._tableCellA9.Weight = 0.1534536121775895R
        '
        'TableCell10
        '
        Me._tableCellA10.CanGrow = False
        Me._tableCellA10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Stem_Kg")})
        Me._tableCellA10.Dpi = 254.0!
        Me._tableCellA10.Name = "XrTableCell14"
        Me._tableCellA10.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n2}"
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.Max
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._tableCellA10.Summary = XrSummary3
        Me._tableCellA10.Text = "XrTableCell14"
        Me._tableCellA10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._tableCellA10.Weight = 0.16415959096339602R
        '
        'GroupHeaderBand1
        '
        Me._groupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._secondTable, Me._lineLabel, Me._panel})
        Me._groupHeaderBand.Dpi = 254.0!
        Me._groupHeaderBand.HeightF = 224.8958!
        Me._groupHeaderBand.Name = "GroupHeaderBand1"
        '
        'Table2
        '
        Me._secondTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me._secondTable.BackColor = System.Drawing.Color.LightGray
        Me._secondTable.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me._secondTable.Dpi = 254.0!
        Me._secondTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me._secondTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 105.8334!)
        Me._secondTable.Name = "XrTable2"
        Me._secondTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me._secondTableRow})
        Me._secondTable.SizeF = New System.Drawing.SizeF(2819.552!, 119.0624!)
        Me._secondTable.StylePriority.UseBackColor = False
        Me._secondTable.StylePriority.UseBorders = False
        Me._secondTable.StylePriority.UseFont = False
        Me._secondTable.StylePriority.UseTextAlignment = False
        Me._secondTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TableRow2
        '
        Me._secondTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._secondTableCellA1, Me._secondTableCellA2, Me._secondTableCellA3, Me._secondTableCellA4, Me._secondTableCellA5, Me._secondTableCellA6, Me._secondTableCellA7, Me._secondCell, Me._fourthCell, Me._secondTableCellA8, Me._secondTableCellA9, Me._secondTableCellA10})
        Me._secondTableRow.Dpi = 254.0!
        Me._secondTableRow.Name = "XrTableRow2"
        Me._secondTableRow.Weight = 1.0R
        '
        'TableCell11
        '
        Me._secondTableCellA1.CanGrow = False
        Me._secondTableCellA1.Dpi = 254.0!
        Me._secondTableCellA1.Name = "XrTableCell23"
        Me._secondTableCellA1.StylePriority.UseTextAlignment = False
        Me._secondTableCellA1.Text = "STT"
        Me._secondTableCellA1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA1.Weight = 0.10892779962988045R
        '
        'TableCell12
        '
        Me._secondTableCellA2.CanGrow = False
        Me._secondTableCellA2.Dpi = 254.0!
        Me._secondTableCellA2.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me._secondTableCellA2.Name = "XrTableCell24"
        Me._secondTableCellA2.StylePriority.UseFont = False
        Me._secondTableCellA2.StylePriority.UseTextAlignment = False
        Me._secondTableCellA2.Text = "Tên lô/Đơn"
        Me._secondTableCellA2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA2.Weight = 0.1742569896167529R
        '
        'TableCell13
        '
        Me._secondTableCellA3.CanGrow = False
        Me._secondTableCellA3.Dpi = 254.0!
        Me._secondTableCellA3.Name = "XrTableCell25"
        Me._secondTableCellA3.StylePriority.UseTextAlignment = False
        Me._secondTableCellA3.Text = "Nguyên Liệu"
        Me._secondTableCellA3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA3.Weight = 0.4529597457461547R
        '
        'TableCell14
        '
        Me._secondTableCellA4.CanGrow = False
        Me._secondTableCellA4.Dpi = 254.0!
        Me._secondTableCellA4.Name = "XrTableCell26"
        Me._secondTableCellA4.StylePriority.UseTextAlignment = False
        Me._secondTableCellA4.Text = "Lên Men"
        Me._secondTableCellA4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA4.Weight = 0.4758060587378542R
        '
        'TableCell15
        '
        Me._secondTableCellA5.CanGrow = False
        Me._secondTableCellA5.Dpi = 254.0!
        Me._secondTableCellA5.Name = "XrTableCell27"
        Me._secondTableCellA5.StylePriority.UseTextAlignment = False
        Me._secondTableCellA5.Text = "Ngày sản xuất"
        Me._secondTableCellA5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA5.Weight = 0.29303348750233693R
        '
        'TableCell16
        '
        Me._secondTableCellA6.CanGrow = False
        Me._secondTableCellA6.Dpi = 254.0!
        Me._secondTableCellA6.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me._secondTableCellA6.Name = "XrTableCell29"
        Me._secondTableCellA6.StylePriority.UseFont = False
        Me._secondTableCellA6.StylePriority.UseTextAlignment = False
        Me._secondTableCellA6.Text = "Chế Biến"
        Me._secondTableCellA6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA6.Weight = 0.1678936188609899R
        '
        'TableCell17
        '
        Me._secondTableCellA7.CanGrow = False
        Me._secondTableCellA7.Dpi = 254.0!
        Me._secondTableCellA7.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me._secondTableCellA7.Name = "XrTableCell30"
        Me._secondTableCellA7.StylePriority.UseFont = False
        Me._secondTableCellA7.StylePriority.UseTextAlignment = False
        Me._secondTableCellA7.Text = "Lá Chè"
        Me._secondTableCellA7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA7.Weight = 0.15687061940224434R
        '
        'SecondCell
        '
        Me._secondCell.CanGrow = False
        Me._secondCell.Dpi = 254.0!
        Me._secondCell.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me._secondCell.Name = "XrTableCell31"
        Me._secondCell.StylePriority.UseFont = False
        Me._secondCell.StylePriority.UseTextAlignment = False
        Me._secondCell.Text = "Chết Xanh"
        Me._secondCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondCell.Weight = 0.15043910884486392R
        '
        'FourthCell
        '
        Me._fourthCell.CanGrow = False
        Me._fourthCell.Dpi = 254.0!
        Me._fourthCell.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me._fourthCell.Name = "XrTableCell32"
        Me._fourthCell.StylePriority.UseFont = False
        Me._fourthCell.StylePriority.UseTextAlignment = False
        Me._fourthCell.Text = "Chết Bông"
        Me._fourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._fourthCell.Weight = 0.15043910884486392R
        '
        'TableCell18
        '
        Me._secondTableCellA8.CanGrow = False
        Me._secondTableCellA8.Dpi = 254.0!
        Me._secondTableCellA8.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me._secondTableCellA8.Name = "XrTableCell47"
        Me._secondTableCellA8.StylePriority.UseFont = False
        Me._secondTableCellA8.StylePriority.UseTextAlignment = False
        Me._secondTableCellA8.Text = "Thời Gian Vò"
        Me._secondTableCellA8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA8.Weight = 0.14748048173133435R
        '
        'TableCell19
        '
        Me._secondTableCellA9.CanGrow = False
        Me._secondTableCellA9.Dpi = 254.0!
        Me._secondTableCellA9.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me._secondTableCellA9.Name = "XrTableCell48"
        Me._secondTableCellA9.StylePriority.UseFont = False
        Me._secondTableCellA9.StylePriority.UseTextAlignment = False
        Me._secondTableCellA9.Text = "Nhiệt Độ Vò"
        Me._secondTableCellA9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA9.Weight = 0.16134149722195645R
        '
        'TableCell20
        '
        Me._secondTableCellA10.CanGrow = False
        Me._secondTableCellA10.Dpi = 254.0!
        Me._secondTableCellA10.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me._secondTableCellA10.Name = "XrTableCell49"
        Me._secondTableCellA10.StylePriority.UseFont = False
        Me._secondTableCellA10.StylePriority.UseTextAlignment = False
        Me._secondTableCellA10.Text = "Tỷ Lệ Chết"
        Me._secondTableCellA10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._secondTableCellA10.Weight = 0.17259886273339708R
        '
        'Label1
        '
        Me._lineLabel.Dpi = 254.0!
        Me._lineLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me._lineLabel.LocationFloat = New DevExpress.Utils.PointFloat(945.8554!, 7.9375!)
        Me._lineLabel.Name = "XrLabel34"
        Me._lineLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._lineLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me._lineLabel.StylePriority.UseFont = False
        Me._lineLabel.StylePriority.UseTextAlignment = False
        Me._lineLabel.Text = "QUY TRÌNH CHẾ BIẾN"
        Me._lineLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Panel
        '
        Me._panel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._panel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._headerLabelA, Me._headerLabelB, Me._headerLabelC, Me._headerLabelD})
        Me._panel.Dpi = 254.0!
        Me._panel.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 7.9375!)
        Me._panel.Name = "XrPanel1"
        Me._panel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me._panel.StylePriority.UseBorders = False
        '
        'Label26
        '
        Me._headerLabelA.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._headerLabelA.CanGrow = False
        Me._headerLabelA.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me._reportParameterA, "Text", "{0:dd/MM/yyyy}")})
        Me._headerLabelA.Dpi = 254.0!
        Me._headerLabelA.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._headerLabelA.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me._headerLabelA.Name = "XrLabel4"
        Me._headerLabelA.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._headerLabelA.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me._headerLabelA.StylePriority.UseBorders = False
        Me._headerLabelA.StylePriority.UseFont = False
        Me._headerLabelA.Text = "XrLabel30"
        '
        'Parameter1
        '
        Me._reportParameterA.Description = "Param_Pos_Date_Create"
        Me._reportParameterA.Name = "Param_Pos_Date_Create"
        Me._reportParameterA.Type = GetType(Date)
        Me._reportParameterA.ValueInfo = "03/02/2023"
        Me._reportParameterA.Visible = False
        '
        'Label25
        '
        Me._headerLabelB.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._headerLabelB.Dpi = 254.0!
        Me._headerLabelB.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me._headerLabelB.Name = "XrLabel3"
        Me._headerLabelB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._headerLabelB.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me._headerLabelB.StylePriority.UseBorders = False
        Me._headerLabelB.Text = "Ngày tạo:"
        '
        'Label24
        '
        Me._headerLabelC.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._headerLabelC.CanGrow = False
        Me._headerLabelC.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me._reportParameterB, "Text", "{0:dd/MM/yyyy}")})
        Me._headerLabelC.Dpi = 254.0!
        Me._headerLabelC.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me._headerLabelC.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me._headerLabelC.Name = "txt_infuser"
        Me._headerLabelC.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._headerLabelC.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me._headerLabelC.StylePriority.UseBorders = False
        Me._headerLabelC.StylePriority.UseFont = False
        Me._headerLabelC.Text = "txt_infuser"
        '
        'Parameter2
        '
        Me._reportParameterB.Description = "Param_Gimka_Last_Update"
        Me._reportParameterB.Name = "Param_Gimka_Last_Update"
        Me._reportParameterB.Type = GetType(Date)
        Me._reportParameterB.ValueInfo = "03/02/2023"
        Me._reportParameterB.Visible = False
        '
        'Label23
        '
        Me._headerLabelD.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me._headerLabelD.Dpi = 254.0!
        Me._headerLabelD.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me._headerLabelD.Name = "txt_dis_inf_date"
        Me._headerLabelD.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._headerLabelD.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me._headerLabelD.StylePriority.UseBorders = False
        Me._headerLabelD.Text = "Bắt Đầu:"
        '
        'GroupFooterBand1
        '
        Me._groupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._firstLabel, Me._summaryLabelA, Me._separatorLine, Me._summaryLabelB, Me._summaryLabelC, Me._summaryLabelD, Me._summaryLabelE, Me._totalLabelH})
        Me._groupFooterBand.Dpi = 254.0!
        Me._groupFooterBand.HeightF = 161.3958!
        Me._groupFooterBand.Name = "GroupFooterBand1"
        '
        'FirstLabel
        '
        Me._firstLabel.BackColor = System.Drawing.Color.LightGray
        Me._firstLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._firstLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Description")})
        Me._firstLabel.Dpi = 254.0!
        Me._firstLabel.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._firstLabel.LocationFloat = New DevExpress.Utils.PointFloat(1975.106!, 46.30208!)
        Me._firstLabel.Name = "XrLabel5"
        Me._firstLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._firstLabel.SizeF = New System.Drawing.SizeF(162.3905!, 49.08332!)
        Me._firstLabel.StylePriority.UseBackColor = False
        Me._firstLabel.StylePriority.UseBorders = False
        Me._firstLabel.StylePriority.UseFont = False
        Me._firstLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._firstLabel.Summary = XrSummary4
        Me._firstLabel.Text = "XrLabel5"
        Me._firstLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label27
        '
        Me._summaryLabelA.BackColor = System.Drawing.Color.LightGray
        Me._summaryLabelA.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._summaryLabelA.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Bone1_Puncture")})
        Me._summaryLabelA.Dpi = 254.0!
        Me._summaryLabelA.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._summaryLabelA.LocationFloat = New DevExpress.Utils.PointFloat(2299.886!, 46.30208!)
        Me._summaryLabelA.Name = "XrLabel60"
        Me._summaryLabelA.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._summaryLabelA.SizeF = New System.Drawing.SizeF(172.4265!, 49.08332!)
        Me._summaryLabelA.StylePriority.UseBackColor = False
        Me._summaryLabelA.StylePriority.UseBorders = False
        Me._summaryLabelA.StylePriority.UseFont = False
        Me._summaryLabelA.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n2}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._summaryLabelA.Summary = XrSummary5
        Me._summaryLabelA.Text = "XrLabel60"
        Me._summaryLabelA.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Line2
        '
        Me._separatorLine.Dpi = 254.0!
        Me._separatorLine.LineWidth = 3.0!
        Me._separatorLine.LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 26.32284!)
        Me._separatorLine.Name = "XrLine2"
        Me._separatorLine.SizeF = New System.Drawing.SizeF(1528.385!, 5.291668!)
        '
        'Label28
        '
        Me._summaryLabelB.BackColor = System.Drawing.Color.LightGray
        Me._summaryLabelB.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._summaryLabelB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Date")})
        Me._summaryLabelB.Dpi = 254.0!
        Me._summaryLabelB.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._summaryLabelB.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 46.30208!)
        Me._summaryLabelB.Name = "XrLabel57"
        Me._summaryLabelB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._summaryLabelB.SizeF = New System.Drawing.SizeF(181.2311!, 49.08332!)
        Me._summaryLabelB.StylePriority.UseBackColor = False
        Me._summaryLabelB.StylePriority.UseBorders = False
        Me._summaryLabelB.StylePriority.UseFont = False
        Me._summaryLabelB.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n2}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._summaryLabelB.Summary = XrSummary6
        Me._summaryLabelB.Text = "XrLabel57"
        Me._summaryLabelB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label29
        '
        Me._summaryLabelC.BackColor = System.Drawing.Color.LightGray
        Me._summaryLabelC.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._summaryLabelC.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Stem_Kg")})
        Me._summaryLabelC.Dpi = 254.0!
        Me._summaryLabelC.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._summaryLabelC.LocationFloat = New DevExpress.Utils.PointFloat(2633.241!, 46.30208!)
        Me._summaryLabelC.Name = "XrLabel14"
        Me._summaryLabelC.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._summaryLabelC.SizeF = New System.Drawing.SizeF(186.3113!, 49.08332!)
        Me._summaryLabelC.StylePriority.UseBackColor = False
        Me._summaryLabelC.StylePriority.UseBorders = False
        Me._summaryLabelC.StylePriority.UseFont = False
        Me._summaryLabelC.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n2}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._summaryLabelC.Summary = XrSummary7
        Me._summaryLabelC.Text = "XrLabel14"
        Me._summaryLabelC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label30
        '
        Me._summaryLabelD.BackColor = System.Drawing.Color.LightGray
        Me._summaryLabelD.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._summaryLabelD.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Start")})
        Me._summaryLabelD.Dpi = 254.0!
        Me._summaryLabelD.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._summaryLabelD.LocationFloat = New DevExpress.Utils.PointFloat(1805.773!, 46.30208!)
        Me._summaryLabelD.Name = "XrLabel15"
        Me._summaryLabelD.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._summaryLabelD.SizeF = New System.Drawing.SizeF(169.3329!, 49.08332!)
        Me._summaryLabelD.StylePriority.UseBackColor = False
        Me._summaryLabelD.StylePriority.UseBorders = False
        Me._summaryLabelD.StylePriority.UseFont = False
        Me._summaryLabelD.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:n2}"
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._summaryLabelD.Summary = XrSummary8
        Me._summaryLabelD.Text = "XrLabel15"
        Me._summaryLabelD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label31
        '
        Me._summaryLabelE.BackColor = System.Drawing.Color.LightGray
        Me._summaryLabelE.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._summaryLabelE.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Sort_Kg")})
        Me._summaryLabelE.Dpi = 254.0!
        Me._summaryLabelE.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._summaryLabelE.LocationFloat = New DevExpress.Utils.PointFloat(2472.312!, 46.30208!)
        Me._summaryLabelE.Name = "XrLabel19"
        Me._summaryLabelE.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._summaryLabelE.SizeF = New System.Drawing.SizeF(160.9282!, 49.08332!)
        Me._summaryLabelE.StylePriority.UseBackColor = False
        Me._summaryLabelE.StylePriority.UseBorders = False
        Me._summaryLabelE.StylePriority.UseFont = False
        Me._summaryLabelE.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:n2}"
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._summaryLabelE.Summary = XrSummary9
        Me._summaryLabelE.Text = "XrLabel19"
        Me._summaryLabelE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label32
        '
        Me._totalLabelH.Dpi = 254.0!
        Me._totalLabelH.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me._totalLabelH.LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 46.30208!)
        Me._totalLabelH.Name = "XrLabel102"
        Me._totalLabelH.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelH.SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me._totalLabelH.StylePriority.UseFont = False
        Me._totalLabelH.Text = CallerVerifier.GetString2(-1144786284)
        '
        'GroupHeaderBand2
        '
        Me._secondGroupHeaderBand.Dpi = 254.0!
        Me._secondGroupHeaderBand.HeightF = 0.0!
        Me._secondGroupHeaderBand.Name = "GroupHeaderBand2"
        '
        'GroupFooterBand2
        '
        Me._secondGroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._totalLabelA, Me._totalLabelB, Me._totalLabelC, Me._totalLabelD, Me._totalLabelE, Me._totalLabelF, Me._totalLabelG, Me._separatorLine2})
        Me._secondGroupFooterBand.Dpi = 254.0!
        Me._secondGroupFooterBand.HeightF = 137.5833!
        Me._secondGroupFooterBand.Name = "GroupFooterBand2"
        '
        'SecondLabel
        '
        Me._totalLabelA.BackColor = System.Drawing.Color.LightGray
        Me._totalLabelA.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._totalLabelA.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Description")})
        Me._totalLabelA.Dpi = 254.0!
        Me._totalLabelA.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._totalLabelA.LocationFloat = New DevExpress.Utils.PointFloat(1975.106!, 45.5728!)
        Me._totalLabelA.Name = "xrlbl_Centage_Title"
        Me._totalLabelA.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelA.SizeF = New System.Drawing.SizeF(162.3905!, 49.08332!)
        Me._totalLabelA.StylePriority.UseBackColor = False
        Me._totalLabelA.StylePriority.UseBorders = False
        Me._totalLabelA.StylePriority.UseFont = False
        Me._totalLabelA.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:n2}"
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me._totalLabelA.Summary = XrSummary10
        Me._totalLabelA.Text = "xrlbl_Centage_Title"
        Me._totalLabelA.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label33
        '
        Me._totalLabelB.BackColor = System.Drawing.Color.LightGray
        Me._totalLabelB.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._totalLabelB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Stem_Kg")})
        Me._totalLabelB.Dpi = 254.0!
        Me._totalLabelB.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._totalLabelB.LocationFloat = New DevExpress.Utils.PointFloat(2633.242!, 45.5728!)
        Me._totalLabelB.Name = "XrLabel59"
        Me._totalLabelB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelB.SizeF = New System.Drawing.SizeF(186.3098!, 49.08333!)
        Me._totalLabelB.StylePriority.UseBackColor = False
        Me._totalLabelB.StylePriority.UseBorders = False
        Me._totalLabelB.StylePriority.UseFont = False
        Me._totalLabelB.StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:n2}"
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me._totalLabelB.Summary = XrSummary11
        Me._totalLabelB.Text = "XrLabel59"
        Me._totalLabelB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label34
        '
        Me._totalLabelC.BackColor = System.Drawing.Color.LightGray
        Me._totalLabelC.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._totalLabelC.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Date")})
        Me._totalLabelC.Dpi = 254.0!
        Me._totalLabelC.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._totalLabelC.LocationFloat = New DevExpress.Utils.PointFloat(1582.488!, 45.5728!)
        Me._totalLabelC.Name = "XrLabel58"
        Me._totalLabelC.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelC.SizeF = New System.Drawing.SizeF(223.2849!, 49.08333!)
        Me._totalLabelC.StylePriority.UseBackColor = False
        Me._totalLabelC.StylePriority.UseBorders = False
        Me._totalLabelC.StylePriority.UseFont = False
        Me._totalLabelC.StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = "{0:n2}"
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me._totalLabelC.Summary = XrSummary12
        Me._totalLabelC.Text = "XrLabel58"
        Me._totalLabelC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label35
        '
        Me._totalLabelD.BackColor = System.Drawing.Color.LightGray
        Me._totalLabelD.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._totalLabelD.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Phase2_Bone1_Puncture")})
        Me._totalLabelD.Dpi = 254.0!
        Me._totalLabelD.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._totalLabelD.LocationFloat = New DevExpress.Utils.PointFloat(2299.886!, 45.5728!)
        Me._totalLabelD.Name = "XrLabel101"
        Me._totalLabelD.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelD.SizeF = New System.Drawing.SizeF(171.1187!, 49.08333!)
        Me._totalLabelD.StylePriority.UseBackColor = False
        Me._totalLabelD.StylePriority.UseBorders = False
        Me._totalLabelD.StylePriority.UseFont = False
        Me._totalLabelD.StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = "{0:n2}"
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me._totalLabelD.Summary = XrSummary13
        Me._totalLabelD.Text = "XrLabel101"
        Me._totalLabelD.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label36
        '
        Me._totalLabelE.BackColor = System.Drawing.Color.LightGray
        Me._totalLabelE.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._totalLabelE.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Manual_Tea_Sort_Kg")})
        Me._totalLabelE.Dpi = 254.0!
        Me._totalLabelE.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._totalLabelE.LocationFloat = New DevExpress.Utils.PointFloat(2471.005!, 45.5728!)
        Me._totalLabelE.Name = "xrlb_total_ferment_conce_tea"
        Me._totalLabelE.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelE.SizeF = New System.Drawing.SizeF(162.2356!, 49.08333!)
        Me._totalLabelE.StylePriority.UseBackColor = False
        Me._totalLabelE.StylePriority.UseBorders = False
        Me._totalLabelE.StylePriority.UseFont = False
        Me._totalLabelE.StylePriority.UseTextAlignment = False
        XrSummary14.FormatString = "{0:n2}"
        XrSummary14.IgnoreNullValues = True
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me._totalLabelE.Summary = XrSummary14
        Me._totalLabelE.Text = "xrlb_total_ferment_conce_tea"
        Me._totalLabelE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label37
        '
        Me._totalLabelF.Dpi = 254.0!
        Me._totalLabelF.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me._totalLabelF.LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 50.27083!)
        Me._totalLabelF.Name = "xrlb_total_tea_infus_bu"
        Me._totalLabelF.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelF.SizeF = New System.Drawing.SizeF(283.1041!, 62.31248!)
        Me._totalLabelF.StylePriority.UseFont = False
        Me._totalLabelF.Text = CallerVerifier.GetString2(-1144178944)
        '
        'Label38
        '
        Me._totalLabelG.BackColor = System.Drawing.Color.LightGray
        Me._totalLabelG.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me._totalLabelG.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "OrderDetailTea.Dis_Phase3_Vacuum_Start")})
        Me._totalLabelG.Dpi = 254.0!
        Me._totalLabelG.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me._totalLabelG.LocationFloat = New DevExpress.Utils.PointFloat(1805.773!, 45.5728!)
        Me._totalLabelG.Name = CallerVerifier.GetString2(-1144192349)
        Me._totalLabelG.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._totalLabelG.SizeF = New System.Drawing.SizeF(169.3329!, 49.08333!)
        Me._totalLabelG.StylePriority.UseBackColor = False
        Me._totalLabelG.StylePriority.UseBorders = False
        Me._totalLabelG.StylePriority.UseFont = False
        Me._totalLabelG.StylePriority.UseTextAlignment = False
        XrSummary15.FormatString = "{0:n2}"
        XrSummary15.IgnoreNullValues = True
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me._totalLabelG.Summary = XrSummary15
        Me._totalLabelG.Text = CallerVerifier.GetString2(-1144192349)
        Me._totalLabelG.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Line3
        '
        Me._separatorLine2.Dpi = 254.0!
        Me._separatorLine2.LineWidth = 3.0!
        Me._separatorLine2.LocationFloat = New DevExpress.Utils.PointFloat(1291.167!, 22.35409!)
        Me._separatorLine2.Name = "XrLine1"
        Me._separatorLine2.SizeF = New System.Drawing.SizeF(1528.385!, 5.291668!)
        '
        'PageFooterBand
        '
        Me._pageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._pageInfo})
        Me._pageFooterBand.Dpi = 254.0!
        Me._pageFooterBand.HeightF = 79.375!
        Me._pageFooterBand.Name = "PageFooterBand1"
        '
        'PageInfo
        '
        Me._pageInfo.Dpi = 254.0!
        Me._pageInfo.Format = "({0:d})"
        Me._pageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me._pageInfo.Name = "XrPageInfo1"
        Me._pageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._pageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me._pageInfo.StylePriority.UseTextAlignment = False
        Me._pageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ControlStyle
        '
        Me._controlStyle.Name = "xrcs_Secondary_Title"
        '
        'DesignedReport5
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me._detailBand, Me._topMarginBand, Me._bottomMarginBand, Me._reportHeaderBand, Me._reportFooterBand, Me._detailReportBand, Me._secondGroupHeaderBand, Me._secondGroupFooterBand, Me._pageFooterBand})
        Me.DataMember = CallerVerifier.GetString2(-1144147403)
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Quy trình chế biến thực tế - KD"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(82, 53, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me._reportParameterA, Me._reportParameterB})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me._controlStyle})
        Me.Version = "22.2"
        CType(Me._table, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._secondTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
