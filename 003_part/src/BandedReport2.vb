Partial Public NotInheritable Class BandedReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BandedReport2))
        SetDetailBand1(New DevExpress.XtraReports.UI.DetailBand())
        SetXRLabel63(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel60(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel59(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel61(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel41(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel42(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel43(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel44(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel45(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel46(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel47(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel48(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel49(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel50(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel51(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel52(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel53(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel54(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel55(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel56(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel57(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLine58(New DevExpress.XtraReports.UI.XRLine())
        SetTopMarginBand2(New DevExpress.XtraReports.UI.TopMarginBand())
        SetBottomMarginBand3(New DevExpress.XtraReports.UI.BottomMarginBand())
        SetReportHeaderBand4(New DevExpress.XtraReports.UI.ReportHeaderBand())
        SetReportFooterBand5(New DevExpress.XtraReports.UI.ReportFooterBand())
        SetDetailReportBand6(New DevExpress.XtraReports.UI.DetailReportBand())
        SetDetailBand7(New DevExpress.XtraReports.UI.DetailBand())
        SetXRTable8(New DevExpress.XtraReports.UI.XRTable())
        SetXRTableRow9(New DevExpress.XtraReports.UI.XRTableRow())
        SetXRTableCell10(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell11(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell12(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell13(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell14(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell15(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell16(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTable18(New DevExpress.XtraReports.UI.XRTable())
        SetXRTableRow19(New DevExpress.XtraReports.UI.XRTableRow())
        SetXRTableCell20(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell21(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell22(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell23(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell24(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell25(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell26(New DevExpress.XtraReports.UI.XRTableCell())
        SetGroupHeaderBand17(New DevExpress.XtraReports.UI.GroupHeaderBand())
        SetXRLabel35(New DevExpress.XtraReports.UI.XRLabel())
        SetXRPanel72(New DevExpress.XtraReports.UI.XRPanel())
        SetXRLabel70(New DevExpress.XtraReports.UI.XRLabel())
        SetParameter68(New DevExpress.XtraReports.Parameters.Parameter())
        SetXRLabel69(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel67(New DevExpress.XtraReports.UI.XRLabel())
        SetParameter71(New DevExpress.XtraReports.Parameters.Parameter())
        SetXRLabel66(New DevExpress.XtraReports.UI.XRLabel())
        SetGroupFooterBand27(New DevExpress.XtraReports.UI.GroupFooterBand())
        SetXRLabel33(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel34(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel31(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLine32(New DevExpress.XtraReports.UI.XRLine())
        SetXRLabel30(New DevExpress.XtraReports.UI.XRLabel())
        SetSecondaryDetailReport(New DevExpress.XtraReports.UI.DetailReportBand())
        SetDetailBand(New DevExpress.XtraReports.UI.DetailBand())
        SetHeaderTable(New DevExpress.XtraReports.UI.XRTable())
        SetHeaderTableRow(New DevExpress.XtraReports.UI.XRTableRow())
        SetItemCellOne(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellTwo(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellThree(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellFour(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellFive(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellSix(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellSeven(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellEight(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellNine(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemCellTen(New DevExpress.XtraReports.UI.XRTableCell())
        SetGroupHeaderBand(New DevExpress.XtraReports.UI.GroupHeaderBand())
        SetItemTable(New DevExpress.XtraReports.UI.XRTable())
        SetItemTableRow(New DevExpress.XtraReports.UI.XRTableRow())
        SetItemRowCellOne(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellTwo(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellThree(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellFour(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellFive(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellSix(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellSeven(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellEight(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellNine(New DevExpress.XtraReports.UI.XRTableCell())
        SetItemRowCellTen(New DevExpress.XtraReports.UI.XRTableCell())
        SetNestedDetailReport(New DevExpress.XtraReports.UI.DetailReportBand())
        SetNestedDetailBand(New DevExpress.XtraReports.UI.DetailBand())
        SetXRTable73(New DevExpress.XtraReports.UI.XRTable())
        SetXRTableRow74(New DevExpress.XtraReports.UI.XRTableRow())
        SetXRTableCell75(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell76(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell77(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellFive(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellFour(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellOne(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellThree(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellSix(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellSeven(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellEight(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellNine(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellFifteen(New DevExpress.XtraReports.UI.XRTableCell())
        SetNestedGroupHeader(New DevExpress.XtraReports.UI.GroupHeaderBand())
        SetHeaderTopRule(New DevExpress.XtraReports.UI.XRLine())
        SetXRTable80(New DevExpress.XtraReports.UI.XRTable())
        SetXRTableRow81(New DevExpress.XtraReports.UI.XRTableRow())
        SetXRTableCell82(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell83(New DevExpress.XtraReports.UI.XRTableCell())
        SetXRTableCell84(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellTen(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderTitleCell(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellTwo(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellThirteen(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellEleven(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellTwelve(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellSixteen(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderRowCellFourteen(New DevExpress.XtraReports.UI.XRTableCell())
        SetHeaderValueCell(New DevExpress.XtraReports.UI.XRTableCell())
        SetNestedGroupFooter(New DevExpress.XtraReports.UI.GroupFooterBand())
        SetHeaderNoteLabel(New DevExpress.XtraReports.UI.XRLabel())
        SetHeaderSideRule(New DevExpress.XtraReports.UI.XRLine())
        SetHeaderCaptionLabel(New DevExpress.XtraReports.UI.XRLabel())
        SetHeaderFooterLabel(New DevExpress.XtraReports.UI.XRLabel())
        SetHeaderFooterNoteLabel(New DevExpress.XtraReports.UI.XRLabel())
        SetHeaderBottomRule(New DevExpress.XtraReports.UI.XRLine())
        SetGroupHeaderBand28(New DevExpress.XtraReports.UI.GroupHeaderBand())
        SetGroupFooterBand29(New DevExpress.XtraReports.UI.GroupFooterBand())
        SetXRLabel36(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel37(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel38(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLabel39(New DevExpress.XtraReports.UI.XRLabel())
        SetXRLine40(New DevExpress.XtraReports.UI.XRLine())
        SetPageFooterBand61(New DevExpress.XtraReports.UI.PageFooterBand())
        SetXRPageInfo62(New DevExpress.XtraReports.UI.XRPageInfo())
        SetXRControlStyle65(New DevExpress.XtraReports.UI.XRControlStyle())
        CType(GetXRTable8(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetXRTable18(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetHeaderTable(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetItemTable(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetXRTable73(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetXRTable80(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        GetDetailBand1().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRLabel63(), GetXRLabel60(), GetXRLabel59(), GetXRLabel61(), GetXRLabel41(), GetXRLabel42(), GetXRLabel43(), GetXRLabel44(), GetXRLabel45(), GetXRLabel46(), GetXRLabel47(), GetXRLabel48(), GetXRLabel49(), GetXRLabel50(), GetXRLabel51(), GetXRLabel52(), GetXRLabel53(), GetXRLabel54(), GetXRLabel55(), GetXRLabel56(), GetXRLabel57(), GetXRLine58()})
        GetDetailBand1().Dpi = 254.0!
        GetDetailBand1().HeightF = 263.3958!
        GetDetailBand1().Name = CallerVerifier.GetString2(-1142291141)
        GetDetailBand1().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        GetDetailBand1().PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        GetDetailBand1().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        GetXRLabel63().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373842))})
        GetXRLabel63().Dpi = 254.0!
        GetXRLabel63().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel63().LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        GetXRLabel63().Name = CallerVerifier.GetString2(-1144784218)
        GetXRLabel63().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel63().SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        GetXRLabel63().StylePriority.UseFont = False
        GetXRLabel63().Text = CallerVerifier.GetString2(-1144784218)
        GetXRLabel60().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel60().Dpi = 254.0!
        GetXRLabel60().LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        GetXRLabel60().Name = CallerVerifier.GetString2(-1144784202)
        GetXRLabel60().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel60().SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        GetXRLabel60().StylePriority.UseBorders = False
        GetXRLabel60().Text = CallerVerifier.GetString2(-1142092795)
        GetXRLabel59().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373399))})
        GetXRLabel59().Dpi = 254.0!
        GetXRLabel59().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel59().LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        GetXRLabel59().Name = CallerVerifier.GetString2(-1144180155)
        GetXRLabel59().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel59().SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        GetXRLabel59().StylePriority.UseFont = False
        GetXRLabel59().Text = CallerVerifier.GetString2(-1144180155)
        GetXRLabel61().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel61().Dpi = 254.0!
        GetXRLabel61().LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        GetXRLabel61().Name = CallerVerifier.GetString2(-1144784320)
        GetXRLabel61().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel61().SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        GetXRLabel61().StylePriority.UseBorders = False
        GetXRLabel61().Text = CallerVerifier.GetString2(-1142276897)
        GetXRLabel41().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373428))})
        GetXRLabel41().Dpi = 254.0!
        GetXRLabel41().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel41().LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        GetXRLabel41().Name = CallerVerifier.GetString2(-1144784366)
        GetXRLabel41().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel41().SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        GetXRLabel41().StylePriority.UseFont = False
        GetXRLabel41().Text = CallerVerifier.GetString2(-1144784366)
        GetXRLabel42().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel42().Dpi = 254.0!
        GetXRLabel42().LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        GetXRLabel42().Name = CallerVerifier.GetString2(-1144783902)
        GetXRLabel42().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel42().SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        GetXRLabel42().StylePriority.UseBorders = False
        GetXRLabel42().Text = CallerVerifier.GetString2(-1142277329)
        GetXRLabel43().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373501))})
        GetXRLabel43().Dpi = 254.0!
        GetXRLabel43().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel43().LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        GetXRLabel43().Name = CallerVerifier.GetString2(-1144176711)
        GetXRLabel43().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel43().SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        GetXRLabel43().StylePriority.UseFont = False
        GetXRLabel43().Text = CallerVerifier.GetString2(-1144176711)
        GetXRLabel44().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel44().Dpi = 254.0!
        GetXRLabel44().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        GetXRLabel44().Name = CallerVerifier.GetString2(-1144176759)
        GetXRLabel44().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel44().SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        GetXRLabel44().StylePriority.UseBorders = False
        GetXRLabel44().Text = CallerVerifier.GetString2(-1142277588)
        GetXRLabel45().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373554))})
        GetXRLabel45().Dpi = 254.0!
        GetXRLabel45().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel45().LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        GetXRLabel45().Name = CallerVerifier.GetString2(-1144784060)
        GetXRLabel45().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel45().SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        GetXRLabel45().StylePriority.UseFont = False
        GetXRLabel45().Text = CallerVerifier.GetString2(-1144784060)
        GetXRLabel46().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel46().Dpi = 254.0!
        GetXRLabel46().LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        GetXRLabel46().Name = CallerVerifier.GetString2(-1144784044)
        GetXRLabel46().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel46().SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        GetXRLabel46().StylePriority.UseBorders = False
        GetXRLabel46().Text = CallerVerifier.GetString2(-1142277288)
        GetXRLabel47().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373593))})
        GetXRLabel47().Dpi = 254.0!
        GetXRLabel47().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel47().LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        GetXRLabel47().Name = CallerVerifier.GetString2(-1144783672)
        GetXRLabel47().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel47().SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        GetXRLabel47().StylePriority.UseFont = False
        GetXRLabel47().Text = CallerVerifier.GetString2(-1144783672)
        GetXRLabel48().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel48().Dpi = 254.0!
        GetXRLabel48().LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        GetXRLabel48().Name = CallerVerifier.GetString2(-1144783656)
        GetXRLabel48().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel48().SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        GetXRLabel48().StylePriority.UseBorders = False
        GetXRLabel48().Text = CallerVerifier.GetString2(-1142277627)
        GetXRLabel49().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373614))})
        GetXRLabel49().Dpi = 254.0!
        GetXRLabel49().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel49().LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        GetXRLabel49().Name = CallerVerifier.GetString2(-1144176772)
        GetXRLabel49().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel49().SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        GetXRLabel49().StylePriority.UseFont = False
        GetXRLabel49().Text = CallerVerifier.GetString2(-1144176772)
        GetXRLabel50().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel50().Dpi = 254.0!
        GetXRLabel50().LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        GetXRLabel50().Name = CallerVerifier.GetString2(-1144176820)
        GetXRLabel50().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel50().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        GetXRLabel50().StylePriority.UseBorders = False
        GetXRLabel50().Text = CallerVerifier.GetString2(-1143016484)
        GetXRLabel51().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel51().Dpi = 254.0!
        GetXRLabel51().LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        GetXRLabel51().Name = CallerVerifier.GetString2(-1144783801)
        GetXRLabel51().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel51().SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        GetXRLabel51().StylePriority.UseBorders = False
        GetXRLabel51().Text = CallerVerifier.GetString2(-1144118397)
        GetXRLabel52().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373183))})
        GetXRLabel52().Dpi = 254.0!
        GetXRLabel52().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel52().LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        GetXRLabel52().Name = CallerVerifier.GetString2(-1144192830)
        GetXRLabel52().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel52().SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        GetXRLabel52().StylePriority.UseFont = False
        GetXRLabel52().Text = CallerVerifier.GetString2(-1144192830)
        GetXRLabel53().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel53().Dpi = 254.0!
        GetXRLabel53().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        GetXRLabel53().Name = CallerVerifier.GetString2(-1144192887)
        GetXRLabel53().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel53().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        GetXRLabel53().StylePriority.UseBorders = False
        GetXRLabel53().Text = CallerVerifier.GetString2(-1144167172)
        GetXRLabel54().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373212))})
        GetXRLabel54().Dpi = 254.0!
        GetXRLabel54().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel54().LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        GetXRLabel54().Name = CallerVerifier.GetString2(-1144180479)
        GetXRLabel54().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel54().SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        GetXRLabel54().StylePriority.UseFont = False
        GetXRLabel54().Text = CallerVerifier.GetString2(-1144180479)
        GetXRLabel55().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel55().Dpi = 254.0!
        GetXRLabel55().LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        GetXRLabel55().Name = CallerVerifier.GetString2(-1144178348)
        GetXRLabel55().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel55().SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        GetXRLabel55().StylePriority.UseBorders = False
        GetXRLabel55().Text = CallerVerifier.GetString2(-1144167659)
        GetXRLabel56().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373225))})
        GetXRLabel56().Dpi = 254.0!
        GetXRLabel56().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        GetXRLabel56().LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        GetXRLabel56().Name = CallerVerifier.GetString2(-1144180011)
        GetXRLabel56().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel56().SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        GetXRLabel56().StylePriority.UseFont = False
        GetXRLabel56().Text = CallerVerifier.GetString2(-1144180011)
        GetXRLabel57().BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        GetXRLabel57().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRLabel57().Dpi = 254.0!
        GetXRLabel57().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        GetXRLabel57().LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0!)
        GetXRLabel57().Name = CallerVerifier.GetString2(-1144178409)
        GetXRLabel57().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel57().SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        GetXRLabel57().StylePriority.UseBackColor = False
        GetXRLabel57().StylePriority.UseBorders = False
        GetXRLabel57().StylePriority.UseFont = False
        GetXRLabel57().StylePriority.UseTextAlignment = False
        GetXRLabel57().Text = CallerVerifier.GetString2(-1142373312)
        GetXRLabel57().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetXRLine58().Dpi = 254.0!
        GetXRLine58().LineWidth = 3.0!
        GetXRLine58().LocationFloat = New DevExpress.Utils.PointFloat(21.99975!, 254.2708!)
        GetXRLine58().Name = CallerVerifier.GetString2(-1144178457)
        GetXRLine58().SizeF = New System.Drawing.SizeF(2750.0!, 5.291672!)
        GetTopMarginBand2().Dpi = 254.0!
        GetTopMarginBand2().HeightF = 48.0!
        GetTopMarginBand2().Name = CallerVerifier.GetString2(-1144179997)
        GetTopMarginBand2().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        GetTopMarginBand2().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        GetBottomMarginBand3().Dpi = 254.0!
        GetBottomMarginBand3().HeightF = 95.0!
        GetBottomMarginBand3().Name = CallerVerifier.GetString2(-1144179981)
        GetBottomMarginBand3().Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        GetBottomMarginBand3().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        GetReportHeaderBand4().Dpi = 254.0!
        GetReportHeaderBand4().HeightF = 0.0!
        GetReportHeaderBand4().Name = CallerVerifier.GetString2(-1144180032)
        GetReportFooterBand5().Dpi = 254.0!
        GetReportFooterBand5().HeightF = 71.4375!
        GetReportFooterBand5().Name = CallerVerifier.GetString2(-1144179827)
        GetDetailReportBand6().Bands.AddRange(New DevExpress.XtraReports.UI.Band() {GetDetailBand7(), GetGroupHeaderBand17(), GetGroupFooterBand27(), GetSecondaryDetailReport()})
        GetDetailReportBand6().DataMember = CallerVerifier.GetString2(-1142373315)
        GetDetailReportBand6().Dpi = 254.0!
        GetDetailReportBand6().Level = 0
        GetDetailReportBand6().Name = CallerVerifier.GetString2(-1144178469)
        GetDetailReportBand6().ReportPrintOptions.PrintOnEmptyDataSource = False
        GetDetailBand7().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRTable8(), GetXRTable18()})
        GetDetailBand7().Dpi = 254.0!
        GetDetailBand7().HeightF = 113.7708!
        GetDetailBand7().KeepTogetherWithDetailReports = True
        GetDetailBand7().Name = CallerVerifier.GetString2(-1142291388)
        GetXRTable8().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        GetXRTable8().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRTable8().Dpi = 254.0!
        GetXRTable8().LocationFloat = New DevExpress.Utils.PointFloat(259.8803!, 60.85409!)
        GetXRTable8().Name = CallerVerifier.GetString2(-1144178504)
        GetXRTable8().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {GetXRTableRow9()})
        GetXRTable8().SizeF = New System.Drawing.SizeF(2233.708!, 52.91667!)
        GetXRTable8().StylePriority.UseBorders = False
        GetXRTableRow9().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {GetXRTableCell10(), GetXRTableCell11(), GetXRTableCell12(), GetXRTableCell13(), GetXRTableCell14(), GetXRTableCell15(), GetXRTableCell16()})
        GetXRTableRow9().Dpi = 254.0!
        GetXRTableRow9().Name = CallerVerifier.GetString2(-1144178551)
        GetXRTableRow9().Weight = 1.0R
        GetXRTableCell10().CanGrow = False
        GetXRTableCell10().Dpi = 254.0!
        GetXRTableCell10().Name = CallerVerifier.GetString2(-1144177862)
        GetXRTableCell10().StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetXRTableCell10().Summary = XrSummary1
        GetXRTableCell10().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetXRTableCell10().Weight = 0.1039919797114225R
        GetXRTableCell11().CanGrow = False
        GetXRTableCell11().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373349), CallerVerifier.GetString2(-1144180126))})
        GetXRTableCell11().Dpi = 254.0!
        GetXRTableCell11().Name = CallerVerifier.GetString2(-1144177433)
        GetXRTableCell11().StylePriority.UseTextAlignment = False
        GetXRTableCell11().Text = CallerVerifier.GetString2(-1144177433)
        GetXRTableCell11().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetXRTableCell11().Weight = 0.25452901879466033R
        GetXRTableCell12().CanGrow = False
        GetXRTableCell12().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142372904))})
        GetXRTableCell12().Dpi = 254.0!
        GetXRTableCell12().Name = CallerVerifier.GetString2(-1144177461)
        GetXRTableCell12().Text = CallerVerifier.GetString2(-1144177461)
        GetXRTableCell12().Weight = 0.48777483535506794R
        GetXRTableCell13().CanGrow = False
        GetXRTableCell13().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142372973))})
        GetXRTableCell13().Dpi = 254.0!
        GetXRTableCell13().Name = CallerVerifier.GetString2(-1144178529)
        GetXRTableCell13().Text = CallerVerifier.GetString2(-1144178529)
        GetXRTableCell13().Weight = 0.7036885388216387R
        GetXRTableCell14().CanGrow = False
        GetXRTableCell14().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373040), CallerVerifier.GetString2(-1144179510))})
        GetXRTableCell14().Dpi = 254.0!
        GetXRTableCell14().Name = CallerVerifier.GetString2(-1144178589)
        GetXRTableCell14().StylePriority.UseTextAlignment = False
        GetXRTableCell14().Text = CallerVerifier.GetString2(-1144178589)
        GetXRTableCell14().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRTableCell14().Weight = 0.2966154356712398R
        GetXRTableCell15().CanGrow = False
        GetXRTableCell15().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373091), CallerVerifier.GetString2(-1144179510))})
        GetXRTableCell15().Dpi = 254.0!
        GetXRTableCell15().Name = CallerVerifier.GetString2(-1144178597)
        GetXRTableCell15().StylePriority.UseTextAlignment = False
        GetXRTableCell15().Text = CallerVerifier.GetString2(-1144178597)
        GetXRTableCell15().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRTableCell15().Weight = 0.3095998346246639R
        GetXRTableCell16().CanGrow = False
        GetXRTableCell16().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142372648), CallerVerifier.GetString2(-1144179510))})
        GetXRTableCell16().Dpi = 254.0!
        GetXRTableCell16().Name = CallerVerifier.GetString2(-1144178637)
        GetXRTableCell16().StylePriority.UseTextAlignment = False
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetXRTableCell16().Summary = XrSummary2
        GetXRTableCell16().Text = CallerVerifier.GetString2(-1144178637)
        GetXRTableCell16().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRTableCell16().Weight = 0.3244158192286277R
        GetXRTable18().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        GetXRTable18().BackColor = System.Drawing.Color.DarkGray
        GetXRTable18().Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        GetXRTable18().Dpi = 254.0!
        GetXRTable18().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        GetXRTable18().LocationFloat = New DevExpress.Utils.PointFloat(259.8803!, 0!)
        GetXRTable18().Name = CallerVerifier.GetString2(-1144177945)
        GetXRTable18().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {GetXRTableRow19()})
        GetXRTable18().SizeF = New System.Drawing.SizeF(2233.709!, 60.85409!)
        GetXRTable18().StylePriority.UseBackColor = False
        GetXRTable18().StylePriority.UseBorders = False
        GetXRTable18().StylePriority.UseFont = False
        GetXRTable18().StylePriority.UseTextAlignment = False
        GetXRTable18().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        GetXRTableRow19().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {GetXRTableCell20(), GetXRTableCell21(), GetXRTableCell22(), GetXRTableCell23(), GetXRTableCell24(), GetXRTableCell25(), GetXRTableCell26()})
        GetXRTableRow19().Dpi = 254.0!
        GetXRTableRow19().Name = CallerVerifier.GetString2(-1144177936)
        GetXRTableRow19().Weight = 1.0R
        GetXRTableCell20().CanGrow = False
        GetXRTableCell20().Dpi = 254.0!
        GetXRTableCell20().Name = CallerVerifier.GetString2(-1144177509)
        GetXRTableCell20().Text = CallerVerifier.GetString2(-1144376843)
        GetXRTableCell20().Weight = 0.10892779962988045R
        GetXRTableCell21().CanGrow = False
        GetXRTableCell21().Dpi = 254.0!
        GetXRTableCell21().Name = CallerVerifier.GetString2(-1144177695)
        GetXRTableCell21().Text = CallerVerifier.GetString2(-1144099425)
        GetXRTableCell21().Weight = 0.26660977162394156R
        GetXRTableCell22().CanGrow = False
        GetXRTableCell22().Dpi = 254.0!
        GetXRTableCell22().Name = CallerVerifier.GetString2(-1144177675)
        GetXRTableCell22().Text = CallerVerifier.GetString2(-1144099841)
        GetXRTableCell22().Weight = 0.5109263989273276R
        GetXRTableCell23().CanGrow = False
        GetXRTableCell23().Dpi = 254.0!
        GetXRTableCell23().Name = CallerVerifier.GetString2(-1144177703)
        GetXRTableCell23().Text = CallerVerifier.GetString2(-1142276878)
        GetXRTableCell23().Weight = 0.7370878344690909R
        GetXRTableCell24().CanGrow = False
        GetXRTableCell24().Dpi = 254.0!
        GetXRTableCell24().Name = CallerVerifier.GetString2(-1144177978)
        GetXRTableCell24().StylePriority.UseTextAlignment = False
        GetXRTableCell24().Text = CallerVerifier.GetString2(-1144149300)
        GetXRTableCell24().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRTableCell24().Weight = 0.31069381162079984R
        GetXRTableCell25().CanGrow = False
        GetXRTableCell25().Dpi = 254.0!
        GetXRTableCell25().Name = CallerVerifier.GetString2(-1144178006)
        GetXRTableCell25().StylePriority.UseTextAlignment = False
        GetXRTableCell25().Text = CallerVerifier.GetString2(-1144149295)
        GetXRTableCell25().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRTableCell25().Weight = 0.3242945463073576R
        GetXRTableCell26().CanGrow = False
        GetXRTableCell26().Dpi = 254.0!
        GetXRTableCell26().Name = CallerVerifier.GetString2(-1144177986)
        GetXRTableCell26().StylePriority.UseTextAlignment = False
        GetXRTableCell26().Text = CallerVerifier.GetString2(-1144357670)
        GetXRTableCell26().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRTableCell26().Weight = 0.3398140169542876R
        GetGroupHeaderBand17().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRLabel35(), GetXRPanel72()})
        GetGroupHeaderBand17().Dpi = 254.0!
        GetGroupHeaderBand17().HeightF = 92.60416!
        GetGroupHeaderBand17().Name = CallerVerifier.GetString2(-1142276716)
        GetXRLabel35().Dpi = 254.0!
        GetXRLabel35().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        GetXRLabel35().LocationFloat = New DevExpress.Utils.PointFloat(679.5312!, 0!)
        GetXRLabel35().Name = CallerVerifier.GetString2(-1144179759)
        GetXRLabel35().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel35().SizeF = New System.Drawing.SizeF(781.6649!, 66.14584!)
        GetXRLabel35().StylePriority.UseFont = False
        GetXRLabel35().StylePriority.UseTextAlignment = False
        GetXRLabel35().Text = CallerVerifier.GetString2(-1142372711)
        GetXRLabel35().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetXRPanel72().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRPanel72().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRLabel70(), GetXRLabel69(), GetXRLabel67(), GetXRLabel66()})
        GetXRPanel72().Dpi = 254.0!
        GetXRPanel72().LocationFloat = New DevExpress.Utils.PointFloat(1479.325!, 0!)
        GetXRPanel72().Name = CallerVerifier.GetString2(-1144180079)
        GetXRPanel72().SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        GetXRPanel72().StylePriority.UseBorders = False
        GetXRLabel70().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel70().CanGrow = False
        GetXRLabel70().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(GetParameter68(), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144180126))})
        GetXRLabel70().Dpi = 254.0!
        GetXRLabel70().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel70().LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        GetXRLabel70().Name = CallerVerifier.GetString2(-1144180107)
        GetXRLabel70().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel70().SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        GetXRLabel70().StylePriority.UseBorders = False
        GetXRLabel70().StylePriority.UseFont = False
        GetXRLabel70().Text = CallerVerifier.GetString2(-1144180155)
        GetParameter68().Description = CallerVerifier.GetString2(-1144180139)
        GetParameter68().Name = CallerVerifier.GetString2(-1144180139)
        GetParameter68().Type = GetType(Date)
        GetParameter68().Value = New Date(0L)
        GetParameter68().Visible = False
        GetXRLabel69().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel69().Dpi = 254.0!
        GetXRLabel69().LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        GetXRLabel69().Name = CallerVerifier.GetString2(-1144180215)
        GetXRLabel69().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel69().SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        GetXRLabel69().StylePriority.UseBorders = False
        GetXRLabel69().Text = CallerVerifier.GetString2(-1144180199)
        GetXRLabel67().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel67().CanGrow = False
        GetXRLabel67().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(GetParameter71(), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144180126))})
        GetXRLabel67().Dpi = 254.0!
        GetXRLabel67().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        GetXRLabel67().LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        GetXRLabel67().Name = CallerVerifier.GetString2(-1144179734)
        GetXRLabel67().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel67().SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        GetXRLabel67().StylePriority.UseBorders = False
        GetXRLabel67().StylePriority.UseFont = False
        GetXRLabel67().Text = CallerVerifier.GetString2(-1144179734)
        GetParameter71().Description = CallerVerifier.GetString2(-1144179718)
        GetParameter71().Name = CallerVerifier.GetString2(-1144179718)
        GetParameter71().Type = GetType(Date)
        GetParameter71().Value = New Date(0L)
        GetParameter71().Visible = False
        GetXRLabel66().Borders = DevExpress.XtraPrinting.BorderSide.None
        GetXRLabel66().Dpi = 254.0!
        GetXRLabel66().LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        GetXRLabel66().Name = CallerVerifier.GetString2(-1144179728)
        GetXRLabel66().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel66().SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        GetXRLabel66().StylePriority.UseBorders = False
        GetXRLabel66().Text = CallerVerifier.GetString2(-1144179776)
        GetGroupFooterBand27().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRLabel33(), GetXRLabel34(), GetXRLabel31(), GetXRLine32(), GetXRLabel30()})
        GetGroupFooterBand27().Dpi = 254.0!
        GetGroupFooterBand27().HeightF = 124.3542!
        GetGroupFooterBand27().Name = CallerVerifier.GetString2(-1142276239)
        GetXRLabel33().BackColor = System.Drawing.Color.LightGray
        GetXRLabel33().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRLabel33().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142372648))})
        GetXRLabel33().Dpi = 254.0!
        GetXRLabel33().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        GetXRLabel33().LocationFloat = New DevExpress.Utils.PointFloat(1991.855!, 37.04167!)
        GetXRLabel33().Name = CallerVerifier.GetString2(-1144192957)
        GetXRLabel33().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel33().SizeF = New System.Drawing.SizeF(288.897!, 62.31249!)
        GetXRLabel33().StylePriority.UseBackColor = False
        GetXRLabel33().StylePriority.UseBorders = False
        GetXRLabel33().StylePriority.UseFont = False
        GetXRLabel33().StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetXRLabel33().Summary = XrSummary3
        GetXRLabel33().Text = CallerVerifier.GetString2(-1144192957)
        GetXRLabel33().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRLabel34().BackColor = System.Drawing.Color.LightGray
        GetXRLabel34().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRLabel34().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373040))})
        GetXRLabel34().Dpi = 254.0!
        GetXRLabel34().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        GetXRLabel34().LocationFloat = New DevExpress.Utils.PointFloat(1445.978!, 37.04167!)
        GetXRLabel34().Name = CallerVerifier.GetString2(-1144192544)
        GetXRLabel34().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel34().SizeF = New System.Drawing.SizeF(267.0923!, 62.31249!)
        GetXRLabel34().StylePriority.UseBackColor = False
        GetXRLabel34().StylePriority.UseBorders = False
        GetXRLabel34().StylePriority.UseFont = False
        GetXRLabel34().StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetXRLabel34().Summary = XrSummary4
        GetXRLabel34().Text = CallerVerifier.GetString2(-1144192544)
        GetXRLabel34().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRLabel31().Dpi = 254.0!
        GetXRLabel31().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        GetXRLabel31().LocationFloat = New DevExpress.Utils.PointFloat(981.7547!, 37.04167!)
        GetXRLabel31().Name = CallerVerifier.GetString2(-1144193010)
        GetXRLabel31().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel31().SizeF = New System.Drawing.SizeF(396.7243!, 62.31249!)
        GetXRLabel31().StylePriority.UseFont = False
        GetXRLabel31().Text = CallerVerifier.GetString2(-1144925404)
        GetXRLine32().Dpi = 254.0!
        GetXRLine32().LineWidth = 3.0!
        GetXRLine32().LocationFloat = New DevExpress.Utils.PointFloat(1428.75!, 18.52083!)
        GetXRLine32().Name = CallerVerifier.GetString2(-1144192728)
        GetXRLine32().SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        GetXRLabel30().BackColor = System.Drawing.Color.LightGray
        GetXRLabel30().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRLabel30().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142373091))})
        GetXRLabel30().Dpi = 254.0!
        GetXRLabel30().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        GetXRLabel30().LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 37.04167!)
        GetXRLabel30().Name = CallerVerifier.GetString2(-1144178889)
        GetXRLabel30().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel30().SizeF = New System.Drawing.SizeF(278.7842!, 62.31249!)
        GetXRLabel30().StylePriority.UseBackColor = False
        GetXRLabel30().StylePriority.UseBorders = False
        GetXRLabel30().StylePriority.UseFont = False
        GetXRLabel30().StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetXRLabel30().Summary = XrSummary5
        GetXRLabel30().Text = CallerVerifier.GetString2(-1144178889)
        GetXRLabel30().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetSecondaryDetailReport().Bands.AddRange(New DevExpress.XtraReports.UI.Band() {GetDetailBand(), GetGroupHeaderBand(), GetNestedDetailReport()})
        GetSecondaryDetailReport().DataMember = CallerVerifier.GetString2(-1142371650)
        GetSecondaryDetailReport().Dpi = 254.0!
        GetSecondaryDetailReport().Level = 0
        GetSecondaryDetailReport().Name = CallerVerifier.GetString2(-1142291062)
        GetSecondaryDetailReport().ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        GetSecondaryDetailReport().ReportPrintOptions.PrintOnEmptyDataSource = False
        GetDetailBand().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetHeaderTable()})
        GetDetailBand().Dpi = 254.0!
        GetDetailBand().HeightF = 55.5625!
        GetDetailBand().Name = CallerVerifier.GetString2(-1142292369)
        GetHeaderTable().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        GetHeaderTable().BackColor = System.Drawing.Color.Gainsboro
        GetHeaderTable().BorderColor = System.Drawing.Color.Black
        GetHeaderTable().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetHeaderTable().Dpi = 254.0!
        GetHeaderTable().LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 0!)
        GetHeaderTable().Name = CallerVerifier.GetString2(-1144177553)
        GetHeaderTable().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {GetHeaderTableRow()})
        GetHeaderTable().SizeF = New System.Drawing.SizeF(2713.719!, 55.5625!)
        GetHeaderTable().StylePriority.UseBackColor = False
        GetHeaderTable().StylePriority.UseBorderColor = False
        GetHeaderTable().StylePriority.UseBorders = False
        GetHeaderTableRow().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {GetItemCellOne(), GetItemCellTwo(), GetItemCellThree(), GetItemCellFour(), GetItemCellFive(), GetItemCellSix(), GetItemCellSeven(), GetItemCellEight(), GetItemCellNine(), GetItemCellTen()})
        GetHeaderTableRow().Dpi = 254.0!
        GetHeaderTableRow().Name = CallerVerifier.GetString2(-1144192574)
        GetHeaderTableRow().Weight = 1.0R
        GetItemCellOne().CanGrow = False
        GetItemCellOne().Dpi = 254.0!
        GetItemCellOne().Name = CallerVerifier.GetString2(-1144179326)
        GetItemCellOne().StylePriority.UseTextAlignment = False
        XrSummary6.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetItemCellOne().Summary = XrSummary6
        GetItemCellOne().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetItemCellOne().Weight = 0.10338725772534636R
        GetItemCellTwo().CanGrow = False
        GetItemCellTwo().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371684))})
        GetItemCellTwo().Dpi = 254.0!
        GetItemCellTwo().Name = CallerVerifier.GetString2(-1144179415)
        GetItemCellTwo().StylePriority.UseTextAlignment = False
        GetItemCellTwo().Text = CallerVerifier.GetString2(-1144179415)
        GetItemCellTwo().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetItemCellTwo().Weight = 0.2130805809469515R
        GetItemCellThree().CanGrow = False
        GetItemCellThree().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371766))})
        GetItemCellThree().Dpi = 254.0!
        GetItemCellThree().Name = CallerVerifier.GetString2(-1144178956)
        GetItemCellThree().Text = CallerVerifier.GetString2(-1144178956)
        GetItemCellThree().Weight = 1.113891809476766R
        GetItemCellFour().CanGrow = False
        GetItemCellFour().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371802), CallerVerifier.GetString2(-1144795367))})
        GetItemCellFour().Dpi = 254.0!
        GetItemCellFour().Name = CallerVerifier.GetString2(-1144179117)
        GetItemCellFour().StylePriority.UseTextAlignment = False
        GetItemCellFour().Text = CallerVerifier.GetString2(-1144179117)
        GetItemCellFour().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetItemCellFour().Weight = 0.19622973763113613R
        GetItemCellFive().CanGrow = False
        GetItemCellFive().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371821), CallerVerifier.GetString2(-1144795367))})
        GetItemCellFive().Dpi = 254.0!
        GetItemCellFive().Name = CallerVerifier.GetString2(-1144178716)
        GetItemCellFive().StylePriority.UseTextAlignment = False
        GetItemCellFive().Text = CallerVerifier.GetString2(-1144178716)
        GetItemCellFive().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetItemCellFive().Weight = 0.219648496107267R
        GetItemCellSix().CanGrow = False
        GetItemCellSix().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371379), CallerVerifier.GetString2(-1144179510))})
        GetItemCellSix().Dpi = 254.0!
        GetItemCellSix().Name = CallerVerifier.GetString2(-1144178815)
        GetItemCellSix().StylePriority.UseTextAlignment = False
        GetItemCellSix().Text = CallerVerifier.GetString2(-1144178815)
        GetItemCellSix().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetItemCellSix().Weight = 0.19512777917824237R
        GetItemCellSeven().CanGrow = False
        GetItemCellSeven().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371420), CallerVerifier.GetString2(-1144179510))})
        GetItemCellSeven().Dpi = 254.0!
        GetItemCellSeven().Name = CallerVerifier.GetString2(-1144178849)
        GetItemCellSeven().StylePriority.UseTextAlignment = False
        GetItemCellSeven().Text = CallerVerifier.GetString2(-1144178849)
        GetItemCellSeven().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetItemCellSeven().Weight = 0.22114853212745986R
        GetItemCellEight().CanGrow = False
        GetItemCellEight().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371435), CallerVerifier.GetString2(-1144179510))})
        GetItemCellEight().Dpi = 254.0!
        GetItemCellEight().Name = CallerVerifier.GetString2(-1144178909)
        GetItemCellEight().StylePriority.UseTextAlignment = False
        GetItemCellEight().Text = CallerVerifier.GetString2(-1144178909)
        GetItemCellEight().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetItemCellEight().Weight = 0.17420798807418061R
        GetItemCellNine().CanGrow = False
        GetItemCellNine().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371520), CallerVerifier.GetString2(-1144179510))})
        GetItemCellNine().Dpi = 254.0!
        GetItemCellNine().Name = CallerVerifier.GetString2(-1142292099)
        GetItemCellNine().StylePriority.UseTextAlignment = False
        GetItemCellNine().Text = CallerVerifier.GetString2(-1142292099)
        GetItemCellNine().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetItemCellNine().Weight = 0.17562960554302143R
        GetItemCellTen().CanGrow = False
        GetItemCellTen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371522), CallerVerifier.GetString2(-1144179510))})
        GetItemCellTen().Dpi = 254.0!
        GetItemCellTen().Name = CallerVerifier.GetString2(-1142292162)
        GetItemCellTen().StylePriority.UseTextAlignment = False
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        GetItemCellTen().Summary = XrSummary7
        GetItemCellTen().Text = CallerVerifier.GetString2(-1142292162)
        GetItemCellTen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetItemCellTen().Weight = 0.23636603200546677R
        GetGroupHeaderBand().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetItemTable()})
        GetGroupHeaderBand().Dpi = 254.0!
        GetGroupHeaderBand().HeightF = 127.0!
        GetGroupHeaderBand().Name = CallerVerifier.GetString2(-1142276139)
        GetItemTable().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        GetItemTable().BackColor = System.Drawing.Color.Silver
        GetItemTable().BorderColor = System.Drawing.Color.Black
        GetItemTable().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetItemTable().Dpi = 254.0!
        GetItemTable().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        GetItemTable().LocationFloat = New DevExpress.Utils.PointFloat(21.99975!, 25.00001!)
        GetItemTable().Name = CallerVerifier.GetString2(-1144178174)
        GetItemTable().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {GetItemTableRow()})
        GetItemTable().SizeF = New System.Drawing.SizeF(2713.719!, 97.89568!)
        GetItemTable().StylePriority.UseBackColor = False
        GetItemTable().StylePriority.UseBorderColor = False
        GetItemTable().StylePriority.UseBorders = False
        GetItemTable().StylePriority.UseFont = False
        GetItemTable().StylePriority.UseTextAlignment = False
        GetItemTable().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        GetItemTableRow().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {GetItemRowCellOne(), GetItemRowCellTwo(), GetItemRowCellThree(), GetItemRowCellFour(), GetItemRowCellFive(), GetItemRowCellSix(), GetItemRowCellSeven(), GetItemRowCellEight(), GetItemRowCellNine(), GetItemRowCellTen()})
        GetItemTableRow().Dpi = 254.0!
        GetItemTableRow().Name = CallerVerifier.GetString2(-1144192757)
        GetItemTableRow().Weight = 1.0R
        GetItemRowCellOne().CanGrow = False
        GetItemRowCellOne().Dpi = 254.0!
        GetItemRowCellOne().Name = CallerVerifier.GetString2(-1144177794)
        GetItemRowCellOne().StylePriority.UseTextAlignment = False
        GetItemRowCellOne().Text = CallerVerifier.GetString2(-1144376843)
        GetItemRowCellOne().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellOne().Weight = 0.10892779962988045R
        GetItemRowCellTwo().CanGrow = False
        GetItemRowCellTwo().Dpi = 254.0!
        GetItemRowCellTwo().Name = CallerVerifier.GetString2(-1144177854)
        GetItemRowCellTwo().StylePriority.UseTextAlignment = False
        GetItemRowCellTwo().Text = CallerVerifier.GetString2(-1144246835)
        GetItemRowCellTwo().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellTwo().Weight = 0.2244995803838031R
        GetItemRowCellThree().CanGrow = False
        GetItemRowCellThree().Dpi = 254.0!
        GetItemRowCellThree().Name = CallerVerifier.GetString2(-1144177441)
        GetItemRowCellThree().StylePriority.UseTextAlignment = False
        GetItemRowCellThree().Text = CallerVerifier.GetString2(-1144246832)
        GetItemRowCellThree().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellThree().Weight = 1.1735858083852293R
        GetItemRowCellFour().CanGrow = False
        GetItemRowCellFour().Dpi = 254.0!
        GetItemRowCellFour().Name = CallerVerifier.GetString2(-1144177587)
        GetItemRowCellFour().StylePriority.UseTextAlignment = False
        GetItemRowCellFour().Text = CallerVerifier.GetString2(-1144234618)
        GetItemRowCellFour().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellFour().Weight = 0.20674542688317082R
        GetItemRowCellFive().CanGrow = False
        GetItemRowCellFive().Dpi = 254.0!
        GetItemRowCellFive().Name = CallerVerifier.GetString2(-1144177583)
        GetItemRowCellFive().StylePriority.UseTextAlignment = False
        GetItemRowCellFive().Text = CallerVerifier.GetString2(-1143394968)
        GetItemRowCellFive().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellFive().Weight = 0.23756240830186287R
        GetItemRowCellSix().CanGrow = False
        GetItemRowCellSix().Dpi = 254.0!
        GetItemRowCellSix().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        GetItemRowCellSix().Multiline = True
        GetItemRowCellSix().Name = CallerVerifier.GetString2(-1144177627)
        GetItemRowCellSix().StylePriority.UseFont = False
        GetItemRowCellSix().StylePriority.UseTextAlignment = False
        GetItemRowCellSix().Text = CallerVerifier.GetString2(-1144099913)
        GetItemRowCellSix().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellSix().Weight = 0.1994421359609252R
        GetItemRowCellSeven().CanGrow = False
        GetItemRowCellSeven().Dpi = 254.0!
        GetItemRowCellSeven().Name = CallerVerifier.GetString2(-1144179482)
        GetItemRowCellSeven().StylePriority.UseTextAlignment = False
        GetItemRowCellSeven().Text = CallerVerifier.GetString2(-1143361819)
        GetItemRowCellSeven().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellSeven().Weight = 0.23299965421292976R
        GetItemRowCellEight().CanGrow = False
        GetItemRowCellEight().Dpi = 254.0!
        GetItemRowCellEight().Name = CallerVerifier.GetString2(-1144179558)
        GetItemRowCellEight().StylePriority.UseTextAlignment = False
        GetItemRowCellEight().Text = CallerVerifier.GetString2(-1142276161)
        GetItemRowCellEight().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellEight().Weight = 0.18354372631046237R
        GetItemRowCellNine().CanGrow = False
        GetItemRowCellNine().Dpi = 254.0!
        GetItemRowCellNine().Name = CallerVerifier.GetString2(-1144179673)
        GetItemRowCellNine().StylePriority.UseTextAlignment = False
        GetItemRowCellNine().Text = CallerVerifier.GetString2(-1144212019)
        GetItemRowCellNine().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellNine().Weight = 0.1864899633707845R
        GetItemRowCellTen().CanGrow = False
        GetItemRowCellTen().Dpi = 254.0!
        GetItemRowCellTen().Name = CallerVerifier.GetString2(-1144179688)
        GetItemRowCellTen().StylePriority.UseTextAlignment = False
        GetItemRowCellTen().Text = CallerVerifier.GetString2(-1144031158)
        GetItemRowCellTen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetItemRowCellTen().Weight = 0.24758471890771616R
        GetNestedDetailReport().Bands.AddRange(New DevExpress.XtraReports.UI.Band() {GetNestedDetailBand(), GetNestedGroupHeader(), GetNestedGroupFooter()})
        GetNestedDetailReport().DataMember = CallerVerifier.GetString2(-1142371094)
        GetNestedDetailReport().Dpi = 254.0!
        GetNestedDetailReport().Level = 0
        GetNestedDetailReport().Name = CallerVerifier.GetString2(-1144819403)
        GetNestedDetailReport().ReportPrintOptions.DetailCountOnEmptyDataSource = 0
        GetNestedDetailReport().ReportPrintOptions.PrintOnEmptyDataSource = False
        GetNestedDetailBand().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRTable73()})
        GetNestedDetailBand().Dpi = 254.0!
        GetNestedDetailBand().HeightF = 58.20834!
        GetNestedDetailBand().Name = CallerVerifier.GetString2(-1144180372)
        GetXRTable73().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        GetXRTable73().BorderColor = System.Drawing.Color.Gray
        GetXRTable73().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRTable73().Dpi = 254.0!
        GetXRTable73().LocationFloat = New DevExpress.Utils.PointFloat(59.11489!, 0!)
        GetXRTable73().Name = CallerVerifier.GetString2(-1144192527)
        GetXRTable73().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {GetXRTableRow74()})
        GetXRTable73().SizeF = New System.Drawing.SizeF(2729.593!, 58.20834!)
        GetXRTable73().StylePriority.UseBorderColor = False
        GetXRTable73().StylePriority.UseBorders = False
        GetXRTableRow74().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {GetXRTableCell75(), GetXRTableCell76(), GetXRTableCell77(), GetHeaderRowCellFive(), GetHeaderRowCellFour(), GetHeaderRowCellOne(), GetHeaderRowCellThree(), GetHeaderRowCellSix(), GetHeaderRowCellSeven(), GetHeaderRowCellEight(), GetHeaderRowCellNine(), GetHeaderRowCellFifteen()})
        GetXRTableRow74().Dpi = 254.0!
        GetXRTableRow74().Name = CallerVerifier.GetString2(-1144178271)
        GetXRTableRow74().Weight = 1.0R
        GetXRTableCell75().CanGrow = False
        GetXRTableCell75().Dpi = 254.0!
        GetXRTableCell75().Name = CallerVerifier.GetString2(-1144178182)
        GetXRTableCell75().StylePriority.UseTextAlignment = False
        XrSummary8.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetXRTableCell75().Summary = XrSummary8
        GetXRTableCell75().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetXRTableCell75().Weight = 0.1039919797114225R
        GetXRTableCell76().CanGrow = False
        GetXRTableCell76().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371131))})
        GetXRTableCell76().Dpi = 254.0!
        GetXRTableCell76().Name = CallerVerifier.GetString2(-1144178212)
        GetXRTableCell76().StylePriority.UseTextAlignment = False
        GetXRTableCell76().Text = CallerVerifier.GetString2(-1144178212)
        GetXRTableCell76().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetXRTableCell76().Weight = 0.21432603401642578R
        GetXRTableCell77().CanGrow = False
        GetXRTableCell77().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371192))})
        GetXRTableCell77().Dpi = 254.0!
        GetXRTableCell77().Name = CallerVerifier.GetString2(-1144192269)
        GetXRTableCell77().Text = CallerVerifier.GetString2(-1144192269)
        GetXRTableCell77().Weight = 0.9954226588528614R
        GetHeaderRowCellFive().CanGrow = False
        GetHeaderRowCellFive().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371215))})
        GetHeaderRowCellFive().Dpi = 254.0!
        GetHeaderRowCellFive().Name = CallerVerifier.GetString2(-1144192630)
        GetHeaderRowCellFive().StylePriority.UseTextAlignment = False
        GetHeaderRowCellFive().Text = CallerVerifier.GetString2(-1144192630)
        GetHeaderRowCellFive().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetHeaderRowCellFive().Weight = 0.12330180398508495R
        GetHeaderRowCellFour().CanGrow = False
        GetHeaderRowCellFour().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371802), CallerVerifier.GetString2(-1144795367))})
        GetHeaderRowCellFour().Dpi = 254.0!
        GetHeaderRowCellFour().Name = CallerVerifier.GetString2(-1144178307)
        GetHeaderRowCellFour().StylePriority.UseTextAlignment = False
        GetHeaderRowCellFour().Text = CallerVerifier.GetString2(-1144178307)
        GetHeaderRowCellFour().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderRowCellFour().Weight = 0.17961908466483578R
        GetHeaderRowCellOne().CanGrow = False
        GetHeaderRowCellOne().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371821), CallerVerifier.GetString2(-1144795367))})
        GetHeaderRowCellOne().Dpi = 254.0!
        GetHeaderRowCellOne().Name = CallerVerifier.GetString2(-1144178327)
        GetHeaderRowCellOne().StylePriority.UseTextAlignment = False
        GetHeaderRowCellOne().Text = CallerVerifier.GetString2(-1144178327)
        GetHeaderRowCellOne().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderRowCellOne().Weight = 0.1997457230538337R
        GetHeaderRowCellThree().CanGrow = False
        GetHeaderRowCellThree().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142370842), CallerVerifier.GetString2(-1144795367))})
        GetHeaderRowCellThree().Dpi = 254.0!
        GetHeaderRowCellThree().Name = CallerVerifier.GetString2(-1144178641)
        GetHeaderRowCellThree().StylePriority.UseTextAlignment = False
        GetHeaderRowCellThree().Text = CallerVerifier.GetString2(-1144178641)
        GetHeaderRowCellThree().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderRowCellThree().Weight = 0.2368992140793199R
        GetHeaderRowCellSix().CanGrow = False
        GetHeaderRowCellSix().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142370973), CallerVerifier.GetString2(-1144179510))})
        GetHeaderRowCellSix().Dpi = 254.0!
        GetHeaderRowCellSix().Name = CallerVerifier.GetString2(-1144177814)
        GetHeaderRowCellSix().StylePriority.UseTextAlignment = False
        GetHeaderRowCellSix().Text = CallerVerifier.GetString2(-1144177814)
        GetHeaderRowCellSix().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderRowCellSix().Weight = 0.14038487739451844R
        GetHeaderRowCellSeven().CanGrow = False
        GetHeaderRowCellSeven().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371072), CallerVerifier.GetString2(-1144179510))})
        GetHeaderRowCellSeven().Dpi = 254.0!
        GetHeaderRowCellSeven().Name = CallerVerifier.GetString2(-1144177747)
        GetHeaderRowCellSeven().StylePriority.UseTextAlignment = False
        GetHeaderRowCellSeven().Text = CallerVerifier.GetString2(-1144177747)
        GetHeaderRowCellSeven().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderRowCellSeven().Weight = 0.16260362561992722R
        GetHeaderRowCellEight().CanGrow = False
        GetHeaderRowCellEight().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142370639), CallerVerifier.GetString2(-1144376801))})
        GetHeaderRowCellEight().Dpi = 254.0!
        GetHeaderRowCellEight().Name = CallerVerifier.GetString2(-1144177834)
        GetHeaderRowCellEight().StylePriority.UseTextAlignment = False
        GetHeaderRowCellEight().Text = CallerVerifier.GetString2(-1144177834)
        GetHeaderRowCellEight().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetHeaderRowCellEight().Weight = 0.09468043625727032R
        GetHeaderRowCellNine().CanGrow = False
        GetHeaderRowCellNine().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142370722), CallerVerifier.GetString2(-1144179510))})
        GetHeaderRowCellNine().Dpi = 254.0!
        GetHeaderRowCellNine().Name = CallerVerifier.GetString2(-1144192656)
        GetHeaderRowCellNine().StylePriority.UseTextAlignment = False
        GetHeaderRowCellNine().Text = CallerVerifier.GetString2(-1144192656)
        GetHeaderRowCellNine().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderRowCellNine().Weight = 0.1780399738571209R
        GetHeaderRowCellFifteen().CanGrow = False
        GetHeaderRowCellFifteen().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142370319), CallerVerifier.GetString2(-1144179510))})
        GetHeaderRowCellFifteen().Dpi = 254.0!
        GetHeaderRowCellFifteen().Name = CallerVerifier.GetString2(-1144178569)
        GetHeaderRowCellFifteen().StylePriority.UseTextAlignment = False
        XrSummary9.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        GetHeaderRowCellFifteen().Summary = XrSummary9
        GetHeaderRowCellFifteen().Text = CallerVerifier.GetString2(-1144178569)
        GetHeaderRowCellFifteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderRowCellFifteen().Weight = 0.23636603200546677R
        GetNestedGroupHeader().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetHeaderTopRule(), GetXRTable80()})
        GetNestedGroupHeader().Dpi = 254.0!
        GetNestedGroupHeader().HeightF = 125.5414!
        GetNestedGroupHeader().Name = CallerVerifier.GetString2(-1144783029)
        GetHeaderTopRule().Dpi = 254.0!
        GetHeaderTopRule().LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        GetHeaderTopRule().LineWidth = 3.0!
        GetHeaderTopRule().LocationFloat = New DevExpress.Utils.PointFloat(0!, 10.58333!)
        GetHeaderTopRule().Name = CallerVerifier.GetString2(-1144192784)
        GetHeaderTopRule().SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        GetXRTable80().AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        GetXRTable80().BackColor = System.Drawing.Color.Transparent
        GetXRTable80().BorderColor = System.Drawing.Color.Gray
        GetXRTable80().Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        GetXRTable80().Dpi = 254.0!
        GetXRTable80().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        GetXRTable80().LocationFloat = New DevExpress.Utils.PointFloat(59.11489!, 24.99993!)
        GetXRTable80().Name = CallerVerifier.GetString2(-1144192710)
        GetXRTable80().Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {GetXRTableRow81()})
        GetXRTable80().SizeF = New System.Drawing.SizeF(2729.594!, 97.89567!)
        GetXRTable80().StylePriority.UseBackColor = False
        GetXRTable80().StylePriority.UseBorderColor = False
        GetXRTable80().StylePriority.UseBorders = False
        GetXRTable80().StylePriority.UseFont = False
        GetXRTable80().StylePriority.UseTextAlignment = False
        GetXRTable80().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        GetXRTableRow81().Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {GetXRTableCell82(), GetXRTableCell83(), GetXRTableCell84(), GetHeaderRowCellTen(), GetXRTableCell85(), GetHeaderRowCellTwo(), GetHeaderRowCellThirteen(), GetHeaderRowCellEleven(), GetHeaderRowCellTwelve(), GetHeaderRowCellSixteen(), GetHeaderRowCellFourteen(), GetHeaderValueCell()})
        GetXRTableRow81().Dpi = 254.0!
        GetXRTableRow81().Name = CallerVerifier.GetString2(-1144178681)
        GetXRTableRow81().Weight = 1.0R
        GetXRTableCell82().CanGrow = False
        GetXRTableCell82().Dpi = 254.0!
        GetXRTableCell82().Name = CallerVerifier.GetString2(-1144192743)
        GetXRTableCell82().StylePriority.UseTextAlignment = False
        GetXRTableCell82().Text = CallerVerifier.GetString2(-1144376843)
        GetXRTableCell82().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetXRTableCell82().Weight = 0.10892779962988045R
        GetXRTableCell83().CanGrow = False
        GetXRTableCell83().Dpi = 254.0!
        GetXRTableCell83().Name = CallerVerifier.GetString2(-1144178667)
        GetXRTableCell83().StylePriority.UseTextAlignment = False
        GetXRTableCell83().Text = CallerVerifier.GetString2(-1144246835)
        GetXRTableCell83().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetXRTableCell83().Weight = 0.2244995803838031R
        GetXRTableCell84().CanGrow = False
        GetXRTableCell84().Dpi = 254.0!
        GetXRTableCell84().Name = CallerVerifier.GetString2(-1144192274)
        GetXRTableCell84().StylePriority.UseTextAlignment = False
        GetXRTableCell84().Text = CallerVerifier.GetString2(-1144246832)
        GetXRTableCell84().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetXRTableCell84().Weight = 1.0426680532420463R
        GetHeaderRowCellTen().CanGrow = False
        GetHeaderRowCellTen().Dpi = 254.0!
        GetHeaderRowCellTen().Name = CallerVerifier.GetString2(-1144177743)
        GetHeaderRowCellTen().StylePriority.UseTextAlignment = False
        GetHeaderRowCellTen().Text = CallerVerifier.GetString2(-1144212449)
        GetHeaderRowCellTen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderRowCellTen().Weight = 0.1291533608961022R
        GetXRTableCell85().CanGrow = False
        GetXRTableCell85().Dpi = 254.0!
        GetXRTableCell85().Name = CallerVerifier.GetString2(-1144178225)
        GetXRTableCell85().StylePriority.UseTextAlignment = False
        GetXRTableCell85().Text = CallerVerifier.GetString2(-1144234618)
        GetXRTableCell85().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetXRTableCell85().Weight = 0.18814508158450513R
        GetHeaderRowCellTwo().CanGrow = False
        GetHeaderRowCellTwo().Dpi = 254.0!
        GetHeaderRowCellTwo().Name = CallerVerifier.GetString2(-1144178300)
        GetHeaderRowCellTwo().StylePriority.UseTextAlignment = False
        GetHeaderRowCellTwo().Text = CallerVerifier.GetString2(-1144234542)
        GetHeaderRowCellTwo().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderRowCellTwo().Weight = 0.20922618480279187R
        GetHeaderRowCellThirteen().CanGrow = False
        GetHeaderRowCellThirteen().Dpi = 254.0!
        GetHeaderRowCellThirteen().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        GetHeaderRowCellThirteen().Multiline = True
        GetHeaderRowCellThirteen().Name = CallerVerifier.GetString2(-1144192560)
        GetHeaderRowCellThirteen().StylePriority.UseFont = False
        GetHeaderRowCellThirteen().StylePriority.UseTextAlignment = False
        GetHeaderRowCellThirteen().Text = CallerVerifier.GetString2(-1143394979)
        GetHeaderRowCellThirteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderRowCellThirteen().Weight = 0.24814309900574272R
        GetHeaderRowCellEleven().CanGrow = False
        GetHeaderRowCellEleven().Dpi = 254.0!
        GetHeaderRowCellEleven().Name = CallerVerifier.GetString2(-1144177501)
        GetHeaderRowCellEleven().StylePriority.UseTextAlignment = False
        GetHeaderRowCellEleven().Text = CallerVerifier.GetString2(-1142278233)
        GetHeaderRowCellEleven().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderRowCellEleven().Weight = 0.14704765788404592R
        GetHeaderRowCellTwelve().CanGrow = False
        GetHeaderRowCellTwelve().Dpi = 254.0!
        GetHeaderRowCellTwelve().Name = CallerVerifier.GetString2(-1144192700)
        GetHeaderRowCellTwelve().StylePriority.UseTextAlignment = False
        GetHeaderRowCellTwelve().Text = CallerVerifier.GetString2(-1143361819)
        GetHeaderRowCellTwelve().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderRowCellTwelve().Weight = 0.1703217561925144R
        GetHeaderRowCellSixteen().CanGrow = False
        GetHeaderRowCellSixteen().Dpi = 254.0!
        GetHeaderRowCellSixteen().Name = CallerVerifier.GetString2(-1144192610)
        GetHeaderRowCellSixteen().StylePriority.UseTextAlignment = False
        GetHeaderRowCellSixteen().Text = CallerVerifier.GetString2(-1144211970)
        GetHeaderRowCellSixteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderRowCellSixteen().Weight = 0.0991739664468318R
        GetHeaderRowCellFourteen().CanGrow = False
        GetHeaderRowCellFourteen().Dpi = 254.0!
        GetHeaderRowCellFourteen().Name = CallerVerifier.GetString2(-1144177906)
        GetHeaderRowCellFourteen().StylePriority.UseTextAlignment = False
        GetHeaderRowCellFourteen().Text = CallerVerifier.GetString2(-1144212019)
        GetHeaderRowCellFourteen().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderRowCellFourteen().Weight = 0.1864899633707845R
        GetHeaderValueCell().CanGrow = False
        GetHeaderValueCell().Dpi = 254.0!
        GetHeaderValueCell().Name = CallerVerifier.GetString2(-1144178249)
        GetHeaderValueCell().StylePriority.UseTextAlignment = False
        GetHeaderValueCell().Text = CallerVerifier.GetString2(-1144031158)
        GetHeaderValueCell().TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        GetHeaderValueCell().Weight = 0.24758471890771616R
        GetNestedGroupFooter().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetHeaderNoteLabel(), GetHeaderSideRule(), GetHeaderCaptionLabel(), GetHeaderFooterLabel(), GetHeaderFooterNoteLabel(), GetHeaderBottomRule()})
        GetNestedGroupFooter().Dpi = 254.0!
        GetNestedGroupFooter().HeightF = 137.5833!
        GetNestedGroupFooter().Name = CallerVerifier.GetString2(-1144376385)
        GetHeaderNoteLabel().Dpi = 254.0!
        GetHeaderNoteLabel().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        GetHeaderNoteLabel().LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 24.99993!)
        GetHeaderNoteLabel().Name = CallerVerifier.GetString2(-1144799224)
        GetHeaderNoteLabel().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetHeaderNoteLabel().SizeF = New System.Drawing.SizeF(349.25!, 62.31249!)
        GetHeaderNoteLabel().StylePriority.UseFont = False
        GetHeaderNoteLabel().Text = CallerVerifier.GetString2(-1142277853)
        GetHeaderSideRule().Dpi = 254.0!
        GetHeaderSideRule().LineWidth = 3.0!
        GetHeaderSideRule().LocationFloat = New DevExpress.Utils.PointFloat(1713.071!, 9.124928!)
        GetHeaderSideRule().Name = CallerVerifier.GetString2(-1144796428)
        GetHeaderSideRule().SizeF = New System.Drawing.SizeF(1058.929!, 5.291667!)
        GetHeaderCaptionLabel().BackColor = System.Drawing.Color.LightGray
        GetHeaderCaptionLabel().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetHeaderCaptionLabel().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142370319))})
        GetHeaderCaptionLabel().Dpi = 254.0!
        GetHeaderCaptionLabel().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        GetHeaderCaptionLabel().LocationFloat = New DevExpress.Utils.PointFloat(2543.966!, 24.99993!)
        GetHeaderCaptionLabel().Name = CallerVerifier.GetString2(-1144799176)
        GetHeaderCaptionLabel().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetHeaderCaptionLabel().SizeF = New System.Drawing.SizeF(235.8984!, 62.31249!)
        GetHeaderCaptionLabel().StylePriority.UseBackColor = False
        GetHeaderCaptionLabel().StylePriority.UseBorders = False
        GetHeaderCaptionLabel().StylePriority.UseFont = False
        GetHeaderCaptionLabel().StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary10.IgnoreNullValues = True
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetHeaderCaptionLabel().Summary = XrSummary10
        GetHeaderCaptionLabel().Text = CallerVerifier.GetString2(-1144799176)
        GetHeaderCaptionLabel().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderFooterLabel().BackColor = System.Drawing.Color.LightGray
        GetHeaderFooterLabel().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetHeaderFooterLabel().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142370722))})
        GetHeaderFooterLabel().Dpi = 254.0!
        GetHeaderFooterLabel().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        GetHeaderFooterLabel().LocationFloat = New DevExpress.Utils.PointFloat(2366.276!, 24.99993!)
        GetHeaderFooterLabel().Name = CallerVerifier.GetString2(-1144799208)
        GetHeaderFooterLabel().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetHeaderFooterLabel().SizeF = New System.Drawing.SizeF(177.6902!, 62.31249!)
        GetHeaderFooterLabel().StylePriority.UseBackColor = False
        GetHeaderFooterLabel().StylePriority.UseBorders = False
        GetHeaderFooterLabel().StylePriority.UseFont = False
        GetHeaderFooterLabel().StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary11.IgnoreNullValues = True
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetHeaderFooterLabel().Summary = XrSummary11
        GetHeaderFooterLabel().Text = CallerVerifier.GetString2(-1144799208)
        GetHeaderFooterLabel().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderFooterNoteLabel().BackColor = System.Drawing.Color.LightGray
        GetHeaderFooterNoteLabel().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetHeaderFooterNoteLabel().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142371072))})
        GetHeaderFooterNoteLabel().Dpi = 254.0!
        GetHeaderFooterNoteLabel().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 11.0!)
        GetHeaderFooterNoteLabel().LocationFloat = New DevExpress.Utils.PointFloat(2111.613!, 24.99993!)
        GetHeaderFooterNoteLabel().Name = CallerVerifier.GetString2(-1144799192)
        GetHeaderFooterNoteLabel().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetHeaderFooterNoteLabel().SizeF = New System.Drawing.SizeF(183.2915!, 62.31249!)
        GetHeaderFooterNoteLabel().StylePriority.UseBackColor = False
        GetHeaderFooterNoteLabel().StylePriority.UseBorders = False
        GetHeaderFooterNoteLabel().StylePriority.UseFont = False
        GetHeaderFooterNoteLabel().StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary12.IgnoreNullValues = True
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        GetHeaderFooterNoteLabel().Summary = XrSummary12
        GetHeaderFooterNoteLabel().Text = CallerVerifier.GetString2(-1144799192)
        GetHeaderFooterNoteLabel().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetHeaderBottomRule().Dpi = 254.0!
        GetHeaderBottomRule().LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        GetHeaderBottomRule().LineWidth = 3.0!
        GetHeaderBottomRule().LocationFloat = New DevExpress.Utils.PointFloat(0!, 107.2917!)
        GetHeaderBottomRule().Name = CallerVerifier.GetString2(-1144180463)
        GetHeaderBottomRule().SizeF = New System.Drawing.SizeF(2788.708!, 5.291667!)
        GetGroupHeaderBand28().Dpi = 254.0!
        GetGroupHeaderBand28().HeightF = 0.0!
        GetGroupHeaderBand28().Name = CallerVerifier.GetString2(-1142279586)
        GetGroupFooterBand29().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRLabel36(), GetXRLabel37(), GetXRLabel38(), GetXRLabel39(), GetXRLine40()})
        GetGroupFooterBand29().Dpi = 254.0!
        GetGroupFooterBand29().HeightF = 137.5833!
        GetGroupFooterBand29().Name = CallerVerifier.GetString2(-1142277054)
        GetXRLabel36().BackColor = System.Drawing.Color.LightGray
        GetXRLabel36().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRLabel36().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142276264))})
        GetXRLabel36().Dpi = 254.0!
        GetXRLabel36().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        GetXRLabel36().LocationFloat = New DevExpress.Utils.PointFloat(1496.945!, 50.27083!)
        GetXRLabel36().Name = CallerVerifier.GetString2(-1144192919)
        GetXRLabel36().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel36().SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        GetXRLabel36().StylePriority.UseBackColor = False
        GetXRLabel36().StylePriority.UseBorders = False
        GetXRLabel36().StylePriority.UseFont = False
        GetXRLabel36().StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary13.IgnoreNullValues = True
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        GetXRLabel36().Summary = XrSummary13
        GetXRLabel36().Text = CallerVerifier.GetString2(-1144192919)
        GetXRLabel36().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRLabel37().BackColor = System.Drawing.Color.LightGray
        GetXRLabel37().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRLabel37().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142276513))})
        GetXRLabel37().Dpi = 254.0!
        GetXRLabel37().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        GetXRLabel37().LocationFloat = New DevExpress.Utils.PointFloat(1806.371!, 50.27083!)
        GetXRLabel37().Name = CallerVerifier.GetString2(-1144192871)
        GetXRLabel37().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel37().SizeF = New System.Drawing.SizeF(305.2421!, 62.31249!)
        GetXRLabel37().StylePriority.UseBackColor = False
        GetXRLabel37().StylePriority.UseBorders = False
        GetXRLabel37().StylePriority.UseFont = False
        GetXRLabel37().StylePriority.UseTextAlignment = False
        XrSummary14.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary14.IgnoreNullValues = True
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        GetXRLabel37().Summary = XrSummary14
        GetXRLabel37().Text = CallerVerifier.GetString2(-1144192871)
        GetXRLabel37().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRLabel38().Dpi = 254.0!
        GetXRLabel38().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        GetXRLabel38().LocationFloat = New DevExpress.Utils.PointFloat(1146.342!, 50.27083!)
        GetXRLabel38().Name = CallerVerifier.GetString2(-1144177655)
        GetXRLabel38().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel38().SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        GetXRLabel38().StylePriority.UseFont = False
        GetXRLabel38().Text = CallerVerifier.GetString2(-1144178944)
        GetXRLabel39().BackColor = System.Drawing.Color.LightGray
        GetXRLabel39().Borders = DevExpress.XtraPrinting.BorderSide.All
        GetXRLabel39().DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1142276452))})
        GetXRLabel39().Dpi = 254.0!
        GetXRLabel39().Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        GetXRLabel39().LocationFloat = New DevExpress.Utils.PointFloat(2111.613!, 50.27083!)
        GetXRLabel39().Name = CallerVerifier.GetString2(-1144192349)
        GetXRLabel39().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRLabel39().SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        GetXRLabel39().StylePriority.UseBackColor = False
        GetXRLabel39().StylePriority.UseBorders = False
        GetXRLabel39().StylePriority.UseFont = False
        GetXRLabel39().StylePriority.UseTextAlignment = False
        XrSummary15.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary15.IgnoreNullValues = True
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        GetXRLabel39().Summary = XrSummary15
        GetXRLabel39().Text = CallerVerifier.GetString2(-1144192349)
        GetXRLabel39().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        GetXRLine40().Dpi = 254.0!
        GetXRLine40().LineWidth = 3.0!
        GetXRLine40().LocationFloat = New DevExpress.Utils.PointFloat(1477.071!, 31.75!)
        GetXRLine40().Name = CallerVerifier.GetString2(-1144177169)
        GetXRLine40().SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        GetPageFooterBand61().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {GetXRPageInfo62()})
        GetPageFooterBand61().Dpi = 254.0!
        GetPageFooterBand61().HeightF = 79.375!
        GetPageFooterBand61().Name = CallerVerifier.GetString2(-1144178046)
        GetXRPageInfo62().Dpi = 254.0!
        GetXRPageInfo62().Format = CallerVerifier.GetString2(-1144178031)
        GetXRPageInfo62().LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        GetXRPageInfo62().Name = CallerVerifier.GetString2(-1144178098)
        GetXRPageInfo62().Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        GetXRPageInfo62().SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        GetXRPageInfo62().StylePriority.UseTextAlignment = False
        GetXRPageInfo62().TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        GetXRControlStyle65().Name = CallerVerifier.GetString2(-1144178084)
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {GetDetailBand1(), GetTopMarginBand2(), GetBottomMarginBand3(), GetReportHeaderBand4(), GetReportFooterBand5(), GetDetailReportBand6(), GetGroupHeaderBand28(), GetGroupFooterBand29(), GetPageFooterBand61()})
        Me.DataMember = CallerVerifier.GetString2(-1144242247)
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1142276411)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(101, 69, 48, 95)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {GetParameter68(), GetParameter71()})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {GetXRControlStyle65()})
        Me.Version = CallerVerifier.GetString2(-1142289640)
        CType(GetXRTable8(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetXRTable18(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetHeaderTable(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetItemTable(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetXRTable73(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetXRTable80(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
