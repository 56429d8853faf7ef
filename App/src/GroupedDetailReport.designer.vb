Partial Class GroupedDetailReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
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
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedDetailReport))
        Me.Label1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Line1 = New DevExpress.XtraReports.UI.XRLine()
        Me.PageHeader1 = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Label2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.TableCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter1 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.Label6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin1 = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Table1 = New DevExpress.XtraReports.UI.XRTable()
        Me.TableRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.Label12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line2 = New DevExpress.XtraReports.UI.XRLine()
        Me.TableCell19 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TableCell20 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Parameter2 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReportHeader1 = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TopMargin1 = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.TableCell21 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Line3 = New DevExpress.XtraReports.UI.XRLine()
        Me.TableCell23 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.Table2 = New DevExpress.XtraReports.UI.XRTable()
        Me.TableRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCell24 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell25 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell26 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell27 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell28 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell29 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell30 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell31 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Label152 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.Label27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line4 = New DevExpress.XtraReports.UI.XRLine()
        Me.Label17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label182 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TableRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell33 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell42 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Label19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label202 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.Table3 = New DevExpress.XtraReports.UI.XRTable()
        Me.Table4 = New DevExpress.XtraReports.UI.XRTable()
        Me.Label21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ControlStyle1 = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.Label01 = New DevExpress.XtraReports.UI.XRLabel()
        Me.CalculatedField02 = New DevExpress.XtraReports.UI.CalculatedField()
        Me.Label03 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailBand04 = New DevExpress.XtraReports.UI.DetailBand()
        Me.Label05 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Panel06 = New DevExpress.XtraReports.UI.XRPanel()
        Me.Label07 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label08 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line5 = New DevExpress.XtraReports.UI.XRLine()
        Me.Label102 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label112 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportBand12 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.GroupHeaderBand13 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterBand14 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.Label15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportBand16 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.GroupHeaderBand17 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Label18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportBand19 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Label20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label212 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailBand22 = New DevExpress.XtraReports.UI.DetailBand()
        Me.Label232 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Label25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line26 = New DevExpress.XtraReports.UI.XRLine()
        Me.TableCell61 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell60 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell59 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell58 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell57 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell56 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell55 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell54 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell53 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell52 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell51 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell50 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell49 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableRow48 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Table47 = New DevExpress.XtraReports.UI.XRTable()
        Me.Table32 = New DevExpress.XtraReports.UI.XRTable()
        Me.TableRow33 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCell34 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell36 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell38 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell39 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell40 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell41 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell43 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell44 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell45 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell46 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCell47 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Table32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276452))})
        Me.Label1.Dpi = 254.0!
        Me.Label1.Font = New System.Drawing.Font("Book Antiqua", 12.0!)
        Me.Label1.LocationFloat = New DevExpress.Utils.PointFloat(1991.855!, 37.04167!)
        Me.Label1.Name = CallerVerifier.GetString2(-1144192957)
        Me.Label1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label1.SizeF = New System.Drawing.SizeF(288.897!, 62.31249!)
        Me.Label1.StylePriority.UseBackColor = False
        Me.Label1.StylePriority.UseBorders = False
        Me.Label1.StylePriority.UseFont = False
        Me.Label1.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:n0}"
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label1.Summary = XrSummary1
        Me.Label1.Text = CallerVerifier.GetString2(-1144192957)
        Me.Label1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TableCell1
        '
        Me.TableCell1.CanGrow = False
        Me.TableCell1.Dpi = 254.0!
        Me.TableCell1.Name = CallerVerifier.GetString2(-1144178006)
        Me.TableCell1.StylePriority.UseTextAlignment = False
        Me.TableCell1.Text = CallerVerifier.GetString2(-1144149295)
        Me.TableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell1.Weight = 0.3242945463073576R
        '
        'TableCell2
        '
        Me.TableCell2.CanGrow = False
        Me.TableCell2.Dpi = 254.0!
        Me.TableCell2.Name = CallerVerifier.GetString2(-1144177703)
        Me.TableCell2.Text = CallerVerifier.GetString2(-1142276878)
        Me.TableCell2.Weight = 0.7370878344690909R
        '
        'TableCell3
        '
        Me.TableCell3.CanGrow = False
        Me.TableCell3.Dpi = 254.0!
        Me.TableCell3.Name = CallerVerifier.GetString2(-1144177695)
        Me.TableCell3.Text = CallerVerifier.GetString2(-1144099425)
        Me.TableCell3.Weight = 0.26660977162394156R
        '
        'Line1
        '
        Me.Line1.Dpi = 254.0!
        Me.Line1.LineWidth = 3.0!
        Me.Line1.LocationFloat = New DevExpress.Utils.PointFloat(1477.071!, 31.75!)
        Me.Line1.Name = CallerVerifier.GetString2(-1144177169)
        Me.Line1.SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label2, Me.Label3, Me.PageInfo1})
        Me.PageHeader1.Dpi = 254.0!
        Me.PageHeader1.HeightF = 63.5!
        Me.PageHeader1.Name = CallerVerifier.GetString2(-1144376896)
        '
        'Label2
        '
        Me.Label2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144816630))})
        Me.Label2.Dpi = 254.0!
        Me.Label2.Font = New System.Drawing.Font("Book Antiqua", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label2.LocationFloat = New DevExpress.Utils.PointFloat(39.28607!, 13.00001!)
        Me.Label2.Name = CallerVerifier.GetString2(-1144816157)
        Me.Label2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label2.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.Label2.StylePriority.UseFont = False
        Me.Label2.Text = CallerVerifier.GetString2(-1144816157)
        '
        'Label3
        '
        Me.Label3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1144786745), CallerVerifier.GetString2(-1144786357))})
        Me.Label3.Dpi = 254.0!
        Me.Label3.LocationFloat = New DevExpress.Utils.PointFloat(1217.259!, 13.0!)
        Me.Label3.Name = CallerVerifier.GetString2(-1144817910)
        Me.Label3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label3.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.Label3.Text = CallerVerifier.GetString2(-1144817910)
        '
        'PageInfo1
        '
        Me.PageInfo1.Dpi = 254.0!
        Me.PageInfo1.Format = CallerVerifier.GetString2(-1144178031)
        Me.PageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(2393.941!, 13.00001!)
        Me.PageInfo1.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo1.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo1.StylePriority.UseTextAlignment = False
        Me.PageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TableCell4
        '
        Me.TableCell4.CanGrow = False
        Me.TableCell4.Dpi = 254.0!
        Me.TableCell4.Font = New System.Drawing.Font("Book Antiqua", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TableCell4.Multiline = True
        Me.TableCell4.Name = CallerVerifier.GetString2(-1144177627)
        Me.TableCell4.StylePriority.UseFont = False
        Me.TableCell4.StylePriority.UseTextAlignment = False
        Me.TableCell4.Text = CallerVerifier.GetString2(-1144099913)
        Me.TableCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell4.Weight = 0.1994421359609252R
        '
        'TableCell5
        '
        Me.TableCell5.CanGrow = False
        Me.TableCell5.Dpi = 254.0!
        Me.TableCell5.Name = CallerVerifier.GetString2(-1144177583)
        Me.TableCell5.StylePriority.UseTextAlignment = False
        Me.TableCell5.Text = CallerVerifier.GetString2(-1143394968)
        Me.TableCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell5.Weight = 0.23756240830186287R
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276513))})
        Me.Label4.Dpi = 254.0!
        Me.Label4.Font = New System.Drawing.Font("Book Antiqua", 12.0!)
        Me.Label4.LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 37.04167!)
        Me.Label4.Name = CallerVerifier.GetString2(-1144178889)
        Me.Label4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label4.SizeF = New System.Drawing.SizeF(278.7842!, 62.31249!)
        Me.Label4.StylePriority.UseBackColor = False
        Me.Label4.StylePriority.UseBorders = False
        Me.Label4.StylePriority.UseFont = False
        Me.Label4.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n0}"
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label4.Summary = XrSummary2
        Me.Label4.Text = CallerVerifier.GetString2(-1144178889)
        Me.Label4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TableRow1
        '
        Me.TableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCell6, Me.TableCell3, Me.TableCell7, Me.TableCell2, Me.TableCell8, Me.TableCell1, Me.TableCell9})
        Me.TableRow1.Dpi = 254.0!
        Me.TableRow1.Name = CallerVerifier.GetString2(-1144177936)
        Me.TableRow1.Weight = 1.0R
        '
        'TableCell6
        '
        Me.TableCell6.CanGrow = False
        Me.TableCell6.Dpi = 254.0!
        Me.TableCell6.Name = CallerVerifier.GetString2(-1144177509)
        Me.TableCell6.Text = CallerVerifier.GetString2(-1144376843)
        Me.TableCell6.Weight = 0.10892779962988045R
        '
        'TableCell7
        '
        Me.TableCell7.CanGrow = False
        Me.TableCell7.Dpi = 254.0!
        Me.TableCell7.Name = CallerVerifier.GetString2(-1144177675)
        Me.TableCell7.Text = CallerVerifier.GetString2(-1144099841)
        Me.TableCell7.Weight = 0.5109263989273276R
        '
        'TableCell8
        '
        Me.TableCell8.CanGrow = False
        Me.TableCell8.Dpi = 254.0!
        Me.TableCell8.Name = CallerVerifier.GetString2(-1144177978)
        Me.TableCell8.StylePriority.UseTextAlignment = False
        Me.TableCell8.Text = CallerVerifier.GetString2(-1144149300)
        Me.TableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell8.Weight = 0.31069381162079984R
        '
        'TableCell9
        '
        Me.TableCell9.CanGrow = False
        Me.TableCell9.Dpi = 254.0!
        Me.TableCell9.Name = CallerVerifier.GetString2(-1144177986)
        Me.TableCell9.StylePriority.UseTextAlignment = False
        Me.TableCell9.Text = CallerVerifier.GetString2(-1144357670)
        Me.TableCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell9.Weight = 0.3398140169542876R
        '
        'TableCell10
        '
        Me.TableCell10.CanGrow = False
        Me.TableCell10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276452), "{0:n0}")})
        Me.TableCell10.Dpi = 254.0!
        Me.TableCell10.Name = CallerVerifier.GetString2(-1144178637)
        Me.TableCell10.StylePriority.UseTextAlignment = False
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TableCell10.Summary = XrSummary3
        Me.TableCell10.Text = CallerVerifier.GetString2(-1144178637)
        Me.TableCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell10.Weight = 0.3244158192286277R
        '
        'Label5
        '
        Me.Label5.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label5.Dpi = 254.0!
        Me.Label5.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        Me.Label5.Name = CallerVerifier.GetString2(-1144783801)
        Me.Label5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label5.SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.Label5.StylePriority.UseBorders = False
        Me.Label5.Text = CallerVerifier.GetString2(-1144118397)
        '
        'Parameter1
        '
        Me.Parameter1.Description = CallerVerifier.GetString2(-1144179718)
        Me.Parameter1.Name = CallerVerifier.GetString2(-1144179718)
        Me.Parameter1.Type = GetType(Date)
        Me.Parameter1.ValueInfo = CallerVerifier.GetString2(-1142276604)
        Me.Parameter1.Visible = False
        '
        'Label6
        '
        Me.Label6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276126))})
        Me.Label6.Dpi = 254.0!
        Me.Label6.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label6.LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.Label6.Name = CallerVerifier.GetString2(-1144176711)
        Me.Label6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label6.SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.Label6.StylePriority.UseFont = False
        Me.Label6.Text = CallerVerifier.GetString2(-1144176711)
        '
        'BottomMargin1
        '
        Me.BottomMargin1.Dpi = 254.0!
        Me.BottomMargin1.HeightF = 95.0!
        Me.BottomMargin1.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMargin1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table1})
        Me.GroupHeader1.Dpi = 254.0!
        Me.GroupHeader1.HeightF = 127.0!
        Me.GroupHeader1.Name = CallerVerifier.GetString2(-1142276139)
        '
        'Table1
        '
        Me.Table1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.Table1.BackColor = System.Drawing.Color.Silver
        Me.Table1.BorderColor = System.Drawing.Color.Black
        Me.Table1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table1.Dpi = 254.0!
        Me.Table1.Font = New System.Drawing.Font("Book Antiqua", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Table1.LocationFloat = New DevExpress.Utils.PointFloat(21.99975!, 25.00001!)
        Me.Table1.Name = CallerVerifier.GetString2(-1144178174)
        Me.Table1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRow2})
        Me.Table1.SizeF = New System.Drawing.SizeF(2713.719!, 97.89568!)
        Me.Table1.StylePriority.UseBackColor = False
        Me.Table1.StylePriority.UseBorderColor = False
        Me.Table1.StylePriority.UseBorders = False
        Me.Table1.StylePriority.UseFont = False
        Me.Table1.StylePriority.UseTextAlignment = False
        Me.Table1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TableRow2
        '
        Me.TableRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCell11, Me.TableCell12, Me.TableCell13, Me.TableCell14, Me.TableCell5, Me.TableCell4, Me.TableCell15, Me.TableCell16, Me.TableCell17, Me.TableCell18})
        Me.TableRow2.Dpi = 254.0!
        Me.TableRow2.Name = CallerVerifier.GetString2(-1144192757)
        Me.TableRow2.Weight = 1.0R
        '
        'TableCell11
        '
        Me.TableCell11.CanGrow = False
        Me.TableCell11.Dpi = 254.0!
        Me.TableCell11.Name = CallerVerifier.GetString2(-1144177794)
        Me.TableCell11.StylePriority.UseTextAlignment = False
        Me.TableCell11.Text = CallerVerifier.GetString2(-1144376843)
        Me.TableCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell11.Weight = 0.10892779962988045R
        '
        'TableCell12
        '
        Me.TableCell12.CanGrow = False
        Me.TableCell12.Dpi = 254.0!
        Me.TableCell12.Name = CallerVerifier.GetString2(-1144177854)
        Me.TableCell12.StylePriority.UseTextAlignment = False
        Me.TableCell12.Text = CallerVerifier.GetString2(-1144246835)
        Me.TableCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell12.Weight = 0.2244995803838031R
        '
        'TableCell13
        '
        Me.TableCell13.CanGrow = False
        Me.TableCell13.Dpi = 254.0!
        Me.TableCell13.Name = CallerVerifier.GetString2(-1144177441)
        Me.TableCell13.StylePriority.UseTextAlignment = False
        Me.TableCell13.Text = CallerVerifier.GetString2(-1144246832)
        Me.TableCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell13.Weight = 1.1735858083852293R
        '
        'TableCell14
        '
        Me.TableCell14.CanGrow = False
        Me.TableCell14.Dpi = 254.0!
        Me.TableCell14.Name = CallerVerifier.GetString2(-1144177587)
        Me.TableCell14.StylePriority.UseTextAlignment = False
        Me.TableCell14.Text = CallerVerifier.GetString2(-1144234618)
        Me.TableCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell14.Weight = 0.20674542688317082R
        '
        'TableCell15
        '
        Me.TableCell15.CanGrow = False
        Me.TableCell15.Dpi = 254.0!
        Me.TableCell15.Name = CallerVerifier.GetString2(-1144179482)
        Me.TableCell15.StylePriority.UseTextAlignment = False
        Me.TableCell15.Text = CallerVerifier.GetString2(-1143361819)
        Me.TableCell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell15.Weight = 0.23299965421292976R
        '
        'TableCell16
        '
        Me.TableCell16.CanGrow = False
        Me.TableCell16.Dpi = 254.0!
        Me.TableCell16.Name = CallerVerifier.GetString2(-1144179558)
        Me.TableCell16.StylePriority.UseTextAlignment = False
        Me.TableCell16.Text = CallerVerifier.GetString2(-1142276161)
        Me.TableCell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell16.Weight = 0.18354372631046237R
        '
        'TableCell17
        '
        Me.TableCell17.CanGrow = False
        Me.TableCell17.Dpi = 254.0!
        Me.TableCell17.Name = CallerVerifier.GetString2(-1144179673)
        Me.TableCell17.StylePriority.UseTextAlignment = False
        Me.TableCell17.Text = CallerVerifier.GetString2(-1144212019)
        Me.TableCell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell17.Weight = 0.1864899633707845R
        '
        'TableCell18
        '
        Me.TableCell18.CanGrow = False
        Me.TableCell18.Dpi = 254.0!
        Me.TableCell18.Name = CallerVerifier.GetString2(-1144179688)
        Me.TableCell18.StylePriority.UseTextAlignment = False
        Me.TableCell18.Text = CallerVerifier.GetString2(-1144031158)
        Me.TableCell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell18.Weight = 0.24758471890771616R
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276452))})
        Me.Label7.Dpi = 254.0!
        Me.Label7.Font = New System.Drawing.Font("Book Antiqua", 12.0!)
        Me.Label7.LocationFloat = New DevExpress.Utils.PointFloat(2111.613!, 50.27083!)
        Me.Label7.Name = CallerVerifier.GetString2(-1144192349)
        Me.Label7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label7.SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.Label7.StylePriority.UseBackColor = False
        Me.Label7.StylePriority.UseBorders = False
        Me.Label7.StylePriority.UseFont = False
        Me.Label7.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n0}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.Label7.Summary = XrSummary4
        Me.Label7.Text = CallerVerifier.GetString2(-1144192349)
        Me.Label7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label8.Dpi = 254.0!
        Me.Label8.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.Label8.Name = CallerVerifier.GetString2(-1144192887)
        Me.Label8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label8.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.Label8.StylePriority.UseBorders = False
        Me.Label8.Text = CallerVerifier.GetString2(-1144167172)
        '
        'Label9
        '
        Me.Label9.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label9.Dpi = 254.0!
        Me.Label9.LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        Me.Label9.Name = CallerVerifier.GetString2(-1144784044)
        Me.Label9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label9.SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        Me.Label9.StylePriority.UseBorders = False
        Me.Label9.Text = CallerVerifier.GetString2(-1142277288)
        '
        'Label10
        '
        Me.Label10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label10.Dpi = 254.0!
        Me.Label10.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.Label10.Name = CallerVerifier.GetString2(-1144178348)
        Me.Label10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label10.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.Label10.StylePriority.UseBorders = False
        Me.Label10.Text = CallerVerifier.GetString2(-1144167659)
        '
        'Label11
        '
        Me.Label11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276202))})
        Me.Label11.Dpi = 254.0!
        Me.Label11.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label11.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        Me.Label11.Name = CallerVerifier.GetString2(-1144180155)
        Me.Label11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label11.SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        Me.Label11.StylePriority.UseFont = False
        Me.Label11.Text = CallerVerifier.GetString2(-1144180155)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label1, Me.Label12, Me.Label13, Me.Line2, Me.Label4})
        Me.GroupFooter1.Dpi = 254.0!
        Me.GroupFooter1.HeightF = 124.3542!
        Me.GroupFooter1.Name = CallerVerifier.GetString2(-1142276239)
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276264))})
        Me.Label12.Dpi = 254.0!
        Me.Label12.Font = New System.Drawing.Font("Book Antiqua", 12.0!)
        Me.Label12.LocationFloat = New DevExpress.Utils.PointFloat(1445.978!, 37.04167!)
        Me.Label12.Name = CallerVerifier.GetString2(-1144192544)
        Me.Label12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label12.SizeF = New System.Drawing.SizeF(267.0923!, 62.31249!)
        Me.Label12.StylePriority.UseBackColor = False
        Me.Label12.StylePriority.UseBorders = False
        Me.Label12.StylePriority.UseFont = False
        Me.Label12.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n0}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label12.Summary = XrSummary5
        Me.Label12.Text = CallerVerifier.GetString2(-1144192544)
        Me.Label12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Dpi = 254.0!
        Me.Label13.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.LocationFloat = New DevExpress.Utils.PointFloat(1076.854!, 37.04167!)
        Me.Label13.Name = CallerVerifier.GetString2(-1144193010)
        Me.Label13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label13.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.Label13.StylePriority.UseFont = False
        Me.Label13.Text = CallerVerifier.GetString2(-1142277246)
        '
        'Line2
        '
        Me.Line2.Dpi = 254.0!
        Me.Line2.LineWidth = 3.0!
        Me.Line2.LocationFloat = New DevExpress.Utils.PointFloat(1428.75!, 18.52083!)
        Me.Line2.Name = CallerVerifier.GetString2(-1144192728)
        Me.Line2.SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        '
        'TableCell19
        '
        Me.TableCell19.CanGrow = False
        Me.TableCell19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276345))})
        Me.TableCell19.Dpi = 254.0!
        Me.TableCell19.Name = CallerVerifier.GetString2(-1144178956)
        Me.TableCell19.Text = CallerVerifier.GetString2(-1144178327)
        Me.TableCell19.Weight = 1.113891809476766R
        '
        'Label14
        '
        Me.Label14.Dpi = 254.0!
        Me.Label14.Font = New System.Drawing.Font("Book Antiqua", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label14.LocationFloat = New DevExpress.Utils.PointFloat(750.0637!, 0.0!)
        Me.Label14.Name = CallerVerifier.GetString2(-1144179759)
        Me.Label14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label14.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.Label14.StylePriority.UseFont = False
        Me.Label14.StylePriority.UseTextAlignment = False
        Me.Label14.Text = CallerVerifier.GetString2(-1142277533)
        Me.Label14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TableCell20
        '
        Me.TableCell20.CanGrow = False
        Me.TableCell20.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292228))})
        Me.TableCell20.Dpi = 254.0!
        Me.TableCell20.Name = CallerVerifier.GetString2(-1144177461)
        Me.TableCell20.Text = CallerVerifier.GetString2(-1144178327)
        Me.TableCell20.Weight = 0.48777483535506794R
        '
        'Parameter2
        '
        Me.Parameter2.Description = CallerVerifier.GetString2(-1144180139)
        Me.Parameter2.Name = CallerVerifier.GetString2(-1144180139)
        Me.Parameter2.Type = GetType(Date)
        Me.Parameter2.ValueInfo = CallerVerifier.GetString2(-1142276604)
        Me.Parameter2.Visible = False
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Dpi = 254.0!
        Me.ReportHeader1.HeightF = 0.0!
        Me.ReportHeader1.Name = CallerVerifier.GetString2(-1144180032)
        '
        'TopMargin1
        '
        Me.TopMargin1.Dpi = 254.0!
        Me.TopMargin1.HeightF = 48.0!
        Me.TopMargin1.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMargin1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TableCell21
        '
        Me.TableCell21.CanGrow = False
        Me.TableCell21.Dpi = 254.0!
        Me.TableCell21.Name = CallerVerifier.GetString2(-1144177862)
        Me.TableCell21.StylePriority.UseTextAlignment = False
        XrSummary6.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TableCell21.Summary = XrSummary6
        Me.TableCell21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell21.Weight = 0.1039919797114225R
        '
        'TableCell22
        '
        Me.TableCell22.CanGrow = False
        Me.TableCell22.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292303), CallerVerifier.GetString2(-1144795367))})
        Me.TableCell22.Dpi = 254.0!
        Me.TableCell22.Name = CallerVerifier.GetString2(-1144179117)
        Me.TableCell22.StylePriority.UseTextAlignment = False
        Me.TableCell22.Text = CallerVerifier.GetString2(-1144178641)
        Me.TableCell22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell22.Weight = 0.19622973763113613R
        '
        'Line3
        '
        Me.Line3.Dpi = 254.0!
        Me.Line3.LineWidth = 3.0!
        Me.Line3.LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 9.124928!)
        Me.Line3.Name = CallerVerifier.GetString2(-1144796428)
        Me.Line3.SizeF = New System.Drawing.SizeF(1058.929!, 5.291667!)
        '
        'TableCell23
        '
        Me.TableCell23.CanGrow = False
        Me.TableCell23.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276264), "{0:n0}")})
        Me.TableCell23.Dpi = 254.0!
        Me.TableCell23.Name = CallerVerifier.GetString2(-1144178589)
        Me.TableCell23.StylePriority.UseTextAlignment = False
        Me.TableCell23.Text = CallerVerifier.GetString2(-1144178569)
        Me.TableCell23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell23.Weight = 0.2966154356712398R
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table2})
        Me.Detail1.Dpi = 254.0!
        Me.Detail1.HeightF = 55.5625!
        Me.Detail1.Name = CallerVerifier.GetString2(-1142292369)
        '
        'Table2
        '
        Me.Table2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.Table2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Table2.BorderColor = System.Drawing.Color.Black
        Me.Table2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table2.Dpi = 254.0!
        Me.Table2.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 0.0!)
        Me.Table2.Name = CallerVerifier.GetString2(-1144177553)
        Me.Table2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRow3})
        Me.Table2.SizeF = New System.Drawing.SizeF(2713.719!, 55.5625!)
        Me.Table2.StylePriority.UseBackColor = False
        Me.Table2.StylePriority.UseBorderColor = False
        Me.Table2.StylePriority.UseBorders = False
        '
        'TableRow3
        '
        Me.TableRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCell24, Me.TableCell25, Me.TableCell19, Me.TableCell22, Me.TableCell26, Me.TableCell27, Me.TableCell28, Me.TableCell29, Me.TableCell30, Me.TableCell31})
        Me.TableRow3.Dpi = 254.0!
        Me.TableRow3.Name = CallerVerifier.GetString2(-1144192574)
        Me.TableRow3.Weight = 1.0R
        '
        'TableCell24
        '
        Me.TableCell24.CanGrow = False
        Me.TableCell24.Dpi = 254.0!
        Me.TableCell24.Name = CallerVerifier.GetString2(-1144179326)
        Me.TableCell24.StylePriority.UseTextAlignment = False
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TableCell24.Summary = XrSummary7
        Me.TableCell24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell24.Weight = 0.10338725772534636R
        '
        'TableCell25
        '
        Me.TableCell25.CanGrow = False
        Me.TableCell25.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292354))})
        Me.TableCell25.Dpi = 254.0!
        Me.TableCell25.Name = CallerVerifier.GetString2(-1144179415)
        Me.TableCell25.StylePriority.UseTextAlignment = False
        Me.TableCell25.Text = CallerVerifier.GetString2(-1144178182)
        Me.TableCell25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell25.Weight = 0.2130805809469515R
        '
        'TableCell26
        '
        Me.TableCell26.CanGrow = False
        Me.TableCell26.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292395), CallerVerifier.GetString2(-1144795367))})
        Me.TableCell26.Dpi = 254.0!
        Me.TableCell26.Name = CallerVerifier.GetString2(-1144178716)
        Me.TableCell26.StylePriority.UseTextAlignment = False
        Me.TableCell26.Text = CallerVerifier.GetString2(-1144178327)
        Me.TableCell26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell26.Weight = 0.219648496107267R
        '
        'TableCell27
        '
        Me.TableCell27.CanGrow = False
        Me.TableCell27.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292480), "{0:n0}")})
        Me.TableCell27.Dpi = 254.0!
        Me.TableCell27.Name = CallerVerifier.GetString2(-1144178815)
        Me.TableCell27.StylePriority.UseTextAlignment = False
        Me.TableCell27.Text = CallerVerifier.GetString2(-1144178641)
        Me.TableCell27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell27.Weight = 0.19512777917824237R
        '
        'TableCell28
        '
        Me.TableCell28.CanGrow = False
        Me.TableCell28.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291976), "{0:n0}")})
        Me.TableCell28.Dpi = 254.0!
        Me.TableCell28.Name = CallerVerifier.GetString2(-1144178849)
        Me.TableCell28.StylePriority.UseTextAlignment = False
        Me.TableCell28.Text = CallerVerifier.GetString2(-1144177747)
        Me.TableCell28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell28.Weight = 0.22114853212745986R
        '
        'TableCell29
        '
        Me.TableCell29.CanGrow = False
        Me.TableCell29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292054), "{0:n0}")})
        Me.TableCell29.Dpi = 254.0!
        Me.TableCell29.Name = CallerVerifier.GetString2(-1144178909)
        Me.TableCell29.StylePriority.UseTextAlignment = False
        Me.TableCell29.Text = CallerVerifier.GetString2(-1144177834)
        Me.TableCell29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell29.Weight = 0.17420798807418061R
        '
        'TableCell30
        '
        Me.TableCell30.CanGrow = False
        Me.TableCell30.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292090), "{0:n0}")})
        Me.TableCell30.Dpi = 254.0!
        Me.TableCell30.Name = CallerVerifier.GetString2(-1142292099)
        Me.TableCell30.StylePriority.UseTextAlignment = False
        Me.TableCell30.Text = CallerVerifier.GetString2(-1144192656)
        Me.TableCell30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell30.Weight = 0.17562960554302143R
        '
        'TableCell31
        '
        Me.TableCell31.CanGrow = False
        Me.TableCell31.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292159), "{0:n0}")})
        Me.TableCell31.Dpi = 254.0!
        Me.TableCell31.Name = CallerVerifier.GetString2(-1142292162)
        Me.TableCell31.StylePriority.UseTextAlignment = False
        XrSummary8.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum
        Me.TableCell31.Summary = XrSummary8
        Me.TableCell31.Text = CallerVerifier.GetString2(-1144178569)
        Me.TableCell31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell31.Weight = 0.23636603200546677R
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Dpi = 254.0!
        Me.GroupHeader2.HeightF = 0.0!
        Me.GroupHeader2.Name = CallerVerifier.GetString2(-1142279586)
        '
        'Label152
        '
        Me.Label152.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label152.Dpi = 254.0!
        Me.Label152.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.Label152.Name = CallerVerifier.GetString2(-1144179728)
        Me.Label152.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label152.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label152.StylePriority.UseBorders = False
        Me.Label152.Text = CallerVerifier.GetString2(-1144179776)
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label26, Me.Label16, Me.Line3, Me.Line4})
        Me.GroupFooter2.Dpi = 254.0!
        Me.GroupFooter2.HeightF = 137.5833!
        Me.GroupFooter2.Name = CallerVerifier.GetString2(-1144376385)
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.LightGray
        Me.Label27.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label27.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292222))})
        Me.Label27.Dpi = 254.0!
        Me.Label27.Font = New System.Drawing.Font("Book Antiqua", 11.0!)
        Me.Label27.LocationFloat = New DevExpress.Utils.PointFloat(2534.324!, 24.99993!)
        Me.Label27.Name = CallerVerifier.GetString2(-1144799176)
        Me.Label27.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label27.SizeF = New System.Drawing.SizeF(235.8984!, 62.31249!)
        Me.Label27.StylePriority.UseBackColor = False
        Me.Label27.StylePriority.UseBorders = False
        Me.Label27.StylePriority.UseFont = False
        Me.Label27.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:n0}"
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label27.Summary = XrSummary9
        Me.Label27.Text = CallerVerifier.GetString2(-1144799176)
        Me.Label27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.LightGray
        Me.Label28.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label28.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291793))})
        Me.Label28.Dpi = 254.0!
        Me.Label28.Font = New System.Drawing.Font("Book Antiqua", 11.0!)
        Me.Label28.LocationFloat = New DevExpress.Utils.PointFloat(2356.633!, 24.99993!)
        Me.Label28.Name = CallerVerifier.GetString2(-1144799208)
        Me.Label28.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label28.SizeF = New System.Drawing.SizeF(177.6902!, 62.31249!)
        Me.Label28.StylePriority.UseBackColor = False
        Me.Label28.StylePriority.UseBorders = False
        Me.Label28.StylePriority.UseFont = False
        Me.Label28.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:n0}"
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label28.Summary = XrSummary10
        Me.Label28.Text = CallerVerifier.GetString2(-1144799208)
        Me.Label28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.LightGray
        Me.Label29.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label29.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291892))})
        Me.Label29.Dpi = 254.0!
        Me.Label29.Font = New System.Drawing.Font("Book Antiqua", 11.0!)
        Me.Label29.LocationFloat = New DevExpress.Utils.PointFloat(1987.646!, 24.99993!)
        Me.Label29.Name = CallerVerifier.GetString2(-1144799192)
        Me.Label29.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label29.SizeF = New System.Drawing.SizeF(183.2915!, 62.31249!)
        Me.Label29.StylePriority.UseBackColor = False
        Me.Label29.StylePriority.UseBorders = False
        Me.Label29.StylePriority.UseFont = False
        Me.Label29.StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:n0}"
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label29.Summary = XrSummary11
        Me.Label29.Text = CallerVerifier.GetString2(-1144799192)
        Me.Label29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.LightGray
        Me.Label30.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label30.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291457))})
        Me.Label30.Dpi = 254.0!
        Me.Label30.Font = New System.Drawing.Font("Book Antiqua", 11.0!)
        Me.Label30.LocationFloat = New DevExpress.Utils.PointFloat(1697.007!, 24.99993!)
        Me.Label30.Name = CallerVerifier.GetString2(-1144784610)
        Me.Label30.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label30.SizeF = New System.Drawing.SizeF(225.6726!, 62.31249!)
        Me.Label30.StylePriority.UseBackColor = False
        Me.Label30.StylePriority.UseBorders = False
        Me.Label30.StylePriority.UseFont = False
        Me.Label30.StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = "{0:n0}"
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label30.Summary = XrSummary12
        Me.Label30.Text = CallerVerifier.GetString2(-1144784610)
        Me.Label30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightGray
        Me.Label26.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label26.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291562))})
        Me.Label26.Dpi = 254.0!
        Me.Label26.Font = New System.Drawing.Font("Book Antiqua", 11.0!)
        Me.Label26.LocationFloat = New DevExpress.Utils.PointFloat(2171.449!, 24.99993!)
        Me.Label26.Name = CallerVerifier.GetString2(-1144784626)
        Me.Label26.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label26.SizeF = New System.Drawing.SizeF(119.8423!, 62.31249!)
        Me.Label26.StylePriority.UseBackColor = False
        Me.Label26.StylePriority.UseBorders = False
        Me.Label26.StylePriority.UseFont = False
        Me.Label26.StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = "{0:n0}"
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label26.Summary = XrSummary13
        Me.Label26.Text = CallerVerifier.GetString2(-1144784626)
        Me.Label26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.Dpi = 254.0!
        Me.Label16.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.LocationFloat = New DevExpress.Utils.PointFloat(1323.268!, 24.99993!)
        Me.Label16.Name = CallerVerifier.GetString2(-1144799224)
        Me.Label16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label16.SizeF = New System.Drawing.SizeF(349.25!, 62.31249!)
        Me.Label16.StylePriority.UseFont = False
        Me.Label16.Text = CallerVerifier.GetString2(-1142277853)
        '
        'Line4
        '
        Me.Line4.Dpi = 254.0!
        Me.Line4.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.Line4.LineWidth = 3.0!
        Me.Line4.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 107.2917!)
        Me.Line4.Name = CallerVerifier.GetString2(-1144180463)
        Me.Line4.SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        '
        'Label17
        '
        Me.Label17.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label17.Dpi = 254.0!
        Me.Label17.LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        Me.Label17.Name = CallerVerifier.GetString2(-1144784202)
        Me.Label17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label17.SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.Label17.StylePriority.UseBorders = False
        Me.Label17.Text = CallerVerifier.GetString2(-1142092795)
        '
        'Label182
        '
        Me.Label182.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label182.Dpi = 254.0!
        Me.Label182.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        Me.Label182.Name = CallerVerifier.GetString2(-1144784320)
        Me.Label182.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label182.SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        Me.Label182.StylePriority.UseBorders = False
        Me.Label182.Text = CallerVerifier.GetString2(-1142276897)
        '
        'TableRow4
        '
        Me.TableRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCell21, Me.TableCell32, Me.TableCell20, Me.TableCell33, Me.TableCell23, Me.TableCell42, Me.TableCell10})
        Me.TableRow4.Dpi = 254.0!
        Me.TableRow4.Name = CallerVerifier.GetString2(-1144178551)
        Me.TableRow4.Weight = 1.0R
        '
        'TableCell32
        '
        Me.TableCell32.CanGrow = False
        Me.TableCell32.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291693), CallerVerifier.GetString2(-1144180126))})
        Me.TableCell32.Dpi = 254.0!
        Me.TableCell32.Name = CallerVerifier.GetString2(-1144177433)
        Me.TableCell32.StylePriority.UseTextAlignment = False
        Me.TableCell32.Text = CallerVerifier.GetString2(-1144178182)
        Me.TableCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell32.Weight = 0.25452901879466033R
        '
        'TableCell33
        '
        Me.TableCell33.CanGrow = False
        Me.TableCell33.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291246))})
        Me.TableCell33.Dpi = 254.0!
        Me.TableCell33.Name = CallerVerifier.GetString2(-1144178529)
        Me.TableCell33.Text = CallerVerifier.GetString2(-1144178225)
        Me.TableCell33.Weight = 0.7036885388216387R
        '
        'TableCell42
        '
        Me.TableCell42.CanGrow = False
        Me.TableCell42.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276513), "{0:n0}")})
        Me.TableCell42.Dpi = 254.0!
        Me.TableCell42.Name = CallerVerifier.GetString2(-1144178597)
        Me.TableCell42.StylePriority.UseTextAlignment = False
        Me.TableCell42.Text = CallerVerifier.GetString2(-1144178641)
        Me.TableCell42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell42.Weight = 0.3095998346246639R
        '
        'Label19
        '
        Me.Label19.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label19.CanGrow = False
        Me.Label19.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Parameter2, "Text", CallerVerifier.GetString2(-1144180126))})
        Me.Label19.Dpi = 254.0!
        Me.Label19.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label19.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.Label19.Name = CallerVerifier.GetString2(-1144180107)
        Me.Label19.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label19.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.Label19.StylePriority.UseBorders = False
        Me.Label19.StylePriority.UseFont = False
        Me.Label19.Text = CallerVerifier.GetString2(-1144180155)
        '
        'Label202
        '
        Me.Label202.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291311))})
        Me.Label202.Dpi = 254.0!
        Me.Label202.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label202.LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        Me.Label202.Name = CallerVerifier.GetString2(-1144784218)
        Me.Label202.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label202.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.Label202.StylePriority.UseFont = False
        Me.Label202.Text = CallerVerifier.GetString2(-1144784218)
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table3, Me.Table4})
        Me.Detail2.Dpi = 254.0!
        Me.Detail2.HeightF = 113.7708!
        Me.Detail2.KeepTogetherWithDetailReports = True
        Me.Detail2.Name = CallerVerifier.GetString2(-1142291388)
        '
        'Table3
        '
        Me.Table3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Table3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table3.Dpi = 254.0!
        Me.Table3.LocationFloat = New DevExpress.Utils.PointFloat(259.8803!, 60.85409!)
        Me.Table3.Name = CallerVerifier.GetString2(-1144178504)
        Me.Table3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRow4})
        Me.Table3.SizeF = New System.Drawing.SizeF(2233.708!, 52.91667!)
        Me.Table3.StylePriority.UseBorders = False
        '
        'Table4
        '
        Me.Table4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.Table4.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(169, Byte), Integer))
        Me.Table4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Table4.Dpi = 254.0!
        Me.Table4.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Table4.LocationFloat = New DevExpress.Utils.PointFloat(259.8803!, 0.0!)
        Me.Table4.Name = CallerVerifier.GetString2(-1144177945)
        Me.Table4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRow1})
        Me.Table4.SizeF = New System.Drawing.SizeF(2233.709!, 60.85409!)
        Me.Table4.StylePriority.UseBackColor = False
        Me.Table4.StylePriority.UseBorders = False
        Me.Table4.StylePriority.UseFont = False
        Me.Table4.StylePriority.UseTextAlignment = False
        Me.Table4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label21
        '
        Me.Label21.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291409))})
        Me.Label21.Dpi = 254.0!
        Me.Label21.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label21.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.Label21.Name = CallerVerifier.GetString2(-1144176772)
        Me.Label21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label21.SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        Me.Label21.StylePriority.UseFont = False
        Me.Label21.Text = CallerVerifier.GetString2(-1144176772)
        '
        'Label22
        '
        Me.Label22.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label22.Dpi = 254.0!
        Me.Label22.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.Label22.Name = CallerVerifier.GetString2(-1144176820)
        Me.Label22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label22.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.Label22.StylePriority.UseBorders = False
        Me.Label22.Text = CallerVerifier.GetString2(-1143016484)
        '
        'Label23
        '
        Me.Label23.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label23.Dpi = 254.0!
        Me.Label23.LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        Me.Label23.Name = CallerVerifier.GetString2(-1144783656)
        Me.Label23.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label23.SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        Me.Label23.StylePriority.UseBorders = False
        Me.Label23.Text = CallerVerifier.GetString2(-1142277627)
        '
        'ControlStyle1
        '
        Me.ControlStyle1.Name = CallerVerifier.GetString2(-1144178084)
        '
        'Label01
        '
        Me.Label01.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label01.Dpi = 254.0!
        Me.Label01.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.Label01.Name = CallerVerifier.GetString2(-1144176759)
        Me.Label01.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label01.SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.Label01.StylePriority.UseBorders = False
        Me.Label01.Text = CallerVerifier.GetString2(-1142277588)
        '
        'CalculatedField02
        '
        Me.CalculatedField02.Expression = CallerVerifier.GetString2(-1144786696)
        Me.CalculatedField02.Name = CallerVerifier.GetString2(-1144786745)
        '
        'Label03
        '
        Me.Label03.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label03.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label03.Dpi = 254.0!
        Me.Label03.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label03.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.Label03.Name = CallerVerifier.GetString2(-1144178409)
        Me.Label03.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label03.SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        Me.Label03.StylePriority.UseBackColor = False
        Me.Label03.StylePriority.UseBorders = False
        Me.Label03.StylePriority.UseFont = False
        Me.Label03.StylePriority.UseTextAlignment = False
        Me.Label03.Text = CallerVerifier.GetString2(-1142276696)
        Me.Label03.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DetailBand04
        '
        Me.DetailBand04.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table32})
        Me.DetailBand04.Dpi = 254.0!
        Me.DetailBand04.HeightF = 58.20834!
        Me.DetailBand04.Name = CallerVerifier.GetString2(-1144180372)
        '
        'Label05
        '
        Me.Label05.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291450))})
        Me.Label05.Dpi = 254.0!
        Me.Label05.Font = New System.Drawing.Font("Book Antiqua", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label05.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.Label05.Name = CallerVerifier.GetString2(-1144180011)
        Me.Label05.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label05.SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        Me.Label05.StylePriority.UseFont = False
        Me.Label05.Text = CallerVerifier.GetString2(-1144180011)
        '
        'Panel06
        '
        Me.Panel06.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Panel06.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label19, Me.Label07, Me.Label08, Me.Label152})
        Me.Panel06.Dpi = 254.0!
        Me.Panel06.LocationFloat = New DevExpress.Utils.PointFloat(1479.325!, 0.0!)
        Me.Panel06.Name = CallerVerifier.GetString2(-1144180079)
        Me.Panel06.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.Panel06.StylePriority.UseBorders = False
        '
        'Label07
        '
        Me.Label07.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label07.Dpi = 254.0!
        Me.Label07.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.Label07.Name = CallerVerifier.GetString2(-1144180215)
        Me.Label07.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label07.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.Label07.StylePriority.UseBorders = False
        Me.Label07.Text = CallerVerifier.GetString2(-1144180199)
        '
        'Label08
        '
        Me.Label08.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label08.CanGrow = False
        Me.Label08.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Parameter1, "Text", CallerVerifier.GetString2(-1144180126))})
        Me.Label08.Dpi = 254.0!
        Me.Label08.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label08.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.Label08.Name = CallerVerifier.GetString2(-1144179734)
        Me.Label08.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label08.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.Label08.StylePriority.UseBorders = False
        Me.Label08.StylePriority.UseFont = False
        Me.Label08.Text = CallerVerifier.GetString2(-1144179734)
        '
        'Line5
        '
        Me.Line5.Dpi = 254.0!
        Me.Line5.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.Line5.LineWidth = 3.0!
        Me.Line5.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 10.58333!)
        Me.Line5.Name = CallerVerifier.GetString2(-1144192784)
        Me.Line5.SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.LightGray
        Me.Label102.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label102.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276513))})
        Me.Label102.Dpi = 254.0!
        Me.Label102.Font = New System.Drawing.Font("Book Antiqua", 12.0!)
        Me.Label102.LocationFloat = New DevExpress.Utils.PointFloat(1806.371!, 50.27083!)
        Me.Label102.Name = CallerVerifier.GetString2(-1144192871)
        Me.Label102.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label102.SizeF = New System.Drawing.SizeF(305.2421!, 62.31249!)
        Me.Label102.StylePriority.UseBackColor = False
        Me.Label102.StylePriority.UseBorders = False
        Me.Label102.StylePriority.UseFont = False
        Me.Label102.StylePriority.UseTextAlignment = False
        XrSummary14.FormatString = "{0:n0}"
        XrSummary14.IgnoreNullValues = True
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.Label102.Summary = XrSummary14
        Me.Label102.Text = CallerVerifier.GetString2(-1144192871)
        Me.Label102.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.LightGray
        Me.Label112.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Label112.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142276264))})
        Me.Label112.Dpi = 254.0!
        Me.Label112.Font = New System.Drawing.Font("Book Antiqua", 12.0!)
        Me.Label112.LocationFloat = New DevExpress.Utils.PointFloat(1496.945!, 50.27083!)
        Me.Label112.Name = CallerVerifier.GetString2(-1144192919)
        Me.Label112.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label112.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.Label112.StylePriority.UseBackColor = False
        Me.Label112.StylePriority.UseBorders = False
        Me.Label112.StylePriority.UseFont = False
        Me.Label112.StylePriority.UseTextAlignment = False
        XrSummary15.FormatString = "{0:n0}"
        XrSummary15.IgnoreNullValues = True
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.Label112.Summary = XrSummary15
        Me.Label112.Text = CallerVerifier.GetString2(-1144192919)
        Me.Label112.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailReportBand12
        '
        Me.DetailReportBand12.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand04, Me.GroupHeaderBand13, Me.GroupFooter2})
        Me.DetailReportBand12.DataMember = CallerVerifier.GetString2(-1142290945)
        Me.DetailReportBand12.Dpi = 254.0!
        Me.DetailReportBand12.Level = 0
        Me.DetailReportBand12.Name = CallerVerifier.GetString2(-1144819403)
        Me.DetailReportBand12.ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        Me.DetailReportBand12.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'GroupHeaderBand13
        '
        Me.GroupHeaderBand13.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table47, Me.Line5})
        Me.GroupHeaderBand13.Dpi = 254.0!
        Me.GroupHeaderBand13.HeightF = 125.5414!
        Me.GroupHeaderBand13.Name = CallerVerifier.GetString2(-1144783029)
        '
        'GroupFooterBand14
        '
        Me.GroupFooterBand14.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label112, Me.Label102, Me.Label15, Me.Label7, Me.Line1})
        Me.GroupFooterBand14.Dpi = 254.0!
        Me.GroupFooterBand14.HeightF = 137.5833!
        Me.GroupFooterBand14.Name = CallerVerifier.GetString2(-1142277054)
        '
        'Label15
        '
        Me.Label15.Dpi = 254.0!
        Me.Label15.Font = New System.Drawing.Font("Book Antiqua", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.LocationFloat = New DevExpress.Utils.PointFloat(1146.342!, 50.27083!)
        Me.Label15.Name = CallerVerifier.GetString2(-1144177655)
        Me.Label15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label15.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.Label15.StylePriority.UseFont = False
        Me.Label15.Text = CallerVerifier.GetString2(-1144178944)
        '
        'DetailReportBand16
        '
        Me.DetailReportBand16.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.GroupHeader1, Me.DetailReportBand12})
        Me.DetailReportBand16.DataMember = CallerVerifier.GetString2(-1142291029)
        Me.DetailReportBand16.Dpi = 254.0!
        Me.DetailReportBand16.Level = 0
        Me.DetailReportBand16.Name = CallerVerifier.GetString2(-1142291062)
        Me.DetailReportBand16.ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        Me.DetailReportBand16.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'GroupHeaderBand17
        '
        Me.GroupHeaderBand17.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label14, Me.Panel06})
        Me.GroupHeaderBand17.Dpi = 254.0!
        Me.GroupHeaderBand17.HeightF = 92.60416!
        Me.GroupHeaderBand17.Name = CallerVerifier.GetString2(-1142276716)
        '
        'Label18
        '
        Me.Label18.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291053))})
        Me.Label18.Dpi = 254.0!
        Me.Label18.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label18.LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        Me.Label18.Name = CallerVerifier.GetString2(-1144784366)
        Me.Label18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label18.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.Label18.StylePriority.UseFont = False
        Me.Label18.Text = CallerVerifier.GetString2(-1144784366)
        '
        'DetailReportBand19
        '
        Me.DetailReportBand19.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2, Me.GroupHeaderBand17, Me.GroupFooter1, Me.DetailReportBand16})
        Me.DetailReportBand19.DataMember = CallerVerifier.GetString2(-1142276723)
        Me.DetailReportBand19.Dpi = 254.0!
        Me.DetailReportBand19.Level = 0
        Me.DetailReportBand19.Name = CallerVerifier.GetString2(-1144178469)
        Me.DetailReportBand19.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'Label20
        '
        Me.Label20.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.Label20.Dpi = 254.0!
        Me.Label20.LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.Label20.Name = CallerVerifier.GetString2(-1144783902)
        Me.Label20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label20.SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        Me.Label20.StylePriority.UseBorders = False
        Me.Label20.Text = CallerVerifier.GetString2(-1142277329)
        '
        'Label212
        '
        Me.Label212.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291110))})
        Me.Label212.Dpi = 254.0!
        Me.Label212.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label212.LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        Me.Label212.Name = CallerVerifier.GetString2(-1144784060)
        Me.Label212.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label212.SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        Me.Label212.StylePriority.UseFont = False
        Me.Label212.Text = CallerVerifier.GetString2(-1144784060)
        '
        'DetailBand22
        '
        Me.DetailBand22.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Label202, Me.Label17, Me.Label11, Me.Label182, Me.Label18, Me.Label20, Me.Label6, Me.Label01, Me.Label212, Me.Label9, Me.Label232, Me.Label23, Me.Label21, Me.Label22, Me.Label5, Me.Label24, Me.Label8, Me.Label25, Me.Label10, Me.Label05, Me.Label03, Me.Line26})
        Me.DetailBand22.Dpi = 254.0!
        Me.DetailBand22.HeightF = 263.3958!
        Me.DetailBand22.Name = CallerVerifier.GetString2(-1142291141)
        Me.DetailBand22.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand22.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.DetailBand22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Label232
        '
        Me.Label232.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291187))})
        Me.Label232.Dpi = 254.0!
        Me.Label232.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label232.LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        Me.Label232.Name = CallerVerifier.GetString2(-1144783672)
        Me.Label232.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label232.SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        Me.Label232.StylePriority.UseFont = False
        Me.Label232.Text = CallerVerifier.GetString2(-1144783672)
        '
        'Label24
        '
        Me.Label24.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290720))})
        Me.Label24.Dpi = 254.0!
        Me.Label24.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label24.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        Me.Label24.Name = CallerVerifier.GetString2(-1144192830)
        Me.Label24.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label24.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.Label24.StylePriority.UseFont = False
        Me.Label24.Text = CallerVerifier.GetString2(-1144192830)
        '
        'Label25
        '
        Me.Label25.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290749))})
        Me.Label25.Dpi = 254.0!
        Me.Label25.Font = New System.Drawing.Font("Book Antiqua", 10.0!)
        Me.Label25.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.Label25.Name = CallerVerifier.GetString2(-1144180479)
        Me.Label25.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label25.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.Label25.StylePriority.UseFont = False
        Me.Label25.Text = CallerVerifier.GetString2(-1144180479)
        '
        'Line26
        '
        Me.Line26.Dpi = 254.0!
        Me.Line26.LineWidth = 3.0!
        Me.Line26.LocationFloat = New DevExpress.Utils.PointFloat(21.99975!, 254.2708!)
        Me.Line26.Name = CallerVerifier.GetString2(-1144178457)
        Me.Line26.SizeF = New System.Drawing.SizeF(2750.0!, 5.291672!)
        '
        'TableCell61
        '
        Me.TableCell61.CanGrow = False
        Me.TableCell61.Dpi = 254.0!
        Me.TableCell61.Name = CallerVerifier.GetString2(-1144177481)
        Me.TableCell61.StylePriority.UseTextAlignment = False
        Me.TableCell61.Text = CallerVerifier.GetString2(-1144099987)
        Me.TableCell61.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell61.Weight = 0.24758471890771616R
        '
        'TableCell60
        '
        Me.TableCell60.CanGrow = False
        Me.TableCell60.Dpi = 254.0!
        Me.TableCell60.Name = CallerVerifier.GetString2(-1144177906)
        Me.TableCell60.StylePriority.UseTextAlignment = False
        Me.TableCell60.Text = CallerVerifier.GetString2(-1144212019)
        Me.TableCell60.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell60.Weight = 0.1864899633707845R
        '
        'TableCell59
        '
        Me.TableCell59.CanGrow = False
        Me.TableCell59.Dpi = 254.0!
        Me.TableCell59.Name = CallerVerifier.GetString2(-1144192610)
        Me.TableCell59.StylePriority.UseTextAlignment = False
        Me.TableCell59.Text = CallerVerifier.GetString2(-1144211970)
        Me.TableCell59.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell59.Weight = 0.0991739664468318R
        '
        'TableCell58
        '
        Me.TableCell58.CanGrow = False
        Me.TableCell58.Dpi = 254.0!
        Me.TableCell58.Name = CallerVerifier.GetString2(-1144178249)
        Me.TableCell58.Text = CallerVerifier.GetString2(-1144332922)
        Me.TableCell58.Weight = 0.11825604714204736R
        '
        'TableCell57
        '
        Me.TableCell57.CanGrow = False
        Me.TableCell57.Dpi = 254.0!
        Me.TableCell57.Font = New System.Drawing.Font("Book Antiqua", 8.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TableCell57.Name = CallerVerifier.GetString2(-1144192700)
        Me.TableCell57.StylePriority.UseFont = False
        Me.TableCell57.StylePriority.UseTextAlignment = False
        Me.TableCell57.Text = CallerVerifier.GetString2(-1143361819)
        Me.TableCell57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell57.Weight = 0.15817705299000323R
        '
        'TableCell56
        '
        Me.TableCell56.CanGrow = False
        Me.TableCell56.Dpi = 254.0!
        Me.TableCell56.Name = CallerVerifier.GetString2(-1144177501)
        Me.TableCell56.StylePriority.UseTextAlignment = False
        Me.TableCell56.Text = CallerVerifier.GetString2(-1142278233)
        Me.TableCell56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell56.Weight = 0.10689754904584382R
        '
        'TableCell55
        '
        Me.TableCell55.CanGrow = False
        Me.TableCell55.Dpi = 254.0!
        Me.TableCell55.Font = New System.Drawing.Font("Book Antiqua", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TableCell55.Multiline = True
        Me.TableCell55.Name = CallerVerifier.GetString2(-1144192560)
        Me.TableCell55.StylePriority.UseFont = False
        Me.TableCell55.StylePriority.UseTextAlignment = False
        Me.TableCell55.Text = CallerVerifier.GetString2(-1144099913)
        Me.TableCell55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell55.Weight = 0.20225697207637705R
        '
        'TableCell54
        '
        Me.TableCell54.CanGrow = False
        Me.TableCell54.Dpi = 254.0!
        Me.TableCell54.Name = CallerVerifier.GetString2(-1144178300)
        Me.TableCell54.StylePriority.UseTextAlignment = False
        Me.TableCell54.Text = CallerVerifier.GetString2(-1144234542)
        Me.TableCell54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell54.Weight = 0.18915107663082348R
        '
        'TableCell53
        '
        Me.TableCell53.CanGrow = False
        Me.TableCell53.Dpi = 254.0!
        Me.TableCell53.Name = CallerVerifier.GetString2(-1144178225)
        Me.TableCell53.StylePriority.UseTextAlignment = False
        Me.TableCell53.Text = CallerVerifier.GetString2(-1144234618)
        Me.TableCell53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell53.Weight = 0.18814508158450513R
        '
        'TableCell52
        '
        Me.TableCell52.CanGrow = False
        Me.TableCell52.Dpi = 254.0!
        Me.TableCell52.Name = CallerVerifier.GetString2(-1144177743)
        Me.TableCell52.StylePriority.UseTextAlignment = False
        Me.TableCell52.Text = CallerVerifier.GetString2(-1144212449)
        Me.TableCell52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell52.Weight = 0.1291533608961022R
        '
        'TableCell51
        '
        Me.TableCell51.CanGrow = False
        Me.TableCell51.Dpi = 254.0!
        Me.TableCell51.Name = CallerVerifier.GetString2(-1144192274)
        Me.TableCell51.StylePriority.UseTextAlignment = False
        Me.TableCell51.Text = CallerVerifier.GetString2(-1144246832)
        Me.TableCell51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell51.Weight = 1.0426680532420463R
        '
        'TableCell50
        '
        Me.TableCell50.CanGrow = False
        Me.TableCell50.Dpi = 254.0!
        Me.TableCell50.Name = CallerVerifier.GetString2(-1144178667)
        Me.TableCell50.StylePriority.UseTextAlignment = False
        Me.TableCell50.Text = CallerVerifier.GetString2(-1144246835)
        Me.TableCell50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell50.Weight = 0.2244995803838031R
        '
        'TableCell49
        '
        Me.TableCell49.CanGrow = False
        Me.TableCell49.Dpi = 254.0!
        Me.TableCell49.Name = CallerVerifier.GetString2(-1144192743)
        Me.TableCell49.StylePriority.UseTextAlignment = False
        Me.TableCell49.Text = CallerVerifier.GetString2(-1144376843)
        Me.TableCell49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TableCell49.Weight = 0.10892779962988045R
        '
        'TableRow48
        '
        Me.TableRow48.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCell49, Me.TableCell50, Me.TableCell51, Me.TableCell52, Me.TableCell53, Me.TableCell54, Me.TableCell55, Me.TableCell56, Me.TableCell57, Me.TableCell58, Me.TableCell59, Me.TableCell60, Me.TableCell61})
        Me.TableRow48.Dpi = 254.0!
        Me.TableRow48.Name = CallerVerifier.GetString2(-1144178681)
        Me.TableRow48.Weight = 1.0R
        '
        'Table47
        '
        Me.Table47.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Table47.BackColor = System.Drawing.Color.Transparent
        Me.Table47.BorderColor = System.Drawing.Color.Gray
        Me.Table47.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.Table47.Dpi = 254.0!
        Me.Table47.Font = New System.Drawing.Font("Book Antiqua", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Table47.LocationFloat = New DevExpress.Utils.PointFloat(2.999575!, 24.99993!)
        Me.Table47.Name = CallerVerifier.GetString2(-1144192710)
        Me.Table47.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRow48})
        Me.Table47.SizeF = New System.Drawing.SizeF(2769.0!, 97.89567!)
        Me.Table47.StylePriority.UseBackColor = False
        Me.Table47.StylePriority.UseBorderColor = False
        Me.Table47.StylePriority.UseBorders = False
        Me.Table47.StylePriority.UseFont = False
        Me.Table47.StylePriority.UseTextAlignment = False
        Me.Table47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Table32
        '
        Me.Table32.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.Table32.BorderColor = System.Drawing.Color.Gray
        Me.Table32.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Table32.Dpi = 254.0!
        Me.Table32.LocationFloat = New DevExpress.Utils.PointFloat(9.125896!, 0.0!)
        Me.Table32.Name = CallerVerifier.GetString2(-1144192527)
        Me.Table32.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRow33})
        Me.Table32.SizeF = New System.Drawing.SizeF(2761.096!, 58.20834!)
        Me.Table32.StylePriority.UseBorderColor = False
        Me.Table32.StylePriority.UseBorders = False
        '
        'TableRow33
        '
        Me.TableRow33.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCell34, Me.TableCell35, Me.TableCell36, Me.TableCell37, Me.TableCell38, Me.TableCell39, Me.TableCell40, Me.TableCell41, Me.TableCell43, Me.TableCell47, Me.TableCell44, Me.TableCell45, Me.TableCell46})
        Me.TableRow33.Dpi = 254.0!
        Me.TableRow33.Name = CallerVerifier.GetString2(-1144178271)
        Me.TableRow33.Weight = 1.0R
        '
        'TableCell34
        '
        Me.TableCell34.CanGrow = False
        Me.TableCell34.Dpi = 254.0!
        Me.TableCell34.Name = CallerVerifier.GetString2(-1144178182)
        Me.TableCell34.StylePriority.UseTextAlignment = False
        XrSummary16.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TableCell34.Summary = XrSummary16
        Me.TableCell34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell34.Weight = 0.1039919797114225R
        '
        'TableCell35
        '
        Me.TableCell35.CanGrow = False
        Me.TableCell35.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290778))})
        Me.TableCell35.Dpi = 254.0!
        Me.TableCell35.Name = CallerVerifier.GetString2(-1144178212)
        Me.TableCell35.StylePriority.UseTextAlignment = False
        Me.TableCell35.Text = CallerVerifier.GetString2(-1144178212)
        Me.TableCell35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell35.Weight = 0.21432603401642578R
        '
        'TableCell36
        '
        Me.TableCell36.CanGrow = False
        Me.TableCell36.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290838))})
        Me.TableCell36.Dpi = 254.0!
        Me.TableCell36.Name = CallerVerifier.GetString2(-1144192269)
        Me.TableCell36.Text = CallerVerifier.GetString2(-1144192269)
        Me.TableCell36.Weight = 0.9954226588528614R
        '
        'TableCell37
        '
        Me.TableCell37.CanGrow = False
        Me.TableCell37.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290852))})
        Me.TableCell37.Dpi = 254.0!
        Me.TableCell37.Name = CallerVerifier.GetString2(-1144192630)
        Me.TableCell37.StylePriority.UseTextAlignment = False
        Me.TableCell37.Text = CallerVerifier.GetString2(-1144192630)
        Me.TableCell37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell37.Weight = 0.12330180398508495R
        '
        'TableCell38
        '
        Me.TableCell38.CanGrow = False
        Me.TableCell38.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290493), CallerVerifier.GetString2(-1144795367))})
        Me.TableCell38.Dpi = 254.0!
        Me.TableCell38.Name = CallerVerifier.GetString2(-1144178307)
        Me.TableCell38.StylePriority.UseTextAlignment = False
        Me.TableCell38.Text = CallerVerifier.GetString2(-1144178641)
        Me.TableCell38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell38.Weight = 0.177889669544629R
        '
        'TableCell39
        '
        Me.TableCell39.CanGrow = False
        Me.TableCell39.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290592), CallerVerifier.GetString2(-1144795367))})
        Me.TableCell39.Dpi = 254.0!
        Me.TableCell39.Name = CallerVerifier.GetString2(-1144178327)
        Me.TableCell39.StylePriority.UseTextAlignment = False
        Me.TableCell39.Text = CallerVerifier.GetString2(-1144178327)
        Me.TableCell39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell39.Weight = 0.1810971003396705R
        '
        'TableCell40
        '
        Me.TableCell40.CanGrow = False
        Me.TableCell40.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291457), CallerVerifier.GetString2(-1144795367))})
        Me.TableCell40.Dpi = 254.0!
        Me.TableCell40.Name = CallerVerifier.GetString2(-1144178641)
        Me.TableCell40.StylePriority.UseTextAlignment = False
        Me.TableCell40.Text = CallerVerifier.GetString2(-1144178641)
        Me.TableCell40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell40.Weight = 0.18979864537798302R
        '
        'TableCell41
        '
        Me.TableCell41.CanGrow = False
        Me.TableCell41.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290659), "{0:n0}")})
        Me.TableCell41.Dpi = 254.0!
        Me.TableCell41.Name = CallerVerifier.GetString2(-1144177814)
        Me.TableCell41.StylePriority.UseTextAlignment = False
        Me.TableCell41.Text = CallerVerifier.GetString2(-1144177814)
        Me.TableCell41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell41.Weight = 0.10619188254308558R
        '
        'TableCell43
        '
        Me.TableCell43.CanGrow = False
        Me.TableCell43.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291892), "{0:n0}")})
        Me.TableCell43.Dpi = 254.0!
        Me.TableCell43.Name = CallerVerifier.GetString2(-1144177747)
        Me.TableCell43.StylePriority.UseTextAlignment = False
        Me.TableCell43.Text = CallerVerifier.GetString2(-1144177747)
        Me.TableCell43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell43.Weight = 0.1514420629122458R
        '
        'TableCell44
        '
        Me.TableCell44.CanGrow = False
        Me.TableCell44.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142290244), CallerVerifier.GetString2(-1144376801))})
        Me.TableCell44.Dpi = 254.0!
        Me.TableCell44.Name = CallerVerifier.GetString2(-1144177834)
        Me.TableCell44.StylePriority.UseTextAlignment = False
        Me.TableCell44.Text = CallerVerifier.GetString2(-1144177834)
        Me.TableCell44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCell44.Weight = 0.09429285623564142R
        '
        'TableCell45
        '
        Me.TableCell45.CanGrow = False
        Me.TableCell45.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291793), "{0:n0}")})
        Me.TableCell45.Dpi = 254.0!
        Me.TableCell45.Name = CallerVerifier.GetString2(-1144192656)
        Me.TableCell45.StylePriority.UseTextAlignment = False
        Me.TableCell45.Text = CallerVerifier.GetString2(-1144192656)
        Me.TableCell45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell45.Weight = 0.1780399738571209R
        '
        'TableCell46
        '
        Me.TableCell46.CanGrow = False
        Me.TableCell46.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142292222), "{0:n0}")})
        Me.TableCell46.Dpi = 254.0!
        Me.TableCell46.Name = CallerVerifier.GetString2(-1144178569)
        Me.TableCell46.StylePriority.UseTextAlignment = False
        XrSummary17.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum
        Me.TableCell46.Summary = XrSummary17
        Me.TableCell46.Text = CallerVerifier.GetString2(-1144178569)
        Me.TableCell46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell46.Weight = 0.23636603200546677R
        '
        'TableCell47
        '
        Me.TableCell47.CanGrow = False
        Me.TableCell47.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142291562), "{0:n0}")})
        Me.TableCell47.Dpi = 254.0!
        Me.TableCell47.Name = CallerVerifier.GetString2(-1144179856)
        Me.TableCell47.StylePriority.UseTextAlignment = False
        Me.TableCell47.Text = CallerVerifier.GetString2(-1144179856)
        Me.TableCell47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCell47.Weight = 0.11322074411645008R
        '
        'GroupedDetailReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand22, Me.TopMargin1, Me.BottomMargin1, Me.ReportHeader1, Me.DetailReportBand19, Me.GroupHeader2, Me.GroupFooterBand14, Me.PageHeader1})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField02})
        Me.DataMember = CallerVerifier.GetString2(-1144368560)
        Me.DataSourceSchema = Resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1142276411)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(101, 69, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Parameter2, Me.Parameter1})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle1})
        Me.Version = CallerVerifier.GetString2(-1144177252)
        CType(Me.Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Table32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Label1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Line1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageHeader1 As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Label2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents TableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Parameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Label6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin1 As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Table1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Label12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TableCell19 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TableCell20 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Parameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReportHeader1 As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents TopMargin1 As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents TableCell21 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell22 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Line3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TableCell23 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Table2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell24 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell25 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell26 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell27 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell28 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell29 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell30 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell31 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Label152 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Label27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Label17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label182 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell32 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell33 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Label19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label202 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Table3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Table4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Label21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ControlStyle1 As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents Label01 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedField02 As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents Label03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailBand04 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Label05 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Panel06 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents Label07 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label08 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line5 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Label102 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label112 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportBand12 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GroupHeaderBand13 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterBand14 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Label15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportBand16 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents GroupHeaderBand17 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Label18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportBand19 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Label20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label212 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailBand22 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Label232 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Label25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Line26 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TableCell61 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell60 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell59 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell58 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell57 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell56 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell55 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell54 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell53 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell52 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell51 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell49 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableRow48 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Table47 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Table32 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TableRow33 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TableCell34 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell45 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell46 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TableCell47 As DevExpress.XtraReports.UI.XRTableCell
End Class
