' Builds the whole printed layout of a landscape A4 report in tenths of a millimetre: it creates
' every band, label, table, line, summary and parameter, sets their positions, bindings and
' totals, and attaches them to the report. The top level prints one page per row of its data
' member, starting with a title bar and a three-row block of order and customer fields. A nested
' detail report then lists item rows under a dated title box and a footer with three totals.
' Inside that report, a second nested report prints its own rows between two dash-dot rules, with
' its own totals. A top-level group footer shows three page-running totals, and the page footer
' prints the date line. Objects are created first, then the four tables and the report are held in
' BeginInit while their properties are set, and EndInit closes the same set at the end.
Partial Public NotInheritable Class BandLayoutReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub BuildReportLayout()
        ' Each summary object is attached to exactly one control below. The Group or Page running
        ' mode on each one sets where its total resets.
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
        ' Thirteen summaries are built here, one for each summarising control. Numbers 1 and 6
        ' count rows. Numbers 2 and 7 sum inside detail cells. Numbers 3 to 5 and 8 to 10 give
        ' per-group totals in group footers. Numbers 11 to 13 give per-page totals in the
        ' top-level group footer. A summary that is set up but never assigned to a control's
        ' Summary property has no effect, so each new one needs both steps.
        Dim XrSummary13 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        ' The resource manager reads the resources embedded with this class. In this method it is
        ' used only for the data source schema.
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BandLayoutReport))
        ' Every member gets its new object here, before any property is set further down. Later
        ' lines add these objects to bands, rows and panels by reference, and setting a property
        ' on a member that is still Nothing would throw. Keep all creation lines above the
        ' BeginInit block and the first property line.
        Me.ReportControl = New DevExpress.XtraReports.UI.DetailBand()
        Me.LabelTwentyNine = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelThirty = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentySeven = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentyEight = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelEleven = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwelve = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelThirteen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelFourteen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelFifteen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelSixteen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelSeventeen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelEighteen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelNineteen = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwenty = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentyOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentyTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentyThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentyFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentyFive = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwentySix = New DevExpress.XtraReports.UI.XRLabel()
        Me.LineThree = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetail = New DevExpress.XtraReports.UI.DetailBand()
        ' Each table is built from three layers: the table, its single row and that row's cells.
        ' The row is added to the table and the cells to the row further down, and the order of
        ' cells in each AddRange decides their left-to-right order.
        Me.Table = New DevExpress.XtraReports.UI.XRTable()
        Me.TableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellSix = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellSeven = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableTwo = New DevExpress.XtraReports.UI.XRTable()
        Me.TableRowTwo = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCellEight = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellNine = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellTen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellEleven = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellTwelve = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellThirteen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellFourteen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.LabelFive = New DevExpress.XtraReports.UI.XRLabel()
        Me.Panel = New DevExpress.XtraReports.UI.XRPanel()
        Me.LabelThirtyTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.LabelThirtyThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelThirtyFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.ParameterTwo = New DevExpress.XtraReports.Parameters.Parameter()
        Me.LabelThirtyOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.LabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.Line = New DevExpress.XtraReports.UI.XRLine()
        Me.Label = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTwo = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTwo = New DevExpress.XtraReports.UI.DetailBand()
        Me.TableThree = New DevExpress.XtraReports.UI.XRTable()
        Me.TableRowThree = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TableCellFifteen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellSixteen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellSeventeen = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellEighteen = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TableCellNineteen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderThree = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me._footerTopLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TableFour = New DevExpress.XtraReports.UI.XRTable()
        Me.TableRowFour = New DevExpress.XtraReports.UI.XRTableRow()
        Me._detailCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._detailCell22 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._detailCell32 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._detailCell42 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._footerCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._detailCell52 = New DevExpress.XtraReports.UI.XRTableCell()
        Me._groupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me._extraLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me._extraLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me._footerTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me._footerValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me._nestedLine = New DevExpress.XtraReports.UI.XRLine()
        Me._footerBottomLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupHeaderTwo = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterTwo = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.LabelSix = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelSeven = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelEight = New DevExpress.XtraReports.UI.XRLabel()
        Me.LabelNine = New DevExpress.XtraReports.UI.XRLabel()
        Me.LineTwo = New DevExpress.XtraReports.UI.XRLine()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        ' This is the one style object the report registers in its StyleSheet. It is created here
        ' with the controls so that it exists before the StyleSheet line near the end refers to
        ' it.
        Me.ControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        ' BeginInit holds back each table's internal layout work until all its rows and cells are
        ' configured. Each call must be matched by the EndInit at the end of the method, in the
        ' same set of objects.
        CType(Me.Table(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableTwo(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableThree(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TableFour(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportControl
        '
        Me.ReportControl().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LabelTwentyNine(), Me.LabelThirty(), Me.LabelTwentySeven(), Me.LabelTwentyEight(), Me.LabelTen(), Me.LabelEleven(), Me.LabelTwelve(), Me.LabelThirteen(), Me.LabelFourteen(), Me.LabelFifteen(), Me.LabelSixteen(), Me.LabelSeventeen(), Me.LabelEighteen(), Me.LabelNineteen(), Me.LabelTwenty(), Me.LabelTwentyOne(), Me.LabelTwentyTwo(), Me.LabelTwentyThree(), Me.LabelTwentyFour(), Me.LabelTwentyFive(), Me.LabelTwentySix(), Me.LineThree()})
        Me.ReportControl().Dpi = 254.0!
        ' The band is 263.3958 tall. That is room for the title bar at Y 0, three header rows
        ' ending near 240.77 and the heavy rule from about 254.27 to 259.56 (254.2708 + 5.291672),
        ' leaving under 4 units spare. Moving the rule lower or adding a fourth row means raising
        ' this height first.
        Me.ReportControl().HeightF = 263.3958!
        Me.ReportControl().Name = "Detail"
        ' The band itself has zero padding, so child positions are measured from the band's true
        ' left and top edges. The 25-unit left inset of the labels therefore comes from their own
        ' LocationFloat and not from the band.
        Me.ReportControl().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        ' BeforeBand starts each record of the report's data member on a new page, so every sales
        ' order gets its own page with its own header block.
        Me.ReportControl().PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        ' Labels in this band that set no alignment of their own take top-left from the band. The
        ' title bar and other controls that need something else set their own alignment and turn
        ' off the style priority.
        Me.ReportControl().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'LabelTwentyNine
        '
        Me.LabelTwentyNine().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Email")})
        Me.LabelTwentyNine().Dpi = 254.0!
        ' Value labels in this band set Courier New 10 pt, a fixed-width face, so codes and
        ' numbers keep even character spacing. The caption labels set no font and inherit one from
        ' their container instead.
        Me.LabelTwentyNine().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' This e-mail value runs from 1520.17 to about 1865.74 (1520.17 + 345.5671). That is the
        ' same right edge as the address value in the row above (1085.068 + 780.67), so the two
        ' middle columns end flush.
        Me.LabelTwentyNine().LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        ' Name is the string identifier used when looking controls up by name, and it does not
        ' match the accessor used in this method. Search by both when tracing a control.
        Me.LabelTwentyNine().Name = "XrLabel24"
        ' Padding 5, 5, 0, 0 at Dpi 254 keeps text 0.5 mm in from the left and right edges, with
        ' none at top and bottom. The usable text width is therefore the box width minus 10. For
        ' this label that is 345.5671 - 10, about 335.57 units.
        Me.LabelTwentyNine().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwentyNine().SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        ' StylePriority.UseFont False makes this control's own Font win over any font coming from
        ' a style in the StyleSheet. Removing these lines lets the style decide instead.
        Me.LabelTwentyNine().StylePriority.UseFont = False
        Me.LabelTwentyNine().Text = "XrLabel24"
        '
        'LabelThirty
        '
        Me.LabelThirty().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelThirty().Dpi = 254.0!
        Me.LabelThirty().LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        Me.LabelThirty().Name = "XrLabel23"
        Me.LabelThirty().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelThirty().SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.LabelThirty().StylePriority.UseBorders = False
        ' This caption ends at about 1515.05 (1384.808 + 130.2438). That leaves a gap of roughly
        ' 5.1 before its value label at 1520.17.
        Me.LabelThirty().Text = "E-mail :"
        '
        'LabelTwentySeven
        '
        Me.LabelTwentySeven().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Phone2")})
        Me.LabelTwentySeven().Dpi = 254.0!
        Me.LabelTwentySeven().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' The right-hand header column ends at X about 2772.0 (2411.531 + 360.469), the same right
        ' edge as LabelFourteen, LabelTwentyOne and the rule in LineThree.
        Me.LabelTwentySeven().LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        Me.LabelTwentySeven().Name = "XrLabel22"
        Me.LabelTwentySeven().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwentySeven().SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        Me.LabelTwentySeven().StylePriority.UseFont = False
        Me.LabelTwentySeven().Text = "XrLabel22"
        '
        'LabelTwentyEight
        '
        Me.LabelTwentyEight().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelTwentyEight().Dpi = 254.0!
        ' This caption starts at 2281.885, the same X as the order caption in the first row.
        ' Captions in the right-hand column therefore line up. It ends at about 2392.16, about
        ' 19.4 short of its value at 2411.531.
        Me.LabelTwentyEight().LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        Me.LabelTwentyEight().Name = "XrLabel21"
        Me.LabelTwentyEight().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwentyEight().SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        Me.LabelTwentyEight().StylePriority.UseBorders = False
        Me.LabelTwentyEight().Text = "Phone 2 :"
        '
        'LabelTen
        '
        Me.LabelTen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Fax")})
        Me.LabelTen().Dpi = 254.0!
        Me.LabelTen().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' The fax value starts about 13.2 right of its caption, which ends at 994.98 (692.7604 +
        ' 302.2229). It ends at about 1353.78, leaving space before the e-mail caption at
        ' 1384.808.
        Me.LabelTen().LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        Me.LabelTen().Name = "XrLabel20"
        Me.LabelTen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTen().SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.LabelTen().StylePriority.UseFont = False
        Me.LabelTen().Text = "XrLabel20"
        '
        'LabelEleven
        '
        Me.LabelEleven().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelEleven().Dpi = 254.0!
        ' The fax caption starts at 692.7604, exactly where the second address value ends
        ' (318.0889 + 374.6715). The group header's title label uses the same X.
        Me.LabelEleven().LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.LabelEleven().Name = "XrLabel19"
        Me.LabelEleven().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelEleven().SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        Me.LabelEleven().StylePriority.UseBorders = False
        Me.LabelEleven().Text = "Fax:"
        '
        'LabelTwelve
        '
        Me.LabelTwelve().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Address2")})
        Me.LabelTwelve().Dpi = 254.0!
        Me.LabelTwelve().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' The second address value starts at 318.0889. That is within 0.0002 of where the account
        ' caption ends (25.00001 + 293.0887), so caption and value touch with no visible gap.
        Me.LabelTwelve().LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.LabelTwelve().Name = "XrLabel18"
        Me.LabelTwelve().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwelve().SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.LabelTwelve().StylePriority.UseFont = False
        Me.LabelTwelve().Text = "XrLabel18"
        '
        'LabelThirteen
        '
        Me.LabelThirteen().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelThirteen().Dpi = 254.0!
        ' The left edge of 25.00001 is shared with the other first-column captions and with the
        ' title bar. All header content therefore starts 2.5 mm in from the band edge.
        Me.LabelThirteen().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.LabelThirteen().Name = "XrLabel17"
        Me.LabelThirteen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelThirteen().SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.LabelThirteen().StylePriority.UseBorders = False
        Me.LabelThirteen().Text = "Account No:"
        '
        'LabelFourteen
        '
        Me.LabelFourteen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Name")})
        Me.LabelFourteen().Dpi = 254.0!
        Me.LabelFourteen().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' The customer name value starts at 1988.627. That matches the end of the customer caption
        ' (1877.501 + 111.1254 = 1988.6264). It runs to 2772.0, the shared right edge of this
        ' block.
        Me.LabelFourteen().LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        Me.LabelFourteen().Name = "XrLabel30"
        Me.LabelFourteen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelFourteen().SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        Me.LabelFourteen().StylePriority.UseFont = False
        Me.LabelFourteen().Text = "XrLabel30"
        '
        'LabelFifteen
        '
        Me.LabelFifteen().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelFifteen().Dpi = 254.0!
        Me.LabelFifteen().LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        Me.LabelFifteen().Name = "XrLabel29"
        Me.LabelFifteen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelFifteen().SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        Me.LabelFifteen().StylePriority.UseBorders = False
        Me.LabelFifteen().Text = "Customer:"
        '
        'LabelSixteen
        '
        Me.LabelSixteen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Address")})
        Me.LabelSixteen().Dpi = 254.0!
        Me.LabelSixteen().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' The address value starts at 1085.068, about 12.6 right of its caption's end at 1072.44
        ' (921.6249 + 150.8125).
        Me.LabelSixteen().LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        Me.LabelSixteen().Name = "XrLabel28"
        Me.LabelSixteen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelSixteen().SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        Me.LabelSixteen().StylePriority.UseFont = False
        Me.LabelSixteen().Text = "XrLabel28"
        '
        'LabelSeventeen
        '
        Me.LabelSeventeen().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelSeventeen().Dpi = 254.0!
        Me.LabelSeventeen().LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        Me.LabelSeventeen().Name = "XrLabel27"
        Me.LabelSeventeen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelSeventeen().SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        Me.LabelSeventeen().StylePriority.UseBorders = False
        Me.LabelSeventeen().Text = "Address:"
        '
        'LabelEighteen
        '
        Me.LabelEighteen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_TaxCode")})
        Me.LabelEighteen().Dpi = 254.0!
        Me.LabelEighteen().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' The tax code value starts at 212.2553, the same X as the delivery note value in the
        ' first row, so the first value column lines up vertically. It ends at about 908.4, before
        ' the address caption at 921.62.
        Me.LabelEighteen().LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.LabelEighteen().Name = "XrLabel26"
        Me.LabelEighteen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelEighteen().SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        Me.LabelEighteen().StylePriority.UseFont = False
        Me.LabelEighteen().Text = "XrLabel26"
        '
        'LabelNineteen
        '
        Me.LabelNineteen().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelNineteen().Dpi = 254.0!
        Me.LabelNineteen().LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.LabelNineteen().Name = "XrLabel25"
        Me.LabelNineteen().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelNineteen().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.LabelNineteen().StylePriority.UseBorders = False
        Me.LabelNineteen().Text = "Tax Code:"
        '
        'LabelTwenty
        '
        Me.LabelTwenty().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelTwenty().Dpi = 254.0!
        ' The three header rows sit at Y about 74.08, 129.65 and 185.21, each 55.5625 tall, so
        ' they touch with no gap: 74.083 + 55.5625 is about 129.646. Keep that step when adding a
        ' row.
        Me.LabelTwenty().LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        Me.LabelTwenty().Name = "XrLabel11"
        Me.LabelTwenty().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        ' Width 129.6459 carries this caption from 2281.885 to 2411.531. That is exactly where its
        ' value label begins, so caption and value sit edge to edge.
        Me.LabelTwenty().SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.LabelTwenty().StylePriority.UseBorders = False
        ' This label has no binding, so the text assigned here prints as written on every page.
        Me.LabelTwenty().Text = "ckn_SalesOrder"
        '
        'LabelTwentyOne
        '
        Me.LabelTwentyOne().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrder.CheckoutCode")})
        Me.LabelTwentyOne().Dpi = 254.0!
        Me.LabelTwentyOne().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' This value spans 2411.531 to about 2772.0. It uses the same X and nearly the same width
        ' (360.4685 against 360.469) as the phone value in the third row.
        Me.LabelTwentyOne().LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        Me.LabelTwentyOne().Name = "XrLabel10"
        Me.LabelTwentyOne().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwentyOne().SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.LabelTwentyOne().StylePriority.UseFont = False
        Me.LabelTwentyOne().Text = "XrLabel10"
        '
        'LabelTwentyTwo
        '
        Me.LabelTwentyTwo().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelTwentyTwo().Dpi = 254.0!
        Me.LabelTwentyTwo().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.LabelTwentyTwo().Name = "XrLabel9"
        Me.LabelTwentyTwo().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwentyTwo().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.LabelTwentyTwo().StylePriority.UseBorders = False
        Me.LabelTwentyTwo().Text = "Delivery Note:"
        '
        'LabelTwentyThree
        '
        Me.LabelTwentyThree().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrder.ID")})
        Me.LabelTwentyThree().Dpi = 254.0!
        Me.LabelTwentyThree().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' The delivery note value ends at about 526.07 (212.2553 + 313.8171). That leaves about
        ' 10.6 before the invoice caption at 536.6557.
        Me.LabelTwentyThree().LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.LabelTwentyThree().Name = "XrLabel8"
        Me.LabelTwentyThree().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwentyThree().SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.LabelTwentyThree().StylePriority.UseFont = False
        Me.LabelTwentyThree().Text = "XrLabel8"
        '
        'LabelTwentyFour
        '
        Me.LabelTwentyFour().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelTwentyFour().Dpi = 254.0!
        ' The invoice caption ends at about 711.28. Its value starts at 728.479, about 17.2 to the
        ' right.
        Me.LabelTwentyFour().LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.LabelTwentyFour().Name = "XrLabel7"
        Me.LabelTwentyFour().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwentyFour().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.LabelTwentyFour().StylePriority.UseBorders = False
        Me.LabelTwentyFour().Text = "Invoice No:"
        '
        'LabelTwentyFive
        '
        Me.LabelTwentyFive().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrder.invoicenumber")})
        Me.LabelTwentyFive().Dpi = 254.0!
        ' This is the only header value set in bold, which makes the invoice number stand out from
        ' the other bound fields in the same font.
        Me.LabelTwentyFive().Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTwentyFive().LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.LabelTwentyFive().Name = "XrLabel6"
        Me.LabelTwentyFive().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        ' At 1542.52 wide, this value ends at about 2271.0. That is 10.9 short of the order
        ' caption at 2281.885, so the invoice number can use most of the first row without
        ' overlapping.
        Me.LabelTwentyFive().SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        Me.LabelTwentyFive().StylePriority.UseFont = False
        Me.LabelTwentyFive().Text = "XrLabel6"
        '
        'LabelTwentySix
        '
        Me.LabelTwentySix().BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LabelTwentySix().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.LabelTwentySix().Dpi = 254.0!
        ' At 12 pt bold the title needs more than the 55.5625 row height used by the field rows.
        ' That is why the title bar is 59.39584 tall.
        Me.LabelTwentySix().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTwentySix().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.LabelTwentySix().Name = "XrLabel16"
        Me.LabelTwentySix().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        ' The title bar runs from X 25 to about 2779.865, the same right edge as TableThree and
        ' the last box in GetGroupFooter.
        Me.LabelTwentySix().SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        Me.LabelTwentySix().StylePriority.UseBackColor = False
        Me.LabelTwentySix().StylePriority.UseBorders = False
        Me.LabelTwentySix().StylePriority.UseFont = False
        ' Turning off these four style priorities makes the fill, borders, font and centred
        ' alignment set on this label win over the style sheet.
        Me.LabelTwentySix().StylePriority.UseTextAlignment = False
        Me.LabelTwentySix().Text = "ORIGINAL / PICKING LIST"
        Me.LabelTwentySix().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'LineThree
        '
        Me.LineThree().Dpi = 254.0!
        ' At 3 units this rule is heavier than table borders. The same width is used for every
        ' rule in this report.
        Me.LineThree().LineWidth = 3.0!
        ' The rule spans X about 22.0 to 2772.0 and sits at Y about 254.27. That is below the last
        ' header row, which ends near 240.77, and inside the Detail band's 263.3958 height.
        Me.LineThree().LocationFloat = New DevExpress.Utils.PointFloat(21.99975!, 254.2708!)
        Me.LineThree().Name = "XrLabel15"
        ' The line's box is 5.291672 tall, only slightly more than its width of 3, so the rule
        ' takes almost no vertical space.
        Me.LineThree().SizeF = New System.Drawing.SizeF(2750.0!, 5.291672!)
        '
        'TopMargin
        '
        Me.TopMargin().Dpi = 254.0!
        ' This height must equal the top margin of 48 set on the report below, or the margin band
        ' and page margin disagree.
        Me.TopMargin().HeightF = 48.0!
        Me.TopMargin().Name = "XrLabel14"
        Me.TopMargin().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin().Dpi = 254.0!
        ' This height must equal the bottom margin of 95 set on the report below.
        Me.BottomMargin().HeightF = 95.0!
        Me.BottomMargin().Name = "XrLabel13"
        Me.BottomMargin().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader().Dpi = 254.0!
        ' At zero height the report header takes no space on the page.
        Me.ReportHeader().HeightF = 0.0!
        ' This band holds no controls. It is set up only so that it is part of the band list added
        ' to the report.
        Me.ReportHeader().Name = "XrLabel12"
        '
        'ReportFooter
        '
        Me.ReportFooter().Dpi = 254.0!
        ' This footer holds no controls. It adds about 7.1 mm of blank space once, after the last
        ' record.
        Me.ReportFooter().HeightF = 71.4375!
        Me.ReportFooter().Name = "XrLine4"
        '
        'DetailReport
        '
        Me.DetailReport().Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetail(), Me.GroupHeader(), Me.GroupFooter(), Me.DetailReportTwo()})
        ' This member is resolved under the report's own data member. For each sales order row,
        ' the band therefore prints only the related detail rows.
        Me.DetailReport().DataMember = "ckn_SalesOrderDetail"
        Me.DetailReport().Dpi = 254.0!
        ' Level sets the order of detail reports at the same depth. Only one sits at this depth,
        ' so 0 is the only level in use here.
        Me.DetailReport().Level = 0
        Me.DetailReport().Name = "GroupHeader2"
        ' With PrintOnEmptyDataSource off, a sales order with no detail rows skips this whole
        ' band, including its group header, group footer and the nested customer report inside it.
        Me.DetailReport().ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        Me.DetailReport().ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'ReportControlTwo
        '
        Me.NestedDetail().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Table(), Me.TableTwo()})
        Me.NestedDetail().Dpi = 254.0!
        ' The band height is exactly the two tables stacked: TableTwo is 60.85409 tall at Y 0, and
        ' Table starts at Y 60.85409 with height 52.91667, giving 113.7708. Resizing either table
        ' means moving the other and resetting this height.
        Me.NestedDetail().HeightF = 113.7708!
        Me.NestedDetail().Name = "Detail1"
        '
        'Table
        '
        Me.Table().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.Table().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Table().Dpi = 254.0!
        Me.Table().LocationFloat = New DevExpress.Utils.PointFloat(267.2305!, 60.85409!)
        Me.Table().Name = "XrTable1"
        Me.Table().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRow()})
        ' The table runs from X 267.2305 to about 2500.94. The header table ends at the same right
        ' edge, because it starts at 267.2293 and is 2233.709 wide.
        Me.Table().SizeF = New System.Drawing.SizeF(2233.708!, 52.91667!)
        Me.Table().StylePriority.UseBorders = False
        '
        'TableRow
        '
        Me.TableRow().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCell(), Me.TableCellTwo(), Me.TableCellThree(), Me.TableCellFour(), Me.TableCellFive(), Me.TableCellSix(), Me.TableCellSeven()})
        Me.TableRow().Dpi = 254.0!
        Me.TableRow().Name = "XrTableRow1"
        ' With one row of weight 1.0, the row takes the table's full height of 52.91667.
        Me.TableRow().Weight = 1.0R
        '
        'TableCell
        '
        Me.TableCell().CanGrow = False
        Me.TableCell().Dpi = 254.0!
        Me.TableCell().Name = "XrTableCell1"
        ' UseTextAlignment False lets the centred alignment set below on this cell win over any
        ' style alignment.
        Me.TableCell().StylePriority.UseTextAlignment = False
        ' RecordNumber with Running Group numbers the rows within the current group, starting
        ' again at 1 when the next group begins, so it needs no data field.
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        ' This cell has no binding, so the summary supplies all of its content: the row number
        ' within the current group.
        Me.TableCell().Summary = XrSummary1
        Me.TableCell().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        ' Cell widths come from each cell's Weight as a share of the row's total weight. This row
        ' sums to about 2.4806 and the header row in TableTwo to about 2.5984, but each matching
        ' pair has the same share. For example, 0.10399 / 2.4806 and 0.10893 / 2.5984 are both
        ' about 0.0419, so both first columns come out about 93.6 wide on a table about 2233.7
        ' wide. Change weights in both rows together, keeping the shares equal, or the headings
        ' stop lining up with the data columns.
        Me.TableCell().Weight = 0.1039919797114225R
        '
        'TableCellTwo
        '
        Me.TableCellTwo().CanGrow = False
        Me.TableCellTwo().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrder.SOD_ItemDesc", "{0:dd/MM/yyyy}")})
        Me.TableCellTwo().Dpi = 254.0!
        Me.TableCellTwo().Name = "ItemDesc"
        Me.TableCellTwo().StylePriority.UseTextAlignment = False
        Me.TableCellTwo().Text = "ItemDesc"
        Me.TableCellTwo().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TableCellTwo().Weight = 0.25452901879466033R
        '
        'TableCellThree
        '
        Me.TableCellThree().CanGrow = False
        Me.TableCellThree().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrder.SOD_ItemNo")})
        Me.TableCellThree().Dpi = 254.0!
        Me.TableCellThree().Name = "QTY"
        Me.TableCellThree().Text = "QTY"
        Me.TableCellThree().Weight = 0.48777483535506794R
        '
        'TableCellFour
        '
        Me.TableCellFour().CanGrow = False
        Me.TableCellFour().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Address4")})
        Me.TableCellFour().Dpi = 254.0!
        Me.TableCellFour().Name = "UMO"
        Me.TableCellFour().Text = "UMO"
        Me.TableCellFour().Weight = 0.7036885388216387R
        '
        'TableCellFive
        '
        Me.TableCellFive().CanGrow = False
        ' Currency cells are right-aligned, so amounts of different lengths line up on their right
        ' edge under the right-aligned headings above.
        Me.TableCellFive().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.BeginQuantity", "{0:c} ")})
        Me.TableCellFive().Dpi = 254.0!
        Me.TableCellFive().Name = "Price"
        Me.TableCellFive().StylePriority.UseTextAlignment = False
        Me.TableCellFive().Text = "Price"
        Me.TableCellFive().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCellFive().Weight = 0.2966154356712398R
        '
        'TableCellSix
        '
        Me.TableCellSix().CanGrow = False
        Me.TableCellSix().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.Income", "{0:c} ")})
        Me.TableCellSix().Dpi = 254.0!
        Me.TableCellSix().Name = "Linetotal1"
        Me.TableCellSix().StylePriority.UseTextAlignment = False
        Me.TableCellSix().Text = "Linetotal1"
        Me.TableCellSix().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCellSix().Weight = 0.3095998346246639R
        '
        'TableCellSeven
        '
        Me.TableCellSeven().CanGrow = False
        ' This cell has both a bound field and a Sum summary. The summary adds up the values of
        ' the bound field.
        Me.TableCellSeven().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_ABN", "{0:c} ")})
        Me.TableCellSeven().Dpi = 254.0!
        Me.TableCellSeven().Name = "XrTableCell11"
        Me.TableCellSeven().StylePriority.UseTextAlignment = False
        ' A Group-running summary placed in a detail row prints the sum so far within the current
        ' group, so each row shows a cumulative figure rather than only its own value.
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        ' Because this summary is set to Running Group, a new order's first item row starts the
        ' sum again.
        Me.TableCellSeven().Summary = XrSummary2
        Me.TableCellSeven().Text = "XrTableCell11"
        Me.TableCellSeven().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCellSeven().Weight = 0.3244158192286277R
        '
        'TableTwo
        '
        Me.TableTwo().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        ' A light gray fill marks the heading row. It takes effect only because UseBackColor is
        ' turned off below.
        Me.TableTwo().BackColor = System.Drawing.Color.LightGray
        ' The header table leaves out its bottom border because Table directly below draws a top
        ' border on the same edge. This avoids a doubled line.
        Me.TableTwo().Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.TableTwo().Dpi = 254.0!
        ' Headings use 12 pt bold. The data cells below set no font and inherit one from their
        ' container.
        Me.TableTwo().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        ' The header table starts at 267.2293, 0.0012 left of the data table's 267.2305. The
        ' difference is far too small to show in print.
        Me.TableTwo().LocationFloat = New DevExpress.Utils.PointFloat(267.2293!, 0.0!)
        Me.TableTwo().Name = "XrTable2"
        Me.TableTwo().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRowTwo()})
        Me.TableTwo().SizeF = New System.Drawing.SizeF(2233.709!, 60.85409!)
        Me.TableTwo().StylePriority.UseBackColor = False
        Me.TableTwo().StylePriority.UseBorders = False
        Me.TableTwo().StylePriority.UseFont = False
        Me.TableTwo().StylePriority.UseTextAlignment = False
        ' Heading cells that set no alignment of their own take top-left from here. That covers
        ' the first four headings.
        Me.TableTwo().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TableRowTwo
        '
        Me.TableRowTwo().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCellEight(), Me.TableCellNine(), Me.TableCellTen(), Me.TableCellEleven(), Me.TableCellTwelve(), Me.TableCellThirteen(), Me.TableCellFourteen()})
        Me.TableRowTwo().Dpi = 254.0!
        Me.TableRowTwo().Name = "XrTableRow2"
        Me.TableRowTwo().Weight = 1.0R
        '
        'TableCellEight
        '
        Me.TableCellEight().CanGrow = False
        Me.TableCellEight().Dpi = 254.0!
        Me.TableCellEight().Name = "XrTableCell2"
        Me.TableCellEight().Text = "Item No"
        Me.TableCellEight().Weight = 0.10892779962988045R
        '
        'TableCellNine
        '
        Me.TableCellNine().CanGrow = False
        Me.TableCellNine().Dpi = 254.0!
        Me.TableCellNine().Name = "Vat"
        Me.TableCellNine().Text = "Vat"
        ' As a worked pair, 0.26661 / 2.5984 and 0.25453 / 2.4806 are both about 0.1026. This
        ' heading and the second data column are therefore each about 229.2 wide.
        Me.TableCellNine().Weight = 0.26660977162394156R
        '
        'TableCellTen
        '
        Me.TableCellTen().CanGrow = False
        Me.TableCellTen().Dpi = 254.0!
        Me.TableCellTen().Name = "XrLabel2"
        Me.TableCellTen().Text = "XrLabel2"
        ' As a worked pair, 0.51093 / 2.5984 and 0.48777 / 2.4806 are both about 0.1966, which
        ' gives about 439.2 of the table's 2233.7 width.
        Me.TableCellTen().Weight = 0.5109263989273276R
        '
        'TableCellEleven
        '
        Me.TableCellEleven().CanGrow = False
        Me.TableCellEleven().Dpi = 254.0!
        Me.TableCellEleven().Name = "CompanyName"
        Me.TableCellEleven().Text = "CompanyName"
        Me.TableCellEleven().Weight = 0.7370878344690909R
        '
        'TableCellTwelve
        '
        Me.TableCellTwelve().CanGrow = False
        Me.TableCellTwelve().Dpi = 254.0!
        Me.TableCellTwelve().Name = "Total"
        Me.TableCellTwelve().StylePriority.UseTextAlignment = False
        Me.TableCellTwelve().Text = "Total"
        ' Right alignment here matches the right-aligned price cell in the same column of the data
        ' row, so the heading sits over its amounts. The last two headings follow the same rule.
        Me.TableCellTwelve().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCellTwelve().Weight = 0.31069381162079984R
        '
        'TableCellThirteen
        '
        Me.TableCellThirteen().CanGrow = False
        Me.TableCellThirteen().Dpi = 254.0!
        Me.TableCellThirteen().Name = "XrTableCell28"
        Me.TableCellThirteen().StylePriority.UseTextAlignment = False
        Me.TableCellThirteen().Text = "SA Tax Total"
        Me.TableCellThirteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCellThirteen().Weight = 0.3242945463073576R
        '
        'TableCellFourteen
        '
        Me.TableCellFourteen().CanGrow = False
        Me.TableCellFourteen().Dpi = 254.0!
        Me.TableCellFourteen().Name = "XrTableCell29"
        Me.TableCellFourteen().StylePriority.UseTextAlignment = False
        Me.TableCellFourteen().Text = "Invoice Total"
        Me.TableCellFourteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCellFourteen().Weight = 0.3398140169542876R
        '
        'GroupHeader
        '
        Me.GroupHeader().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LabelFive(), Me.Panel()})
        Me.GroupHeader().Dpi = 254.0!
        ' The header is 92.60416 tall, and its tallest content, the panel, ends at 71.43751. That
        ' leaves about 21.2 of space above the item table.
        Me.GroupHeader().HeightF = 92.60416!
        Me.GroupHeader().Name = "GroupHeader1"
        '
        'TitleLabel
        '
        Me.LabelFive().Dpi = 254.0!
        ' At 16 pt bold underlined, this is the largest text in the report. That is why the label
        ' is 66.14584 tall, more than the 55.5625 header rows.
        Me.LabelFive().Font = New System.Drawing.Font("Courier New", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        ' The title ends at X about 1442.9 (692.76 + 750.12), just left of the panel at 1479.3, so
        ' the two do not overlap in the group header.
        Me.LabelFive().LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 1.458325!)
        Me.LabelFive().Name = "XrLabel4"
        Me.LabelFive().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelFive().SizeF = New System.Drawing.SizeF(750.124!, 66.14584!)
        Me.LabelFive().StylePriority.UseFont = False
        Me.LabelFive().StylePriority.UseTextAlignment = False
        Me.LabelFive().Text = "PICKING LIST"
        Me.LabelFive().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'Panel
        '
        Me.Panel().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Panel().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LabelThirtyTwo(), Me.LabelThirtyThree(), Me.LabelThirtyFour(), Me.LabelThirtyOne()})
        Me.Panel().Dpi = 254.0!
        ' Controls inside the panel use positions relative to the panel, not the band. The widest
        ' reach is LabelThirtyFour at 448.92 + 201.64, about 650.56, which fits the panel's
        ' 675.561 width.
        Me.Panel().LocationFloat = New DevExpress.Utils.PointFloat(1479.325!, 0.0!)
        Me.Panel().Name = "XrPanel1"
        ' The panel is 71.43751 tall. Its labels sit at Y 15.875 with height 42.33334, ending at
        ' about 58.21, which leaves about 13.2 of border space below them.
        Me.Panel().SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.Panel().StylePriority.UseBorders = False
        '
        'LabelThirtyTwo
        '
        Me.LabelThirtyTwo().Borders = DevExpress.XtraPrinting.BorderSide.None
        ' CanGrow off keeps a long formatted date from pushing this label taller than the panel.
        Me.LabelThirtyTwo().CanGrow = False
        ' The binding format applies dd/MM/yyyy to the hidden Date parameter. The binding holds
        ' the Parameter object itself, so that object must also be in the report's Parameters
        ' collection.
        Me.LabelThirtyTwo().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Parameter(), "Text", "{0:dd/MM/yyyy}")})
        Me.LabelThirtyTwo().Dpi = 254.0!
        Me.LabelThirtyTwo().Font = New System.Drawing.Font("Courier New", 10.0!)
        ' Inside the panel the four labels form two caption and date pairs. The first caption ends
        ' at about 121.58, its date runs from 126.02 to 322.44, the second caption runs from
        ' 346.03 to 444.49, and the second date starts at 448.92. Each caption sits about 4.4 left
        ' of its date.
        Me.LabelThirtyTwo().LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.LabelThirtyTwo().Name = "XrLabel1"
        Me.LabelThirtyTwo().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelThirtyTwo().SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.LabelThirtyTwo().StylePriority.UseBorders = False
        Me.LabelThirtyTwo().StylePriority.UseFont = False
        Me.LabelThirtyTwo().Text = "XrLabel22"
        '
        'Parameter
        '
        Me.Parameter().Description = "HeaderName"
        ' Code that sets this parameter looks it up by this Name string, not by the accessor.
        ' Renaming it breaks that lookup without any compile error.
        Me.Parameter().Name = "HeaderName"
        ' The type is Date, so the dd/MM/yyyy format in the bound label formats a date value.
        Me.Parameter().Type = GetType(Date)
        ' New Date(0L) is DateTime.MinValue, the zero-tick date. The parameter is hidden and never
        ' requested, so that date is what the header prints unless code sets a real value first.
        Me.Parameter().Value = New Date(CType(0, Long))
        Me.Parameter().Visible = False
        '
        'LabelThirtyThree
        '
        Me.LabelThirtyThree().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelThirtyThree().Dpi = 254.0!
        Me.LabelThirtyThree().LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.LabelThirtyThree().Name = "XrLabel11212"
        Me.LabelThirtyThree().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelThirtyThree().SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.LabelThirtyThree().StylePriority.UseBorders = False
        Me.LabelThirtyThree().Text = "Invoice Date"
        '
        'LabelThirtyFour
        '
        Me.LabelThirtyFour().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelThirtyFour().CanGrow = False
        ' The second date label binds ParameterTwo in the same way the first binds Parameter, with
        ' the same format, so both dates in the panel print alike.
        Me.LabelThirtyFour().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ParameterTwo(), "Text", "{0:dd/MM/yyyy}")})
        Me.LabelThirtyFour().Dpi = 254.0!
        Me.LabelThirtyFour().Font = New System.Drawing.Font("Courier New", 10.0!)
        Me.LabelThirtyFour().LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.LabelThirtyFour().Name = "XrLabel11213"
        Me.LabelThirtyFour().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelThirtyFour().SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.LabelThirtyFour().StylePriority.UseBorders = False
        Me.LabelThirtyFour().StylePriority.UseFont = False
        Me.LabelThirtyFour().Text = "XrLabel11213"
        '
        'ParameterTwo
        '
        Me.ParameterTwo().Description = "Header2"
        ' As with Parameter, code finds this parameter by the Name string, so this text must not
        ' change unless every lookup changes with it.
        Me.ParameterTwo().Name = "Header2"
        Me.ParameterTwo().Type = GetType(Date)
        ' The default is the same zero-tick date as the first parameter, so both panel dates print
        ' that value until they are set.
        Me.ParameterTwo().Value = New Date(CType(0, Long))
        ' Hidden like the first parameter, this one never appears in a parameter panel.
        Me.ParameterTwo().Visible = False
        '
        'LabelThirtyOne
        '
        Me.LabelThirtyOne().Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.LabelThirtyOne().Dpi = 254.0!
        Me.LabelThirtyOne().LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.LabelThirtyOne().Name = "XrLabel3"
        Me.LabelThirtyOne().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelThirtyOne().SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.LabelThirtyOne().StylePriority.UseBorders = False
        Me.LabelThirtyOne().Text = "Customer"
        '
        'GroupFooter
        '
        Me.GroupFooter().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LabelThree(), Me.LabelFour(), Me.LabelTwo(), Me.Line(), Me.Label()})
        Me.GroupFooter().Dpi = 254.0!
        ' The footer is 124.3542 tall, and its boxes span Y 37.04167 to about 99.35. That leaves
        ' about 25 units below the totals before the next band.
        Me.GroupFooter().HeightF = 124.3542!
        Me.GroupFooter().Name = "GroupFooter1"
        '
        'LabelThree
        '
        Me.LabelThree().BackColor = System.Drawing.Color.LightGray
        Me.LabelThree().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        ' The summary set on this label below adds up the bound field over the group's rows. The
        ' static Text is only placeholder content.
        Me.LabelThree().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_ABN")})
        Me.LabelThree().Dpi = 254.0!
        Me.LabelThree().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ' This box runs from 1991.855 to about 2280.75 (1991.855 + 288.897). That is the right end
        ' of the three touching total boxes.
        Me.LabelThree().LocationFloat = New DevExpress.Utils.PointFloat(1991.855!, 37.04167!)
        Me.LabelThree().Name = "Customer REF"
        Me.LabelThree().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelThree().SizeF = New System.Drawing.SizeF(288.897!, 62.31249!)
        Me.LabelThree().StylePriority.UseBackColor = False
        Me.LabelThree().StylePriority.UseBorders = False
        Me.LabelThree().StylePriority.UseFont = False
        Me.LabelThree().StylePriority.UseTextAlignment = False
        ' With Running Group, the figure in a group footer is the total for that group only. The
        ' currency format "c" follows the current culture and adds one trailing space.
        XrSummary3.FormatString = "{0:c} "
        ' IgnoreNullValues leaves rows with a null field out of the calculation instead of failing
        ' or counting them.
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.LabelThree().Summary = XrSummary3
        Me.LabelThree().Text = "Customer REF"
        Me.LabelThree().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'LabelFour
        '
        Me.LabelFour().BackColor = System.Drawing.Color.LightGray
        Me.LabelFour().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.LabelFour().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.BeginQuantity")})
        Me.LabelFour().Dpi = 254.0!
        Me.LabelFour().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ' The three total boxes touch edge to edge. LabelFour ends at about 1713.07, where Label
        ' starts, and Label ends at about 1991.855, where LabelThree starts.
        Me.LabelFour().LocationFloat = New DevExpress.Utils.PointFloat(1445.978!, 37.04167!)
        Me.LabelFour().Name = "InvoiceNumber"
        Me.LabelFour().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelFour().SizeF = New System.Drawing.SizeF(267.0923!, 62.31249!)
        Me.LabelFour().StylePriority.UseBackColor = False
        Me.LabelFour().StylePriority.UseBorders = False
        Me.LabelFour().StylePriority.UseFont = False
        Me.LabelFour().StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:c} "
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.LabelFour().Summary = XrSummary4
        Me.LabelFour().Text = "InvoiceNumber"
        Me.LabelFour().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'LabelTwo
        '
        Me.LabelTwo().Dpi = 254.0!
        ' This caption is bold at 12 pt and has no binding. It spans 1008.213 to about 1402.44,
        ' ending about 43.5 left of the first total box.
        Me.LabelTwo().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTwo().LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 37.04167!)
        Me.LabelTwo().Name = "XrLabel31"
        Me.LabelTwo().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelTwo().SizeF = New System.Drawing.SizeF(394.2292!, 62.31249!)
        Me.LabelTwo().StylePriority.UseFont = False
        Me.LabelTwo().Text = "Author Deny Sale."
        '
        'Line
        '
        Me.Line().Dpi = 254.0!
        Me.Line().LineWidth = 3.0!
        ' The rule spans X about 1428.75 to 2291.29, covering the three total boxes below it,
        ' which run from 1445.98 to about 2280.75.
        Me.Line().LocationFloat = New DevExpress.Utils.PointFloat(1428.75!, 18.52083!)
        Me.Line().Name = "XrLine2"
        Me.Line().SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        '
        'Label
        '
        Me.Label().BackColor = System.Drawing.Color.LightGray
        Me.Label().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        ' Like the other two totals, this box sums its bound field over the current group, with
        ' the currency format and null rule set below.
        Me.Label().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.Income")})
        Me.Label().Dpi = 254.0!
        Me.Label().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label().LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 37.04167!)
        Me.Label().Name = "XrLabel5"
        Me.Label().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.Label().SizeF = New System.Drawing.SizeF(278.7842!, 62.31249!)
        Me.Label().StylePriority.UseBackColor = False
        Me.Label().StylePriority.UseBorders = False
        Me.Label().StylePriority.UseFont = False
        Me.Label().StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:c} "
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.Label().Summary = XrSummary5
        Me.Label().Text = "XrLabel5"
        Me.Label().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailReportTwo
        '
        Me.DetailReportTwo().Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTwo(), Me.GroupHeaderThree(), Me._groupFooter2})
        ' This data member is resolved under the enclosing detail report's data member, not at the
        ' report's top level.
        Me.DetailReportTwo().DataMember = "ckn_Customer"
        Me.DetailReportTwo().Dpi = 254.0!
        ' This is the only detail report inside its parent, so level 0 is the only level in use at
        ' this depth.
        Me.DetailReportTwo().Level = 0
        Me.DetailReportTwo().Name = "GroupFooter2"
        ' The same empty-source rule applies here. If there are no rows under this data member,
        ' its column headings and footer totals are not printed either.
        Me.DetailReportTwo().ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        Me.DetailReportTwo().ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'DetailTwo
        '
        Me.DetailTwo().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TableThree()})
        Me.DetailTwo().Dpi = 254.0!
        Me.DetailTwo().HeightF = 52.91667!
        Me.DetailTwo().Name = "Detail2"
        '
        'TableThree
        '
        Me.TableThree().AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        ' Gray borders are set here and on the nested heading table, so both parts of the nested
        ' block share one border colour.
        Me.TableThree().BorderColor = System.Drawing.Color.Gray
        Me.TableThree().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TableThree().Dpi = 254.0!
        ' The table starts at X 50.27205, and the nested heading table starts at 50.271. Their
        ' widths differ by only 0.001, so the columns line up.
        Me.TableThree().LocationFloat = New DevExpress.Utils.PointFloat(50.27205!, 0.0!)
        Me.TableThree().Name = "XrTable3"
        Me.TableThree().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRowThree()})
        Me.TableThree().SizeF = New System.Drawing.SizeF(2729.593!, 52.91667!)
        Me.TableThree().StylePriority.UseBorderColor = False
        Me.TableThree().StylePriority.UseBorders = False
        '
        'TableRowThree
        '
        Me.TableRowThree().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TableCellFifteen(), Me.TableCellSixteen(), Me.TableCellSeventeen(), Me._footerCell5, Me.TableCellEighteen(), Me._footerCell1, Me._footerCell3, Me._footerCell6, Me._footerCell7, Me._footerCell8, Me._footerCell9, Me.TableCellNineteen()})
        Me.TableRowThree().Dpi = 254.0!
        Me.TableRowThree().Name = "XrTableRow3"
        Me.TableRowThree().Weight = 1.0R
        '
        'TableCellFifteen
        '
        Me.TableCellFifteen().CanGrow = False
        Me.TableCellFifteen().Dpi = 254.0!
        Me.TableCellFifteen().Name = "XrTableCell3"
        Me.TableCellFifteen().StylePriority.UseTextAlignment = False
        ' This is the same per-group row numbering as the first item table. It numbers this nested
        ' table's rows independently of the outer one.
        XrSummary6.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        ' The cell has no binding, so this record number is its whole content.
        Me.TableCellFifteen().Summary = XrSummary6
        Me.TableCellFifteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        ' This row and the header row in TableFour hold their columns in line the same way as the
        ' tables above. Here the weights sum to about 2.8654 against 3.0014, and each pair gives
        ' the same share. For example, 0.10399 / 2.8654 and 0.10893 / 3.0014 are both about
        ' 0.0363, which is about 99.1 on a table about 2729.6 wide. Both tables also start at X
        ' about 50.27 with the same width, so an edit to one cell's weight needs the matching edit
        ' in TableRowFour.
        Me.TableCellFifteen().Weight = 0.1039919797114225R
        '
        'TableCellSixteen
        '
        Me.TableCellSixteen().CanGrow = False
        Me.TableCellSixteen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrderDetail.PurchaseQty")})
        Me.TableCellSixteen().Dpi = 254.0!
        Me.TableCellSixteen().Name = "QtyInvoiced"
        Me.TableCellSixteen().StylePriority.UseTextAlignment = False
        Me.TableCellSixteen().Text = "QtyInvoiced"
        Me.TableCellSixteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        ' As a worked pair, 0.21433 / 2.8654 and 0.2245 / 3.0014 are both about 0.0748. This
        ' column and its heading are therefore each about 204.2 wide on the 2729.6 table.
        Me.TableCellSixteen().Weight = 0.21432603401642578R
        '
        'TableCellSeventeen
        '
        Me.TableCellSeventeen().CanGrow = False
        Me.TableCellSeventeen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "")})
        Me.TableCellSeventeen().Dpi = 254.0!
        Me.TableCellSeventeen().Name = "XrTableCell8"
        Me.TableCellSeventeen().Text = "XrTableCell8"
        ' As a worked pair, 0.99542 / 2.8654 and 1.04267 / 3.0014 are both about 0.3474. This
        ' makes it the widest column, about 948.3 units.
        Me.TableCellSeventeen().Weight = 0.9954226588528614R
        '
        'GetFooterCell5
        '
        Me._footerCell5.CanGrow = False
        Me._footerCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "")})
        Me._footerCell5.Dpi = 254.0!
        Me._footerCell5.Name = "XrTableCell4"
        Me._footerCell5.StylePriority.UseTextAlignment = False
        Me._footerCell5.Text = "XrTableCell4"
        Me._footerCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me._footerCell5.Weight = 0.12330180398508495R
        '
        'TableCellEighteen
        '
        Me.TableCellEighteen().CanGrow = False
        Me.TableCellEighteen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "", "")})
        Me.TableCellEighteen().Dpi = 254.0!
        Me.TableCellEighteen().Name = "XrTableCell5"
        Me.TableCellEighteen().StylePriority.UseTextAlignment = False
        Me.TableCellEighteen().Text = "XrTableCell5"
        Me.TableCellEighteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TableCellEighteen().Weight = 0.17961908466483578R
        '
        'GetFooterCell1
        '
        Me._footerCell1.CanGrow = False
        Me._footerCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "", "")})
        Me._footerCell1.Dpi = 254.0!
        Me._footerCell1.Name = "XrTableCell6"
        Me._footerCell1.StylePriority.UseTextAlignment = False
        Me._footerCell1.Text = "XrTableCell6"
        Me._footerCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._footerCell1.Weight = 0.1997457230538337R
        '
        'GetFooterCell3
        '
        Me._footerCell3.CanGrow = False
        Me._footerCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "", "")})
        Me._footerCell3.Dpi = 254.0!
        Me._footerCell3.Name = "XrTableCell7"
        Me._footerCell3.StylePriority.UseTextAlignment = False
        Me._footerCell3.Text = "XrTableCell7"
        Me._footerCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._footerCell3.Weight = 0.2368992140793199R
        '
        'GetFooterCell6
        '
        Me._footerCell6.CanGrow = False
        Me._footerCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "", "{0:c} ")})
        Me._footerCell6.Dpi = 254.0!
        Me._footerCell6.Name = "XrTableCell9"
        Me._footerCell6.StylePriority.UseTextAlignment = False
        Me._footerCell6.Text = "XrTableCell9"
        Me._footerCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._footerCell6.Weight = 0.14038487739451844R
        '
        'GetFooterCell7
        '
        Me._footerCell7.CanGrow = False
        Me._footerCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrder.CAMB_Branch", "{0:c} ")})
        Me._footerCell7.Dpi = 254.0!
        Me._footerCell7.Name = "XrTableCell10"
        Me._footerCell7.StylePriority.UseTextAlignment = False
        Me._footerCell7.Text = "XrTableCell10"
        Me._footerCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._footerCell7.Weight = 0.16260362561992722R
        '
        'GetFooterCell8
        '
        Me._footerCell8.CanGrow = False
        Me._footerCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "", "")})
        Me._footerCell8.Dpi = 254.0!
        Me._footerCell8.Name = "XrTableCell12"
        Me._footerCell8.StylePriority.UseTextAlignment = False
        Me._footerCell8.Text = "XrTableCell12"
        Me._footerCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        ' This column's share is about 0.0330 (0.09468 / 2.8654), the same as its heading's
        ' 0.09917 / 3.0014, so it is the narrowest column at about 90.2 units.
        Me._footerCell8.Weight = 0.09468043625727032R
        '
        'GetFooterCell9
        '
        Me._footerCell9.CanGrow = False
        Me._footerCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Address", "{0:c} ")})
        Me._footerCell9.Dpi = 254.0!
        Me._footerCell9.Name = "XrTableCell13"
        Me._footerCell9.StylePriority.UseTextAlignment = False
        Me._footerCell9.Text = "XrTableCell13"
        Me._footerCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me._footerCell9.Weight = 0.1780399738571209R
        '
        'TableCellNineteen
        '
        Me.TableCellNineteen().CanGrow = False
        Me.TableCellNineteen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.Income", "{0:c} ")})
        Me.TableCellNineteen().Dpi = 254.0!
        Me.TableCellNineteen().Name = "Income"
        Me.TableCellNineteen().StylePriority.UseTextAlignment = False
        ' This summary sets Func to Sum but sets no Running mode. It keeps the library default,
        ' unlike the Group-running summaries elsewhere in this method.
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.Sum
        Me.TableCellNineteen().Summary = XrSummary7
        Me.TableCellNineteen().Text = "Income"
        Me.TableCellNineteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        ' As a worked pair, 0.23637 / 2.8654 and 0.24758 / 3.0014 are both about 0.0825. That
        ' makes the last column about 225.2 wide, ending at the table's right edge near 2779.9.
        Me.TableCellNineteen().Weight = 0.23636603200546677R
        '
        'GroupHeaderThree
        '
        Me.GroupHeaderThree().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._footerTopLine, Me.TableFour()})
        Me.GroupHeaderThree().Dpi = 254.0!
        ' The header is 124.3542 tall. The heading table spans Y 25 to about 122.9 (24.99993 +
        ' 97.89567), leaving about 1.5 before the nested rows start.
        Me.GroupHeaderThree().HeightF = 124.3542!
        Me.GroupHeaderThree().Name = "GroupHeader3"
        '
        'GetFooterTopLine
        '
        Me._footerTopLine.Dpi = 254.0!
        ' This dash-dot rule near the top of the group header pairs with GetFooterBottomLine near
        ' the bottom of GetGroupFooter, framing each nested block.
        Me._footerTopLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me._footerTopLine.LineWidth = 3.0!
        ' The rule runs from X 5.29 to about 2794.0, which is wider than the tables. It frames the
        ' whole nested block and stays within the 2799 printable width.
        Me._footerTopLine.LocationFloat = New DevExpress.Utils.PointFloat(5.291667!, 7.9375!)
        Me._footerTopLine.Name = "XrLine1"
        Me._footerTopLine.SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        '
        'TableFour
        '
        Me.TableFour().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        ' A transparent background lets the page show through, unlike the gray heading row of the
        ' outer item table.
        Me.TableFour().BackColor = System.Drawing.Color.Transparent
        Me.TableFour().BorderColor = System.Drawing.Color.Gray
        ' The same rule applies here: no bottom border, because TableThree in the following detail
        ' rows draws its own top edge.
        Me.TableFour().Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.TableFour().Dpi = 254.0!
        ' Headings here use 10 pt bold italic. That is smaller than the outer table's 12 pt bold
        ' headings, so the nested block reads as subordinate.
        Me.TableFour().Font = New System.Drawing.Font("Courier New", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.TableFour().LocationFloat = New DevExpress.Utils.PointFloat(50.271!, 24.99993!)
        Me.TableFour().Name = "XrTable4"
        Me.TableFour().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TableRowFour()})
        ' At 97.89567, the heading row is nearly twice the 52.91667 data row. That gives room for
        ' the multiline heading cell.
        Me.TableFour().SizeF = New System.Drawing.SizeF(2729.594!, 97.89567!)
        Me.TableFour().StylePriority.UseBackColor = False
        Me.TableFour().StylePriority.UseBorderColor = False
        Me.TableFour().StylePriority.UseBorders = False
        Me.TableFour().StylePriority.UseFont = False
        Me.TableFour().StylePriority.UseTextAlignment = False
        Me.TableFour().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TableRowFour
        '
        Me.TableRowFour().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me._detailCell12, Me._detailCell22, Me._detailCell32, Me._footerCell10, Me._detailCell42, Me._footerCell2, Me._footerCell4, Me._footerCell11, Me._footerCell12, Me._footerCell13, Me._footerCell14, Me._detailCell52})
        Me.TableRowFour().Dpi = 254.0!
        Me.TableRowFour().Name = "XrTableRow4"
        Me.TableRowFour().Weight = 1.0R
        '
        'GetDetailCell1
        '
        Me._detailCell12.CanGrow = False
        Me._detailCell12.Dpi = 254.0!
        Me._detailCell12.Name = "XrTableCell14"
        Me._detailCell12.StylePriority.UseTextAlignment = False
        Me._detailCell12.Text = "Item No"
        ' Heading cells here are centred both ways (MiddleCenter), so short headings sit in the
        ' middle of the tall row.
        Me._detailCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._detailCell12.Weight = 0.10892779962988045R
        '
        'GetDetailCell2
        '
        Me._detailCell22.CanGrow = False
        Me._detailCell22.Dpi = 254.0!
        Me._detailCell22.Name = "XrTableCell16"
        Me._detailCell22.StylePriority.UseTextAlignment = False
        Me._detailCell22.Text = "VatCode"
        Me._detailCell22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._detailCell22.Weight = 0.2244995803838031R
        '
        'GetDetailCell3
        '
        Me._detailCell32.CanGrow = False
        Me._detailCell32.Dpi = 254.0!
        Me._detailCell32.Name = "XrTableCell17"
        Me._detailCell32.StylePriority.UseTextAlignment = False
        Me._detailCell32.Text = "SOD_ItemDesc"
        Me._detailCell32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._detailCell32.Weight = 1.0426680532420463R
        '
        'GetFooterCell10
        '
        Me._footerCell10.CanGrow = False
        Me._footerCell10.Dpi = 254.0!
        Me._footerCell10.Name = "XrTableCell18"
        Me._footerCell10.StylePriority.UseTextAlignment = False
        Me._footerCell10.Text = "QtyInvoiced"
        Me._footerCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._footerCell10.Weight = 0.1291533608961022R
        '
        'GetDetailCell4
        '
        Me._detailCell42.CanGrow = False
        Me._detailCell42.Dpi = 254.0!
        Me._detailCell42.Name = "XrTableCell19"
        Me._detailCell42.StylePriority.UseTextAlignment = False
        Me._detailCell42.Text = "ckn_Assets"
        Me._detailCell42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._detailCell42.Weight = 0.18814508158450513R
        '
        'GetFooterCell2
        '
        Me._footerCell2.CanGrow = False
        Me._footerCell2.Dpi = 254.0!
        Me._footerCell2.Name = "XrTableCell20"
        Me._footerCell2.StylePriority.UseTextAlignment = False
        Me._footerCell2.Text = "UnitCost"
        Me._footerCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._footerCell2.Weight = 0.20922618480279187R
        '
        'GetFooterCell4
        '
        Me._footerCell4.CanGrow = False
        Me._footerCell4.Dpi = 254.0!
        ' This sets the same font as the table. With UseFont off, the cell's own setting is what
        ' applies.
        Me._footerCell4.Font = New System.Drawing.Font("Courier New", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        ' Multiline lets this cell break text over several lines, but CanGrow is off. Only the
        ' lines that fit in the header row's height of about 97.9 are shown.
        Me._footerCell4.Multiline = True
        Me._footerCell4.Name = "DeliveryAddress"
        Me._footerCell4.StylePriority.UseFont = False
        Me._footerCell4.StylePriority.UseTextAlignment = False
        Me._footerCell4.Text = "DeliveryAddress"
        Me._footerCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._footerCell4.Weight = 0.24814309900574272R
        '
        'GetFooterCell11
        '
        Me._footerCell11.CanGrow = False
        Me._footerCell11.Dpi = 254.0!
        Me._footerCell11.Name = "IGA_TOT"
        Me._footerCell11.StylePriority.UseTextAlignment = False
        Me._footerCell11.Text = "IGA_TOT"
        Me._footerCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._footerCell11.Weight = 0.14704765788404592R
        '
        'GetFooterCell12
        '
        Me._footerCell12.CanGrow = False
        Me._footerCell12.Dpi = 254.0!
        Me._footerCell12.Name = "VATNO"
        Me._footerCell12.StylePriority.UseTextAlignment = False
        Me._footerCell12.Text = "VATNO"
        Me._footerCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._footerCell12.Weight = 0.1703217561925144R
        '
        'GetFooterCell13
        '
        Me._footerCell13.CanGrow = False
        Me._footerCell13.Dpi = 254.0!
        Me._footerCell13.Name = "XrTableCell21"
        Me._footerCell13.StylePriority.UseTextAlignment = False
        ' This heading and the next have empty text. They leave two blank heading boxes over the
        ' two columns before the last one, while keeping their widths equal to the data cells
        ' below.
        Me._footerCell13.Text = ""
        Me._footerCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._footerCell13.Weight = 0.0991739664468318R
        '
        'GetFooterCell14
        '
        Me._footerCell14.CanGrow = False
        Me._footerCell14.Dpi = 254.0!
        Me._footerCell14.Name = "XrTableCell22"
        Me._footerCell14.StylePriority.UseTextAlignment = False
        Me._footerCell14.Text = ""
        Me._footerCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._footerCell14.Weight = 0.1864899633707845R
        '
        'GetDetailCell5
        '
        Me._detailCell52.CanGrow = False
        Me._detailCell52.Dpi = 254.0!
        Me._detailCell52.Name = "XrTableCell23"
        Me._detailCell52.StylePriority.UseTextAlignment = False
        Me._detailCell52.Text = "Del Date"
        Me._detailCell52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me._detailCell52.Weight = 0.24758471890771616R
        '
        '_groupFooter2
        '
        Me._groupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me._extraLabel2, Me._extraLabel1, Me._footerTitleLabel, Me._footerValueLabel, Me._nestedLine, Me._footerBottomLine})
        Me._groupFooter2.Dpi = 254.0!
        ' At 164.0417, this footer is taller than the outer group footer. It fits the rule at Y
        ' 19.7, boxes from 35.58 to about 97.9, and the dash-dot rule at about 128.19.
        Me._groupFooter2.HeightF = 164.0417!
        Me._groupFooter2.Name = "GroupFooter4"
        '
        'GetExtraLabel2
        '
        Me._extraLabel2.BackColor = System.Drawing.Color.LightGray
        Me._extraLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me._extraLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_SalesOrder.CAMB_Branch")})
        Me._extraLabel2.Dpi = 254.0!
        Me._extraLabel2.Font = New System.Drawing.Font("Courier New", 11.0!)
        ' This box starts at 2111.613, the same X as the right-hand page total in the top-level
        ' footer. It ends at about 2294.9 (2111.613 + 183.2915).
        Me._extraLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2111.613!, 35.58326!)
        Me._extraLabel2.Name = "VAT No"
        Me._extraLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._extraLabel2.SizeF = New System.Drawing.SizeF(183.2915!, 62.31249!)
        Me._extraLabel2.StylePriority.UseBackColor = False
        Me._extraLabel2.StylePriority.UseBorders = False
        Me._extraLabel2.StylePriority.UseFont = False
        Me._extraLabel2.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:c} "
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._extraLabel2.Summary = XrSummary8
        Me._extraLabel2.Text = "VAT No"
        Me._extraLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GetExtraLabel1
        '
        Me._extraLabel1.BackColor = System.Drawing.Color.LightGray
        Me._extraLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me._extraLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_Address")})
        Me._extraLabel1.Dpi = 254.0!
        Me._extraLabel1.Font = New System.Drawing.Font("Courier New", 11.0!)
        ' This box starts at 2366.276, about 71.4 right of the previous box's end near 2294.9, so
        ' these two boxes do not touch.
        Me._extraLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2366.276!, 35.58326!)
        Me._extraLabel1.Name = "Franchise="
        Me._extraLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._extraLabel1.SizeF = New System.Drawing.SizeF(177.6902!, 62.31249!)
        Me._extraLabel1.StylePriority.UseBackColor = False
        Me._extraLabel1.StylePriority.UseBorders = False
        Me._extraLabel1.StylePriority.UseFont = False
        Me._extraLabel1.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:c} "
        XrSummary9.IgnoreNullValues = True
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._extraLabel1.Summary = XrSummary9
        Me._extraLabel1.Text = "Franchise="
        Me._extraLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GetFooterTitleLabel
        '
        Me._footerTitleLabel.BackColor = System.Drawing.Color.LightGray
        Me._footerTitleLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me._footerTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.Income")})
        Me._footerTitleLabel.Dpi = 254.0!
        Me._footerTitleLabel.Font = New System.Drawing.Font("Courier New", 11.0!)
        ' This box ends at about 2779.865 (2543.967 + 235.8984), flush with TableThree's right
        ' edge. GetExtraLabel1 ends exactly where this box begins.
        Me._footerTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(2543.967!, 35.58326!)
        Me._footerTitleLabel.Name = "Customer Name"
        Me._footerTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._footerTitleLabel.SizeF = New System.Drawing.SizeF(235.8984!, 62.31249!)
        Me._footerTitleLabel.StylePriority.UseBackColor = False
        Me._footerTitleLabel.StylePriority.UseBorders = False
        Me._footerTitleLabel.StylePriority.UseFont = False
        Me._footerTitleLabel.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:c} "
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me._footerTitleLabel.Summary = XrSummary10
        Me._footerTitleLabel.Text = "Customer Name"
        Me._footerTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GetFooterValueLabel
        '
        Me._footerValueLabel.Dpi = 254.0!
        ' This caption is bold at 12 pt and has no binding. It spans 1713.071 to about 2062.32,
        ' ending before the first total box at 2111.613.
        Me._footerValueLabel.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        ' X 1713.071 is also where the middle total box of the outer group footer starts.
        Me._footerValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 35.58326!)
        Me._footerValueLabel.Name = "LocationLabel"
        Me._footerValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me._footerValueLabel.SizeF = New System.Drawing.SizeF(349.25!, 62.31249!)
        Me._footerValueLabel.StylePriority.UseFont = False
        ' This label has no binding, so the text assigned here prints as written after each nested
        ' run.
        Me._footerValueLabel.Text = "Order Line"
        '
        'GetSummaryLine
        '
        Me._nestedLine.Dpi = 254.0!
        Me._nestedLine.LineWidth = 3.0!
        ' The rule spans X about 1713.07 to 2772.0, starting at the same X as GetFooterValueLabel
        ' below it.
        Me._nestedLine.LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 19.70826!)
        Me._nestedLine.Name = "OrderIGA"
        ' At 1058.929 wide from 1713.071, the rule ends at 2772.0, the same right edge as the
        ' header block.
        Me._nestedLine.SizeF = New System.Drawing.SizeF(1058.929!, 5.291667!)
        '
        'GetFooterBottomLine
        '
        Me._footerBottomLine.Dpi = 254.0!
        ' A dash-dot style matches the top rule in the nested header, so the two frame lines look
        ' alike.
        Me._footerBottomLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me._footerBottomLine.LineWidth = 3.0!
        ' At Y about 128.19 this rule sits inside the footer's 164.0417 height. Its width of about
        ' 2788.7 from X 5.29 ends near 2794, within the 2799 printable width.
        Me._footerBottomLine.LocationFloat = New DevExpress.Utils.PointFloat(5.291667!, 128.1874!)
        Me._footerBottomLine.Name = "Chk"
        Me._footerBottomLine.SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        '
        'GroupHeaderTwo
        '
        Me.GroupHeaderTwo().Dpi = 254.0!
        ' At zero height this group header takes no space. Only GroupFooterTwo adds content at
        ' this level.
        Me.GroupHeaderTwo().HeightF = 0.0!
        Me.GroupHeaderTwo().Name = "GroupHeader4"
        '
        'GroupFooterTwo
        '
        Me.GroupFooterTwo().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LabelSix(), Me.LabelSeven(), Me.LabelEight(), Me.LabelNine(), Me.LineTwo()})
        Me.GroupFooterTwo().Dpi = 254.0!
        ' The footer is 137.5833 tall, and its boxes span Y 50.27 to about 112.58. That leaves
        ' about 25 units below them.
        Me.GroupFooterTwo().HeightF = 137.5833!
        Me.GroupFooterTwo().Name = "GroupFooter3"
        '
        'LabelSix
        '
        Me.LabelSix().BackColor = System.Drawing.Color.LightGray
        Me.LabelSix().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        ' This box sums its bound field over the rows printed on the current page, using the
        ' page-running mode set below.
        Me.LabelSix().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.BeginQuantity")})
        Me.LabelSix().Dpi = 254.0!
        Me.LabelSix().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        ' These boxes touch edge to edge: LabelSix ends near 1806.37 and LabelSeven ends near
        ' 2111.613, where LabelNine begins. LineTwo ends at about 2440.78, flush with LabelNine's
        ' right edge.
        Me.LabelSix().LocationFloat = New DevExpress.Utils.PointFloat(1496.945!, 50.27083!)
        Me.LabelSix().Name = "Start Date"
        Me.LabelSix().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelSix().SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.LabelSix().StylePriority.UseBackColor = False
        Me.LabelSix().StylePriority.UseBorders = False
        Me.LabelSix().StylePriority.UseFont = False
        Me.LabelSix().StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:c} "
        XrSummary11.IgnoreNullValues = True
        ' Running Page resets the total on every new page, unlike the group footers above, which
        ' reset per group. These three boxes therefore show only the rows printed on the current
        ' page.
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.LabelSix().Summary = XrSummary11
        Me.LabelSix().Text = "Start Date"
        Me.LabelSix().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'LabelSeven
        '
        Me.LabelSeven().BackColor = System.Drawing.Color.LightGray
        Me.LabelSeven().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.LabelSeven().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.Income")})
        Me.LabelSeven().Dpi = 254.0!
        Me.LabelSeven().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelSeven().LocationFloat = New DevExpress.Utils.PointFloat(1806.371!, 50.27083!)
        Me.LabelSeven().Name = "Completed Date"
        Me.LabelSeven().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelSeven().SizeF = New System.Drawing.SizeF(305.2421!, 62.31249!)
        Me.LabelSeven().StylePriority.UseBackColor = False
        Me.LabelSeven().StylePriority.UseBorders = False
        Me.LabelSeven().StylePriority.UseFont = False
        Me.LabelSeven().StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = "{0:c} "
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.LabelSeven().Summary = XrSummary12
        Me.LabelSeven().Text = "Completed Date"
        Me.LabelSeven().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'LabelEight
        '
        Me.LabelEight().Dpi = 254.0!
        Me.LabelEight().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        ' This caption has no binding. It spans 1146.342 to about 1447.97, ending about 49 left of
        ' the first page total at 1496.945.
        Me.LabelEight().LocationFloat = New DevExpress.Utils.PointFloat(1146.342!, 50.27083!)
        Me.LabelEight().Name = "XrLabel32"
        Me.LabelEight().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelEight().SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.LabelEight().StylePriority.UseFont = False
        Me.LabelEight().Text = "Sales Employee"
        '
        'LabelNine
        '
        Me.LabelNine().BackColor = System.Drawing.Color.LightGray
        Me.LabelNine().Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.LabelNine().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ckn_Customer.CUS_ABN")})
        Me.LabelNine().Dpi = 254.0!
        Me.LabelNine().Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelNine().LocationFloat = New DevExpress.Utils.PointFloat(2111.613!, 50.27083!)
        Me.LabelNine().Name = "Customer ABN"
        Me.LabelNine().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.LabelNine().SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.LabelNine().StylePriority.UseBackColor = False
        Me.LabelNine().StylePriority.UseBorders = False
        Me.LabelNine().StylePriority.UseFont = False
        Me.LabelNine().StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = "{0:c} "
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.LabelNine().Summary = XrSummary13
        Me.LabelNine().Text = "Customer ABN"
        Me.LabelNine().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'LineTwo
        '
        Me.LineTwo().Dpi = 254.0!
        Me.LineTwo().LineWidth = 3.0!
        ' The rule starts at 1477.071, about 19.9 left of the first box, and sits at Y 31.75,
        ' above the boxes at 50.27.
        Me.LineTwo().LocationFloat = New DevExpress.Utils.PointFloat(1477.071!, 31.75!)
        Me.LineTwo().Name = "XrLine3"
        Me.LineTwo().SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        '
        'PageFooter
        '
        Me.PageFooter().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo()})
        Me.PageFooter().Dpi = 254.0!
        ' The footer is 79.375 tall, and the date line ends at about 54.38 (14.47586 + 39.89915).
        Me.PageFooter().HeightF = 79.375!
        Me.PageFooter().Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo().Dpi = 254.0!
        ' This format uses dashes between the date parts, unlike the slashes in the panel dates.
        ' The leading words print as written before the value.
        Me.PageInfo().Format = "Date Printed {0:dd-MM-yyyy}"
        ' The date line spans 2397.125 to about 2698.75, within the 2799 printable width.
        Me.PageInfo().LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo().Name = "XrPageInfo1"
        Me.PageInfo().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo().SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo().StylePriority.UseTextAlignment = False
        Me.PageInfo().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ControlStyle
        '
        Me.ControlStyle().Name = "Font"
        '
        'BandLayoutReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportControl(), Me.TopMargin(), Me.BottomMargin(), Me.ReportHeader(), Me.ReportFooter(), Me.DetailReport(), Me.GroupHeaderTwo(), Me.GroupFooterTwo(), Me.PageFooter()})
        ' The top-level data member drives the Detail band. Together with the page break before
        ' that band, this means one page group per row of this member.
        Me.DataMember = "ckn_SalesOrder"
        ' The schema is read from this class's embedded resources under the key
        ' "$this.DataSourceSchema". It is what lets the data member paths above be resolved at
        ' design time.
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        ' This display name is set on the report object, apart from its class name.
        Me.DisplayName = "Customer Invoice"
        Me.Dpi = 254.0!
        Me.Landscape = True
        ' The Margins order is left, right, top, bottom. The printable width is 2969 - 101 - 69 =
        ' 2799 and the printable height is 2101 - 48 - 95 = 1958, both in tenths of a millimetre.
        ' Every control's X plus width must stay at or below 2799, or it runs into the right
        ' margin.
        Me.Margins = New System.Drawing.Printing.Margins(101, 69, 48, 95)
        ' Width 2969 by height 2101 is A4 turned sideways, 296.9 mm by 210.1 mm, matching
        ' Landscape and PaperKind below.
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        ' Both parameters are registered here so that the bindings in the group header resolve and
        ' code can find them by name.
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Parameter(), Me.ParameterTwo()})
        ' With ReportUnit in tenths of a millimetre and Dpi 254, one unit is 0.1 mm, because 254
        ' dots per inch is 10 per millimetre. Every control here sets Dpi to 254 so its
        ' LocationFloat and SizeF are read in that same unit.
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        ' No parameter prompt is shown. Both parameters are also hidden, so their values come only
        ' from code that sets them before the report is built. Unset values print as the default
        ' date given to them below.
        Me.RequestParameters = False
        ' Any scripts attached to report events are read as Visual Basic. This method attaches
        ' none.
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        ' 31.75 tenths of a millimetre is 3.175 mm, an eighth of an inch, and is used as the snap
        ' step when positioning controls.
        Me.SnapGridSize = 31.75!
        ' The single style is registered so that controls can refer to it. The StylePriority
        ' settings above decide whether its values are used.
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ControlStyle()})
        Me.Version = "20.2"
        ' These close the BeginInit calls made above. Only after this point do the tables lay out
        ' their cells using the final weights and sizes.
        CType(Me.Table(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableTwo(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableThree(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TableFour(), System.ComponentModel.ISupportInitialize).EndInit()
        ' This closes the report's own BeginInit, after all bands, parameters and styles are
        ' attached.
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
