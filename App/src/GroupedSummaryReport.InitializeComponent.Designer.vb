Partial NotInheritable Class GroupedSummaryReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTA: el Diseñador de informes requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de informes.  
    'No lo modifique con el editor de código.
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
        Dim dArResources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedSummaryReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.Label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line1 = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.Label7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Panel = New DevExpress.XtraReports.UI.XRPanel()
        Me.Label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter1 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Label9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter2 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.Table3 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row6 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row7 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Table4 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row8 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SecondaryDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.Table1 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Table2 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.Table5 = New DevExpress.XtraReports.UI.XRTable()
        Me.Row9 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row10 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Cell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell36 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Cell38 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row11 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.LeadCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.MiddleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TrailCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.EndCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DividerLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        CType(Me.Table3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Line1})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 80.8334!
        Me.DetailBand.KeepTogetherWithDetailReports = True
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label2
        '
        Me.Label2.Dpi = 254.0!
        Me.Label2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[codigo]")})
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label2.LocationFloat = New DevExpress.Utils.PointFloat(1543.864!, 13.22925!)
        Me.Label2.Name = "XrLabel90"
        Me.Label2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label2.SizeF = New System.Drawing.SizeF(202.6924!, 55.56253!)
        Me.Label2.StylePriority.UseFont = False
        Me.Label2.StylePriority.UseTextAlignment = False
        Me.Label2.Text = "XrLabel90"
        Me.Label2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label3.Dpi = 254.0!
        Me.Label3.LocationFloat = New DevExpress.Utils.PointFloat(1438.63!, 13.22925!)
        Me.Label3.Name = "XrTable1"
        Me.Label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label3.SizeF = New System.Drawing.SizeF(86.71375!, 55.56248!)
        Me.Label3.StylePriority.UseBorders = False
        Me.Label3.Text = "Stock"
        '
        'Label4
        '
        Me.Label4.Dpi = 254.0!
        Me.Label4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ProveedorHabitual]")})
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label4.LocationFloat = New DevExpress.Utils.PointFloat(1213.734!, 13.22917!)
        Me.Label4.Name = "XrLabel75"
        Me.Label4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label4.SizeF = New System.Drawing.SizeF(206.8453!, 55.56256!)
        Me.Label4.StylePriority.UseFont = False
        Me.Label4.StylePriority.UseTextAlignment = False
        Me.Label4.Text = "XrLabel75"
        Me.Label4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label5.Dpi = 254.0!
        Me.Label5.LocationFloat = New DevExpress.Utils.PointFloat(1118.484!, 13.22925!)
        Me.Label5.Name = "XrTable2"
        Me.Label5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label5.SizeF = New System.Drawing.SizeF(95.24999!, 55.56249!)
        Me.Label5.StylePriority.UseBorders = False
        Me.Label5.Text = "ProveedorHabitual"
        '
        'Label6
        '
        Me.Label6.Dpi = 254.0!
        Me.Label6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[nombre]")})
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 13.22917!)
        Me.Label6.Name = "XrLine3"
        Me.Label6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label6.SizeF = New System.Drawing.SizeF(1088.026!, 55.56253!)
        Me.Label6.StylePriority.UseFont = False
        Me.Label6.Text = "XrLine3"
        '
        'Line1
        '
        Me.Line1.Dpi = 254.0!
        Me.Line1.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 8.074442E-05!)
        Me.Line1.Name = "XrLine2"
        Me.Line1.SizeF = New System.Drawing.SizeF(1818.865!, 13.22918!)
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 102.0!
        Me.TopMarginBand.Name = "TopMarginBand1"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 94.0!
        Me.BottomMarginBand.Name = "BottomMarginBand1"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label7, Me.Panel, Me.Label1})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 116.4167!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'Label7
        '
        Me.Label7.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label7.Dpi = 254.0!
        Me.Label7.LocationFloat = New DevExpress.Utils.PointFloat(426.5308!, 25.00001!)
        Me.Label7.Name = "XrLabel57"
        Me.Label7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label7.SizeF = New System.Drawing.SizeF(328.2394!, 55.5625!)
        Me.Label7.StylePriority.UseBorders = False
        Me.Label7.Text = "Informe Ventas Detallado"
        '
        'Panel
        '
        Me.Panel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Panel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label8, Me.Label9, Me.Label10, Me.Label11})
        Me.Panel.Dpi = 254.0!
        Me.Panel.LocationFloat = New DevExpress.Utils.PointFloat(790.3633!, 15.60418!)
        Me.Panel.Name = "XrPanel1"
        Me.Panel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.Panel.StylePriority.UseBorders = False
        '
        'Label8
        '
        Me.Label8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label8.CanGrow = False
        Me.Label8.Dpi = 254.0!
        Me.Label8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "?FI")})
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label8.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.Label8.Name = "XrLabel29"
        Me.Label8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label8.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.Label8.StylePriority.UseBorders = False
        Me.Label8.StylePriority.UseFont = False
        Me.Label8.Text = "XrLabel29"
        Me.Label8.TextFormatString = "{0:dd/MM/yyyy}"
        '
        'Parameter1
        '
        Me.Parameter1.Description = "FI"
        Me.Parameter1.Name = "FI"
        Me.Parameter1.Type = GetType(Date)
        Me.Parameter1.ValueInfo = "2020-01-01"
        Me.Parameter1.Visible = False
        '
        'Label9
        '
        Me.Label9.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label9.Dpi = 254.0!
        Me.Label9.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.Label9.Name = "XrLabel15"
        Me.Label9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label9.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label9.StylePriority.UseBorders = False
        Me.Label9.Text = "ProveedorHabitual"
        '
        'Label10
        '
        Me.Label10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label10.CanGrow = False
        Me.Label10.Dpi = 254.0!
        Me.Label10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[fFin]")})
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label10.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.Label10.Name = "XrLabel8"
        Me.Label10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label10.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.Label10.StylePriority.UseBorders = False
        Me.Label10.StylePriority.UseFont = False
        Me.Label10.Text = "XrLabel8"
        Me.Label10.TextFormatString = "{0:dd/MM/yyyy}"
        '
        'Parameter2
        '
        Me.Parameter2.Description = "FF"
        Me.Parameter2.Name = "FF"
        Me.Parameter2.Type = GetType(Date)
        Me.Parameter2.ValueInfo = "2020-01-01"
        Me.Parameter2.Visible = False
        '
        'Label11
        '
        Me.Label11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label11.Dpi = 254.0!
        Me.Label11.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.Label11.Name = "Fecha"
        Me.Label11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label11.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label11.StylePriority.UseBorders = False
        Me.Label11.Text = "Stock"
        '
        'Label1
        '
        Me.Label1.Dpi = 254.0!
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label1.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 20.89585!)
        Me.Label1.Name = "XrLabel6"
        Me.Label1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label1.SizeF = New System.Drawing.SizeF(369.026!, 66.14584!)
        Me.Label1.StylePriority.UseFont = False
        Me.Label1.StylePriority.UseTextAlignment = False
        Me.Label1.Text = "REF. TIENDA"
        Me.Label1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table3, Me.Table4, Me.Label14, Me.Line2})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.Expanded = False
        Me.ReportFooterBand.HeightF = 314.8542!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'Table3
        '
        Me.Table3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table3.Dpi = 254.0!
        Me.Table3.LocationFloat = New DevExpress.Utils.PointFloat(322.1454!, 119.0625!)
        Me.Table3.Name = "XrTable6"
        Me.Table3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row5, Me.Row6, Me.Row7})
        Me.Table3.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.Table3.StylePriority.UseBorders = False
        '
        'Row5
        '
        Me.Row5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell16, Me.Cell17, Me.Cell18, Me.Cell19})
        Me.Row5.Dpi = 254.0!
        Me.Row5.Name = "xrttotal"
        Me.Row5.Weight = 1.0R
        '
        'Cell16
        '
        Me.Cell16.CanGrow = False
        Me.Cell16.Dpi = 254.0!
        Me.Cell16.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell16.Name = "XrTableCell29"
        Me.Cell16.StylePriority.UseFont = False
        Me.Cell16.StylePriority.UseTextAlignment = False
        Me.Cell16.Text = "TOTAL"
        Me.Cell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell16.Weight = 0.3584720554628501R
        '
        'Cell17
        '
        Me.Cell17.CanGrow = False
        Me.Cell17.Dpi = 254.0!
        Me.Cell17.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[vta]")})
        Me.Cell17.Name = "xrtcvtatotal"
        Me.Cell17.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell17.Summary = XrSummary1
        Me.Cell17.Text = "xrtcvtatotal"
        Me.Cell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell17.TextFormatString = "{0:n0}"
        Me.Cell17.Weight = 0.3502501604653558R
        '
        'Cell18
        '
        Me.Cell18.CanGrow = False
        Me.Cell18.Dpi = 254.0!
        Me.Cell18.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[can]")})
        Me.Cell18.Name = "xrtccantidadestotal"
        Me.Cell18.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell18.Summary = XrSummary2
        Me.Cell18.Text = "xrtccantidadestotal"
        Me.Cell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell18.TextFormatString = "{0:n0}"
        Me.Cell18.Weight = 0.34060045963714297R
        '
        'Cell19
        '
        Me.Cell19.CanGrow = False
        Me.Cell19.Dpi = 254.0!
        Me.Cell19.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[mgBruto]")})
        Me.Cell19.Name = "xrtcmargenbrutototal"
        Me.Cell19.StylePriority.UseTextAlignment = False
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell19.Summary = XrSummary3
        Me.Cell19.Text = "xrtcmargenbrutototal"
        Me.Cell19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell19.TextFormatString = "{0:n0}"
        Me.Cell19.Weight = 0.3374826895039489R
        '
        'Row6
        '
        Me.Row6.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell20, Me.Cell21, Me.Cell22, Me.Cell23})
        Me.Row6.Dpi = 254.0!
        Me.Row6.Name = "XrTableRow56"
        Me.Row6.Weight = 1.0R
        '
        'Cell20
        '
        Me.Cell20.CanGrow = False
        Me.Cell20.Dpi = 254.0!
        Me.Cell20.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell20.Name = "XrTableCell105"
        Me.Cell20.StylePriority.UseFont = False
        Me.Cell20.StylePriority.UseTextAlignment = False
        Me.Cell20.Text = "PARTICIPACION"
        Me.Cell20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell20.Weight = 0.3584720554628501R
        '
        'Cell21
        '
        Me.Cell21.CanGrow = False
        Me.Cell21.Dpi = 254.0!
        Me.Cell21.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pvtasmcan]")})
        Me.Cell21.Name = "XrTableCell106"
        Me.Cell21.StylePriority.UseTextAlignment = False
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell21.Summary = XrSummary4
        Me.Cell21.Text = "XrTableCell106"
        Me.Cell21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell21.TextFormatString = "{0:n0}"
        Me.Cell21.Weight = 0.3502501604653558R
        '
        'Cell22
        '
        Me.Cell22.CanGrow = False
        Me.Cell22.Dpi = 254.0!
        Me.Cell22.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pctqtya]")})
        Me.Cell22.Name = "XrTableCell107"
        Me.Cell22.StylePriority.UseTextAlignment = False
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell22.Summary = XrSummary5
        Me.Cell22.Text = "XrTableCell107"
        Me.Cell22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell22.TextFormatString = "{0:n0}"
        Me.Cell22.Weight = 0.3406007307642713R
        '
        'Cell23
        '
        Me.Cell23.CanGrow = False
        Me.Cell23.Dpi = 254.0!
        Me.Cell23.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pmgtasmbr]")})
        Me.Cell23.Name = "XrTableCell108"
        Me.Cell23.StylePriority.UseTextAlignment = False
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell23.Summary = XrSummary6
        Me.Cell23.Text = "XrTableCell108"
        Me.Cell23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell23.TextFormatString = "{0:n0}"
        Me.Cell23.Weight = 0.3374824183768206R
        '
        'Row7
        '
        Me.Row7.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell24, Me.Cell25, Me.Cell26, Me.Cell27})
        Me.Row7.Dpi = 254.0!
        Me.Row7.Name = "XrTableRow27"
        Me.Row7.Weight = 1.0R
        '
        'Cell24
        '
        Me.Cell24.CanGrow = False
        Me.Cell24.Dpi = 254.0!
        Me.Cell24.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell24.Name = "XrTableCell82"
        Me.Cell24.StylePriority.UseFont = False
        Me.Cell24.StylePriority.UseTextAlignment = False
        Me.Cell24.Text = "PARTIC."
        Me.Cell24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell24.Weight = 0.3584720554628501R
        '
        'Cell25
        '
        Me.Cell25.CanGrow = False
        Me.Cell25.Dpi = 254.0!
        Me.Cell25.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pvtasMca3]")})
        Me.Cell25.Name = "XrTableCell83"
        Me.Cell25.StylePriority.UseTextAlignment = False
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell25.Summary = XrSummary7
        Me.Cell25.Text = "XrTableCell83"
        Me.Cell25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell25.TextFormatString = "{0:n0}"
        Me.Cell25.Weight = 0.35025029602891994R
        '
        'Cell26
        '
        Me.Cell26.CanGrow = False
        Me.Cell26.Dpi = 254.0!
        Me.Cell26.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pctqtya3]")})
        Me.Cell26.Name = "XrTableCell84"
        Me.Cell26.StylePriority.UseTextAlignment = False
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell26.Summary = XrSummary8
        Me.Cell26.Text = "XrTableCell84"
        Me.Cell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell26.TextFormatString = "{0:n0}"
        Me.Cell26.Weight = 0.34060052741892505R
        '
        'Cell27
        '
        Me.Cell27.CanGrow = False
        Me.Cell27.Dpi = 254.0!
        Me.Cell27.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pmgtasMca3]")})
        Me.Cell27.Name = "XrTableCell85"
        Me.Cell27.StylePriority.UseTextAlignment = False
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.Cell27.Summary = XrSummary9
        Me.Cell27.Text = "XrTableCell85"
        Me.Cell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell27.TextFormatString = "{0:n0}"
        Me.Cell27.Weight = 0.3374824861586027R
        '
        'Table4
        '
        Me.Table4.BackColor = System.Drawing.Color.LightGray
        Me.Table4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Table4.Dpi = 254.0!
        Me.Table4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Table4.LocationFloat = New DevExpress.Utils.PointFloat(633.0479!, 40.87493!)
        Me.Table4.Name = "XrTable7"
        Me.Table4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row8})
        Me.Table4.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.Table4.StylePriority.UseBackColor = False
        Me.Table4.StylePriority.UseBorders = False
        Me.Table4.StylePriority.UseFont = False
        Me.Table4.StylePriority.UseTextAlignment = False
        Me.Table4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Row8
        '
        Me.Row8.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell28, Me.Cell29, Me.Cell30})
        Me.Row8.Dpi = 254.0!
        Me.Row8.Name = "XrTableRow1"
        Me.Row8.Weight = 1.0R
        '
        'Cell28
        '
        Me.Cell28.CanGrow = False
        Me.Cell28.Dpi = 254.0!
        Me.Cell28.Name = "XrTableCell4"
        Me.Cell28.StylePriority.UseTextAlignment = False
        Me.Cell28.Text = "VALNEDOR"
        Me.Cell28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell28.Weight = 0.3798793793458103R
        '
        'Cell29
        '
        Me.Cell29.CanGrow = False
        Me.Cell29.Dpi = 254.0!
        Me.Cell29.Name = "XrTableCell21"
        Me.Cell29.StylePriority.UseTextAlignment = False
        Me.Cell29.Text = "CATALAN"
        Me.Cell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell29.Weight = 0.3694123554584879R
        '
        'Cell30
        '
        Me.Cell30.CanGrow = False
        Me.Cell30.Dpi = 254.0!
        Me.Cell30.Name = "XrTableCell22"
        Me.Cell30.StylePriority.UseTextAlignment = False
        Me.Cell30.Text = "MARGEN"
        Me.Cell30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell30.Weight = 0.3660302614453219R
        '
        'Label14
        '
        Me.Label14.Dpi = 254.0!
        Me.Label14.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.LocationFloat = New DevExpress.Utils.PointFloat(188.5481!, 44.70819!)
        Me.Label14.Name = "XrLabel62"
        Me.Label14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label14.SizeF = New System.Drawing.SizeF(280.4583!, 62.31249!)
        Me.Label14.StylePriority.UseFont = False
        Me.Label14.Text = "SymeFen"
        '
        'Line2
        '
        Me.Line2.Dpi = 254.0!
        Me.Line2.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 23.8125!)
        Me.Line2.Name = "XrLine4"
        Me.Line2.SizeF = New System.Drawing.SizeF(1804.633!, 5.291666!)
        '
        'DetailReportBand
        '
        Me.DetailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SecondaryDetailBand, Me.GroupHeaderBand})
        Me.DetailReportBand.DataMember = "Cliente"
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = "DetailReport1"
        Me.DetailReportBand.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'SecondaryDetailBand
        '
        Me.SecondaryDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table1})
        Me.SecondaryDetailBand.Dpi = 254.0!
        Me.SecondaryDetailBand.Expanded = False
        Me.SecondaryDetailBand.HeightF = 182.5625!
        Me.SecondaryDetailBand.Name = "Detail1"
        '
        'Table1
        '
        Me.Table1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.Table1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table1.Dpi = 254.0!
        Me.Table1.LocationFloat = New DevExpress.Utils.PointFloat(213.924!, 0.0!)
        Me.Table1.Name = "XrTable5"
        Me.Table1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row1, Me.Row3, Me.Row4})
        Me.Table1.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.Table1.StylePriority.UseBorders = False
        '
        'Row1
        '
        Me.Row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell1, Me.Cell2, Me.Cell3, Me.Cell4})
        Me.Row1.Dpi = 254.0!
        Me.Row1.Name = "XrTableRow15"
        Me.Row1.Weight = 1.0R
        '
        'Cell1
        '
        Me.Cell1.CanGrow = False
        Me.Cell1.Dpi = 254.0!
        Me.Cell1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell1.Name = "XrTableCell62"
        Me.Cell1.StylePriority.UseFont = False
        Me.Cell1.StylePriority.UseTextAlignment = False
        Me.Cell1.Text = "TOTAL"
        Me.Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell1.Weight = 0.3584720554628501R
        '
        'Cell2
        '
        Me.Cell2.CanGrow = False
        Me.Cell2.Dpi = 254.0!
        Me.Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tiendaref]")})
        Me.Cell2.Name = "TiendaRef"
        Me.Cell2.StylePriority.UseTextAlignment = False
        Me.Cell2.Text = "TiendaRef"
        Me.Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell2.TextFormatString = "{0:n0}"
        Me.Cell2.Weight = 0.3502501604653558R
        '
        'Cell3
        '
        Me.Cell3.CanGrow = False
        Me.Cell3.Dpi = 254.0!
        Me.Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[SumOfvta]")})
        Me.Cell3.Name = "XrTableCell63"
        Me.Cell3.StylePriority.UseTextAlignment = False
        Me.Cell3.Text = "XrTableCell63"
        Me.Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell3.TextFormatString = "{0:n0}"
        Me.Cell3.Weight = 0.34060045963714297R
        '
        'Cell4
        '
        Me.Cell4.CanGrow = False
        Me.Cell4.Dpi = 254.0!
        Me.Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[SumOfmargenbruto]")})
        Me.Cell4.Name = "XrTableCell64"
        Me.Cell4.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:n0}"
        XrSummary10.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.Cell4.Summary = XrSummary10
        Me.Cell4.Text = "XrTableCell64"
        Me.Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell4.TextFormatString = "{0:n0}"
        Me.Cell4.Weight = 0.3374826895039489R
        '
        'Row3
        '
        Me.Row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell8, Me.Cell9, Me.Cell10, Me.Cell11})
        Me.Row3.Dpi = 254.0!
        Me.Row3.Name = "XrTableRow18"
        Me.Row3.Weight = 1.0R
        '
        'Cell8
        '
        Me.Cell8.CanGrow = False
        Me.Cell8.Dpi = 254.0!
        Me.Cell8.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell8.Name = "xrc64"
        Me.Cell8.StylePriority.UseFont = False
        Me.Cell8.StylePriority.UseTextAlignment = False
        Me.Cell8.Text = "PARTICIPACION"
        Me.Cell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell8.Weight = 0.3584720554628501R
        '
        'Cell9
        '
        Me.Cell9.CanGrow = False
        Me.Cell9.Dpi = 254.0!
        Me.Cell9.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ctqtya]")})
        Me.Cell9.Name = "xrctqtya"
        Me.Cell9.StylePriority.UseTextAlignment = False
        Me.Cell9.Text = "xrctqtya"
        Me.Cell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell9.TextFormatString = "{0:n0}"
        Me.Cell9.Weight = 0.3502501604653558R
        '
        'Cell10
        '
        Me.Cell10.CanGrow = False
        Me.Cell10.Dpi = 254.0!
        Me.Cell10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[margenbruto]")})
        Me.Cell10.Name = "XrTableCell65"
        Me.Cell10.StylePriority.UseTextAlignment = False
        Me.Cell10.Text = "XrTableCell65"
        Me.Cell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell10.TextFormatString = "{0:n0}"
        Me.Cell10.Weight = 0.3406007307642713R
        '
        'Cell11
        '
        Me.Cell11.CanGrow = False
        Me.Cell11.Dpi = 254.0!
        Me.Cell11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pmgtas]")})
        Me.Cell11.Name = "XrTableCell66"
        Me.Cell11.StylePriority.UseTextAlignment = False
        Me.Cell11.Text = "XrTableCell66"
        Me.Cell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell11.TextFormatString = "{0:n0}"
        Me.Cell11.Weight = 0.3374824183768206R
        '
        'Row4
        '
        Me.Row4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell12, Me.Cell13, Me.Cell14, Me.Cell15})
        Me.Row4.Dpi = 254.0!
        Me.Row4.Name = "XrTableRow2"
        Me.Row4.Weight = 1.0R
        '
        'Cell12
        '
        Me.Cell12.CanGrow = False
        Me.Cell12.Dpi = 254.0!
        Me.Cell12.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell12.Name = "xrltienda"
        Me.Cell12.StylePriority.UseFont = False
        Me.Cell12.StylePriority.UseTextAlignment = False
        Me.Cell12.Text = "PARTIC."
        Me.Cell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell12.Weight = 0.3584720554628501R
        '
        'Cell13
        '
        Me.Cell13.CanGrow = False
        Me.Cell13.Dpi = 254.0!
        Me.Cell13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tienda]")})
        Me.Cell13.Name = "Tienda"
        Me.Cell13.StylePriority.UseTextAlignment = False
        Me.Cell13.Text = "Tienda"
        Me.Cell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell13.TextFormatString = "{0:n0}"
        Me.Cell13.Weight = 0.35025029602891994R
        '
        'Cell14
        '
        Me.Cell14.CanGrow = False
        Me.Cell14.Dpi = 254.0!
        Me.Cell14.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pctqty]")})
        Me.Cell14.Name = "XrTableCell67"
        Me.Cell14.StylePriority.UseTextAlignment = False
        Me.Cell14.Text = "XrTableCell67"
        Me.Cell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell14.TextFormatString = "{0:n0}"
        Me.Cell14.Weight = 0.34060052741892505R
        '
        'Cell15
        '
        Me.Cell15.CanGrow = False
        Me.Cell15.Dpi = 254.0!
        Me.Cell15.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pmgt]")})
        Me.Cell15.Name = "XrTableCell68"
        Me.Cell15.StylePriority.UseTextAlignment = False
        Me.Cell15.Text = "XrTableCell68"
        Me.Cell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell15.TextFormatString = "{0:n0}"
        Me.Cell15.Weight = 0.3374824861586027R
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label12, Me.Label13, Me.Table2})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("tf", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 75.69421!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'Label12
        '
        Me.Label12.Dpi = 254.0!
        Me.Label12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.LocationFloat = New DevExpress.Utils.PointFloat(49.77086!, 17.27422!)
        Me.Label12.Name = "XrLabel1"
        Me.Label12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label12.SizeF = New System.Drawing.SizeF(148.1667!, 58.42!)
        Me.Label12.StylePriority.UseFont = False
        Me.Label12.Text = "Semana"
        '
        'Label13
        '
        Me.Label13.Dpi = 254.0!
        Me.Label13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[codigo]")})
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.LocationFloat = New DevExpress.Utils.PointFloat(213.924!, 17.27422!)
        Me.Label13.Name = "xrlsemana1"
        Me.Label13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label13.SizeF = New System.Drawing.SizeF(169.3333!, 58.42!)
        Me.Label13.StylePriority.UseFont = False
        Me.Label13.Text = "xrlsemana1"
        '
        'Table2
        '
        Me.Table2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Table2.BackColor = System.Drawing.Color.LightGray
        Me.Table2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Table2.Dpi = 254.0!
        Me.Table2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Table2.LocationFloat = New DevExpress.Utils.PointFloat(530.1179!, 9.548462!)
        Me.Table2.Name = "XrTable3"
        Me.Table2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row2})
        Me.Table2.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.Table2.StylePriority.UseBackColor = False
        Me.Table2.StylePriority.UseBorders = False
        Me.Table2.StylePriority.UseFont = False
        Me.Table2.StylePriority.UseTextAlignment = False
        Me.Table2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Row2
        '
        Me.Row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell5, Me.Cell6, Me.Cell7})
        Me.Row2.Dpi = 254.0!
        Me.Row2.Name = "XrTableRow3"
        Me.Row2.Weight = 1.0R
        '
        'Cell5
        '
        Me.Cell5.CanGrow = False
        Me.Cell5.Dpi = 254.0!
        Me.Cell5.Name = "XrTableCell6"
        Me.Cell5.StylePriority.UseTextAlignment = False
        Me.Cell5.Text = "VALNEDOR"
        Me.Cell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell5.Weight = 0.3798793793458103R
        '
        'Cell6
        '
        Me.Cell6.CanGrow = False
        Me.Cell6.Dpi = 254.0!
        Me.Cell6.Name = "xrlcat1"
        Me.Cell6.StylePriority.UseTextAlignment = False
        Me.Cell6.Text = "CATALAN"
        Me.Cell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell6.Weight = 0.3694123554584879R
        '
        'Cell7
        '
        Me.Cell7.CanGrow = False
        Me.Cell7.Dpi = 254.0!
        Me.Cell7.Name = "xrllinea1"
        Me.Cell7.StylePriority.UseTextAlignment = False
        Me.Cell7.Text = "MARGEN"
        Me.Cell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell7.Weight = 0.3660302614453219R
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
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1380.678!, 24.99993!)
        Me.PageInfo.Name = "XrPageInfo2"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = "Pag. {0} de {1}"
        '
        'ControlStyle
        '
        Me.ControlStyle.Name = "XrControlStyle12"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table5, Me.DetailTable, Me.CaptionLabel, Me.DividerLine})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 277.8125!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'Table5
        '
        Me.Table5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table5.Dpi = 254.0!
        Me.Table5.LocationFloat = New DevExpress.Utils.PointFloat(326.7596!, 95.25002!)
        Me.Table5.Name = "XrTable15"
        Me.Table5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row9, Me.Row10, Me.Row11})
        Me.Table5.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.Table5.StylePriority.UseBorders = False
        '
        'Row9
        '
        Me.Row9.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell31, Me.Cell32, Me.Cell33, Me.Cell34})
        Me.Row9.Dpi = 254.0!
        Me.Row9.Name = "XrTableRow26"
        Me.Row9.Weight = 1.0R
        '
        'Cell31
        '
        Me.Cell31.CanGrow = False
        Me.Cell31.Dpi = 254.0!
        Me.Cell31.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell31.Name = "XrTableCell44"
        Me.Cell31.StylePriority.UseFont = False
        Me.Cell31.StylePriority.UseTextAlignment = False
        Me.Cell31.Text = "TOTAL"
        Me.Cell31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell31.Weight = 0.3584720554628501R
        '
        'Cell32
        '
        Me.Cell32.CanGrow = False
        Me.Cell32.Dpi = 254.0!
        Me.Cell32.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[vta]")})
        Me.Cell32.Name = "xrc23"
        Me.Cell32.StylePriority.UseTextAlignment = False
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell32.Summary = XrSummary11
        Me.Cell32.Text = "xrc23"
        Me.Cell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell32.TextFormatString = "{0:n0}"
        Me.Cell32.Weight = 0.3502501604653558R
        '
        'Cell33
        '
        Me.Cell33.CanGrow = False
        Me.Cell33.Dpi = 254.0!
        Me.Cell33.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[can]")})
        Me.Cell33.Name = "XrTableCell80"
        Me.Cell33.StylePriority.UseTextAlignment = False
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell33.Summary = XrSummary12
        Me.Cell33.Text = "XrTableCell80"
        Me.Cell33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell33.TextFormatString = "{0:n0}"
        Me.Cell33.Weight = 0.34060045963714297R
        '
        'Cell34
        '
        Me.Cell34.CanGrow = False
        Me.Cell34.Dpi = 254.0!
        Me.Cell34.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[mgBruto]")})
        Me.Cell34.Name = "XrTableCell81"
        Me.Cell34.StylePriority.UseTextAlignment = False
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell34.Summary = XrSummary13
        Me.Cell34.Text = "XrTableCell81"
        Me.Cell34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell34.TextFormatString = "{0:n0}"
        Me.Cell34.Weight = 0.3374826895039489R
        '
        'Row10
        '
        Me.Row10.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Cell35, Me.Cell36, Me.Cell37, Me.Cell38})
        Me.Row10.Dpi = 254.0!
        Me.Row10.Name = "XrTableRow28"
        Me.Row10.Weight = 1.0R
        '
        'Cell35
        '
        Me.Cell35.CanGrow = False
        Me.Cell35.Dpi = 254.0!
        Me.Cell35.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Cell35.Name = "XrTableCell90"
        Me.Cell35.StylePriority.UseFont = False
        Me.Cell35.StylePriority.UseTextAlignment = False
        Me.Cell35.Text = "PARTICIPACION"
        Me.Cell35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Cell35.Weight = 0.3584720554628501R
        '
        'Cell36
        '
        Me.Cell36.CanGrow = False
        Me.Cell36.Dpi = 254.0!
        Me.Cell36.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pvtasmcan]")})
        Me.Cell36.Name = "XrTableCell91"
        Me.Cell36.StylePriority.UseTextAlignment = False
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell36.Summary = XrSummary14
        Me.Cell36.Text = "XrTableCell91"
        Me.Cell36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell36.TextFormatString = "{0:n0}"
        Me.Cell36.Weight = 0.3502501604653558R
        '
        'Cell37
        '
        Me.Cell37.CanGrow = False
        Me.Cell37.Dpi = 254.0!
        Me.Cell37.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pctqtya]")})
        Me.Cell37.Name = "XrTableCell92"
        Me.Cell37.StylePriority.UseTextAlignment = False
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell37.Summary = XrSummary15
        Me.Cell37.Text = "XrTableCell92"
        Me.Cell37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell37.TextFormatString = "{0:n0}"
        Me.Cell37.Weight = 0.3406007307642713R
        '
        'Cell38
        '
        Me.Cell38.CanGrow = False
        Me.Cell38.Dpi = 254.0!
        Me.Cell38.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pmgtasmbr]")})
        Me.Cell38.Name = "XrTableCell93"
        Me.Cell38.StylePriority.UseTextAlignment = False
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Cell38.Summary = XrSummary16
        Me.Cell38.Text = "XrTableCell93"
        Me.Cell38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Cell38.TextFormatString = "{0:n0}"
        Me.Cell38.Weight = 0.3374824183768206R
        '
        'Row11
        '
        Me.Row11.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.LeadCell, Me.MiddleCell, Me.TrailCell, Me.EndCell})
        Me.Row11.Dpi = 254.0!
        Me.Row11.Name = "XrTableRow3D"
        Me.Row11.Weight = 1.0R
        '
        'LeadCell
        '
        Me.LeadCell.CanGrow = False
        Me.LeadCell.Dpi = 254.0!
        Me.LeadCell.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.LeadCell.Name = "XrTableCell86"
        Me.LeadCell.StylePriority.UseFont = False
        Me.LeadCell.StylePriority.UseTextAlignment = False
        Me.LeadCell.Text = "PARTIC."
        Me.LeadCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.LeadCell.Weight = 0.3584720554628501R
        '
        'MiddleCell
        '
        Me.MiddleCell.CanGrow = False
        Me.MiddleCell.Dpi = 254.0!
        Me.MiddleCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pvtasMca3]")})
        Me.MiddleCell.Name = "XrTableCell87"
        Me.MiddleCell.StylePriority.UseTextAlignment = False
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.MiddleCell.Summary = XrSummary17
        Me.MiddleCell.Text = "XrTableCell87"
        Me.MiddleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.MiddleCell.TextFormatString = "{0:n0}"
        Me.MiddleCell.Weight = 0.35025029602891994R
        '
        'TrailCell
        '
        Me.TrailCell.CanGrow = False
        Me.TrailCell.Dpi = 254.0!
        Me.TrailCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pctqtya3]")})
        Me.TrailCell.Name = "XrTableCell88"
        Me.TrailCell.StylePriority.UseTextAlignment = False
        XrSummary18.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TrailCell.Summary = XrSummary18
        Me.TrailCell.Text = "XrTableCell88"
        Me.TrailCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TrailCell.TextFormatString = "{0:n0}"
        Me.TrailCell.Weight = 0.34060052741892505R
        '
        'EndCell
        '
        Me.EndCell.CanGrow = False
        Me.EndCell.Dpi = 254.0!
        Me.EndCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[pmgtasMca3]")})
        Me.EndCell.Name = "XrTableCell89"
        Me.EndCell.StylePriority.UseTextAlignment = False
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.EndCell.Summary = XrSummary19
        Me.EndCell.Text = "XrTableCell89"
        Me.EndCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.EndCell.TextFormatString = "{0:n0}"
        Me.EndCell.Weight = 0.3374824861586027R
        '
        'DetailTable
        '
        Me.DetailTable.BackColor = System.Drawing.Color.LightGray
        Me.DetailTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(637.662!, 17.06241!)
        Me.DetailTable.Name = "XrTable1D"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.DetailTable.StylePriority.UseBackColor = False
        Me.DetailTable.StylePriority.UseBorders = False
        Me.DetailTable.StylePriority.UseFont = False
        Me.DetailTable.StylePriority.UseTextAlignment = False
        Me.DetailTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCellOne, Me.DetailCellTwo, Me.DetailCellThree})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "xrttotala"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailCellOne
        '
        Me.DetailCellOne.CanGrow = False
        Me.DetailCellOne.Dpi = 254.0!
        Me.DetailCellOne.Name = "XrTableCell9"
        Me.DetailCellOne.StylePriority.UseTextAlignment = False
        Me.DetailCellOne.Text = "VALNEDOR"
        Me.DetailCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCellOne.Weight = 0.3798793793458103R
        '
        'DetailCellTwo
        '
        Me.DetailCellTwo.CanGrow = False
        Me.DetailCellTwo.Dpi = 254.0!
        Me.DetailCellTwo.Name = "xrtc23a"
        Me.DetailCellTwo.StylePriority.UseTextAlignment = False
        Me.DetailCellTwo.Text = "CATALAN"
        Me.DetailCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCellTwo.Weight = 0.3694123554584879R
        '
        'DetailCellThree
        '
        Me.DetailCellThree.CanGrow = False
        Me.DetailCellThree.Dpi = 254.0!
        Me.DetailCellThree.Name = "XrTableCell19"
        Me.DetailCellThree.StylePriority.UseTextAlignment = False
        Me.DetailCellThree.Text = "MARGEN"
        Me.DetailCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCellThree.Weight = 0.3660302614453219R
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Dpi = 254.0!
        Me.CaptionLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(336.0373!, 11.77075!)
        Me.CaptionLabel.Name = "xrltotales"
        Me.CaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CaptionLabel.SizeF = New System.Drawing.SizeF(280.4583!, 62.31249!)
        Me.CaptionLabel.StylePriority.UseFont = False
        Me.CaptionLabel.Text = "Totales"
        '
        'DividerLine
        '
        Me.DividerLine.Dpi = 254.0!
        Me.DividerLine.LocationFloat = New DevExpress.Utils.PointFloat(132.3228!, 0.0!)
        Me.DividerLine.Name = "XrLine1"
        Me.DividerLine.SizeF = New System.Drawing.SizeF(1601.354!, 11.77075!)
        '
        'GroupHeader
        '
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.Expanded = False
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("tiendaref", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.HeightF = 0.0!
        Me.GroupHeader.Name = "GroupHeader2"
        '
        'GroupedSummaryReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.DetailReportBand, Me.PageFooterBand, Me.GroupFooterBand, Me.GroupHeader})
        Me.DataMember = "DatosT"
        Me.DataSourceSchema = dArResources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Informe Ventas vs. Stock por Categoria Comparativo Tiendas"
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(104, 132, 102, 94)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Parameter1, Me.Parameter2})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle})
        Me.Version = "13.1"
        CType(Me.Table3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
