Partial Public NotInheritable Class GroupedListReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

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
        Dim XrSummary20 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary21 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary22 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedListReport2))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeader3 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.ReportLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.ReportLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.ReportLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupTable2 = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRow4 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell15 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupTable3 = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupCell16 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell17 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell18 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupTable4 = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupTable5 = New DevExpress.XtraReports.UI.XRTable()
        Me.FirstRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FirstRowCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FirstRowCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FirstRowCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ThirdRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FourthRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SecondRowCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondRowCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondRowCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondRowCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdRowCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdRowCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdRowCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdRowCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthRowCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthRowCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthRowCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthRowCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.FirstParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SecondParameter = New DevExpress.XtraReports.Parameters.Parameter()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 197.2501!
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = CallerVerifier.GetString2(-1144180372)
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 102.0!
        Me.TopMargin.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 94.0!
        Me.BottomMargin.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitleLabel, Me.ReportPanel, Me.ReportLabel5})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 116.4167!
        Me.ReportHeader.Name = CallerVerifier.GetString2(-1144180032)
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportLine1, Me.ReportLine2, Me.ReportLabel6, Me.ReportLabel7, Me.ReportLabel8, Me.ReportLabel9})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 145.5208!
        Me.ReportFooter.Name = CallerVerifier.GetString2(-1144179827)
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 79.375!
        Me.PageFooter.Name = CallerVerifier.GetString2(-1144178046)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel1, Me.GroupLabel2})
        Me.GroupHeader1.Dpi = 254.0!
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144074188), DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)})
        Me.GroupHeader1.HeightF = 89.95834!
        Me.GroupHeader1.Level = 2
        Me.GroupHeader1.Name = CallerVerifier.GetString2(-1144192902)
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel3, Me.GroupLabel4, Me.GroupTable1, Me.GroupLine, Me.GroupTable2})
        Me.GroupFooter1.Dpi = 254.0!
        Me.GroupFooter1.HeightF = 293.6875!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Level = 2
        Me.GroupFooter1.Name = CallerVerifier.GetString2(-1144192993)
        Me.GroupFooter1.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBandExceptLastEntry
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel5, Me.GroupTable3, Me.GroupLabel6})
        Me.GroupHeader2.Dpi = 254.0!
        Me.GroupHeader2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144099950), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader2.HeightF = 83.42001!
        Me.GroupHeader2.KeepTogether = True
        Me.GroupHeader2.Level = 1
        Me.GroupHeader2.Name = CallerVerifier.GetString2(-1144178367)
        '
        'GroupHeader3
        '
        Me.GroupHeader3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel7, Me.GroupLabel8, Me.GroupLabel9, Me.GroupLabel10, Me.GroupLabel11, Me.GroupLine2})
        Me.GroupHeader3.Dpi = 254.0!
        Me.GroupHeader3.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(CallerVerifier.GetString2(-1144099841), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader3.HeightF = 79.375!
        Me.GroupHeader3.Name = CallerVerifier.GetString2(-1144177159)
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel12, Me.GroupLine3, Me.GroupLabel13, Me.GroupTable4, Me.GroupTable5})
        Me.GroupFooter2.Dpi = 254.0!
        Me.GroupFooter2.HeightF = 317.5!
        Me.GroupFooter2.KeepTogether = True
        Me.GroupFooter2.Level = 1
        Me.GroupFooter2.Name = CallerVerifier.GetString2(-1144192439)
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(262.7429!, 0.0!)
        Me.DetailTable.Name = CallerVerifier.GetString2(-1144178504)
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow, Me.DetailRow2, Me.DetailRow3})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(1102.344!, 192.8542!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCell1, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = CallerVerifier.GetString2(-1144178551)
        Me.DetailRow.Weight = 1.0R
        '
        'DetailRow2
        '
        Me.DetailRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCell5, Me.DetailCell6, Me.DetailCell7, Me.DetailCell8})
        Me.DetailRow2.Dpi = 254.0!
        Me.DetailRow2.Name = CallerVerifier.GetString2(-1144178681)
        Me.DetailRow2.Weight = 1.0R
        '
        'DetailRow3
        '
        Me.DetailRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCell9, Me.DetailCell10, Me.DetailCell11, Me.DetailCell12})
        Me.DetailRow3.Dpi = 254.0!
        Me.DetailRow3.Name = CallerVerifier.GetString2(-1144178271)
        Me.DetailRow3.Weight = 1.0R
        '
        'DetailCell1
        '
        Me.DetailCell1.CanGrow = False
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.DetailCell1.Name = CallerVerifier.GetString2(-1144178529)
        Me.DetailCell1.StylePriority.UseFont = False
        Me.DetailCell1.StylePriority.UseTextAlignment = False
        Me.DetailCell1.Text = CallerVerifier.GetString2(-1144179900)
        Me.DetailCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell1.Weight = 0.24267630912270977R
        '
        'DetailCell2
        '
        Me.DetailCell2.CanGrow = False
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144192478))})
        Me.DetailCell2.Name = CallerVerifier.GetString2(-1144178589)
        Me.DetailCell2.StylePriority.UseTextAlignment = False
        Me.DetailCell2.Text = CallerVerifier.GetString2(-1144178589)
        Me.DetailCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell2.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell2.Weight = 0.3502501604653558R
        '
        'DetailCell3
        '
        Me.DetailCell3.CanGrow = False
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144192493))})
        Me.DetailCell3.Name = CallerVerifier.GetString2(-1144178597)
        Me.DetailCell3.StylePriority.UseTextAlignment = False
        Me.DetailCell3.Text = CallerVerifier.GetString2(-1144178597)
        Me.DetailCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell3.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell3.Weight = 0.34060045963714297R
        '
        'DetailCell4
        '
        Me.DetailCell4.CanGrow = False
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144192012))})
        Me.DetailCell4.Name = CallerVerifier.GetString2(-1144178637)
        Me.DetailCell4.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = CallerVerifier.GetString2(-1144179510)
        XrSummary1.Func = CType(3, DevExpress.XtraReports.UI.SummaryFunc)
        Me.DetailCell4.Summary = XrSummary1
        Me.DetailCell4.Text = CallerVerifier.GetString2(-1144178637)
        Me.DetailCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell4.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell4.Weight = 0.3374826895039489R
        '
        'DetailCell5
        '
        Me.DetailCell5.CanGrow = False
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.DetailCell5.Name = CallerVerifier.GetString2(-1144178667)
        Me.DetailCell5.StylePriority.UseFont = False
        Me.DetailCell5.StylePriority.UseTextAlignment = False
        Me.DetailCell5.Text = CallerVerifier.GetString2(-1144179220)
        Me.DetailCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell5.Weight = 0.24267630912270977R
        '
        'DetailCell6
        '
        Me.DetailCell6.CanGrow = False
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144192095))})
        Me.DetailCell6.Name = CallerVerifier.GetString2(-1144178182)
        Me.DetailCell6.StylePriority.UseTextAlignment = False
        Me.DetailCell6.Text = CallerVerifier.GetString2(-1144178182)
        Me.DetailCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell6.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell6.Weight = 0.3502501604653558R
        '
        'DetailCell7
        '
        Me.DetailCell7.CanGrow = False
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144192112))})
        Me.DetailCell7.Name = CallerVerifier.GetString2(-1144178225)
        Me.DetailCell7.StylePriority.UseTextAlignment = False
        Me.DetailCell7.Text = CallerVerifier.GetString2(-1144178225)
        Me.DetailCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell7.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell7.Weight = 0.3406007307642713R
        '
        'DetailCell8
        '
        Me.DetailCell8.CanGrow = False
        Me.DetailCell8.Dpi = 254.0!
        Me.DetailCell8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144192177))})
        Me.DetailCell8.Name = CallerVerifier.GetString2(-1144178212)
        Me.DetailCell8.StylePriority.UseTextAlignment = False
        Me.DetailCell8.Text = CallerVerifier.GetString2(-1144178212)
        Me.DetailCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell8.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell8.Weight = 0.3374824183768206R
        '
        'DetailCell9
        '
        Me.DetailCell9.CanGrow = False
        Me.DetailCell9.Dpi = 254.0!
        Me.DetailCell9.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.DetailCell9.Name = CallerVerifier.GetString2(-1144178249)
        Me.DetailCell9.StylePriority.UseFont = False
        Me.DetailCell9.StylePriority.UseTextAlignment = False
        Me.DetailCell9.Text = CallerVerifier.GetString2(-1144179023)
        Me.DetailCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell9.Weight = 0.24267630912270974R
        '
        'DetailCell10
        '
        Me.DetailCell10.CanGrow = False
        Me.DetailCell10.Dpi = 254.0!
        Me.DetailCell10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144192198))})
        Me.DetailCell10.Name = CallerVerifier.GetString2(-1144178300)
        Me.DetailCell10.StylePriority.UseTextAlignment = False
        Me.DetailCell10.Text = CallerVerifier.GetString2(-1144178300)
        Me.DetailCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell10.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell10.Weight = 0.35025029602891994R
        '
        'DetailCell11
        '
        Me.DetailCell11.CanGrow = False
        Me.DetailCell11.Dpi = 254.0!
        Me.DetailCell11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191765))})
        Me.DetailCell11.Name = CallerVerifier.GetString2(-1144178327)
        Me.DetailCell11.StylePriority.UseTextAlignment = False
        Me.DetailCell11.Text = CallerVerifier.GetString2(-1144178327)
        Me.DetailCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell11.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell11.Weight = 0.34060052741892505R
        '
        'DetailCell12
        '
        Me.DetailCell12.CanGrow = False
        Me.DetailCell12.Dpi = 254.0!
        Me.DetailCell12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191796))})
        Me.DetailCell12.Name = CallerVerifier.GetString2(-1144178307)
        Me.DetailCell12.StylePriority.UseTextAlignment = False
        Me.DetailCell12.Text = CallerVerifier.GetString2(-1144178307)
        Me.DetailCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell12.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.DetailCell12.Weight = 0.3374824861586027R
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(868.2852!, 25.00001!)
        Me.ReportTitleLabel.Name = CallerVerifier.GetString2(-1144180011)
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(328.2394!, 55.5625!)
        Me.ReportTitleLabel.StylePriority.UseBorders = False
        Me.ReportTitleLabel.Text = CallerVerifier.GetString2(-1144180058)
        '
        'ReportPanel
        '
        Me.ReportPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportLabel1, Me.ReportLabel2, Me.ReportLabel3, Me.ReportLabel4})
        Me.ReportPanel.Dpi = 254.0!
        Me.ReportPanel.LocationFloat = New DevExpress.Utils.PointFloat(1204.573!, 15.60418!)
        Me.ReportPanel.Name = CallerVerifier.GetString2(-1144180079)
        Me.ReportPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.ReportPanel.StylePriority.UseBorders = False
        '
        'ReportLabel5
        '
        Me.ReportLabel5.Dpi = 254.0!
        Me.ReportLabel5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportLabel5.LocationFloat = New DevExpress.Utils.PointFloat(14.23137!, 20.89585!)
        Me.ReportLabel5.Name = CallerVerifier.GetString2(-1144179759)
        Me.ReportLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel5.SizeF = New System.Drawing.SizeF(835.0975!, 66.14584!)
        Me.ReportLabel5.StylePriority.UseFont = False
        Me.ReportLabel5.StylePriority.UseTextAlignment = False
        Me.ReportLabel5.Text = CallerVerifier.GetString2(-1144176841)
        Me.ReportLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportLabel1
        '
        Me.ReportLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportLabel1.CanGrow = False
        Me.ReportLabel1.Dpi = 254.0!
        Me.ReportLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191815))})
        Me.ReportLabel1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ReportLabel1.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.ReportLabel1.Name = CallerVerifier.GetString2(-1144180107)
        Me.ReportLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel1.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.ReportLabel1.StylePriority.UseBorders = False
        Me.ReportLabel1.StylePriority.UseFont = False
        Me.ReportLabel1.Text = CallerVerifier.GetString2(-1144180155)
        Me.ReportLabel1.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'ReportLabel2
        '
        Me.ReportLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportLabel2.Dpi = 254.0!
        Me.ReportLabel2.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.ReportLabel2.Name = CallerVerifier.GetString2(-1144180215)
        Me.ReportLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel2.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ReportLabel2.StylePriority.UseBorders = False
        Me.ReportLabel2.Text = CallerVerifier.GetString2(-1144180199)
        '
        'ReportLabel3
        '
        Me.ReportLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportLabel3.CanGrow = False
        Me.ReportLabel3.Dpi = 254.0!
        Me.ReportLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191818))})
        Me.ReportLabel3.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.ReportLabel3.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ReportLabel3.Name = CallerVerifier.GetString2(-1144179734)
        Me.ReportLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel3.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ReportLabel3.StylePriority.UseBorders = False
        Me.ReportLabel3.StylePriority.UseFont = False
        Me.ReportLabel3.Text = CallerVerifier.GetString2(-1144179734)
        Me.ReportLabel3.TextFormatString = CallerVerifier.GetString2(-1144180126)
        '
        'ReportLabel4
        '
        Me.ReportLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportLabel4.Dpi = 254.0!
        Me.ReportLabel4.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ReportLabel4.Name = CallerVerifier.GetString2(-1144179728)
        Me.ReportLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel4.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ReportLabel4.StylePriority.UseBorders = False
        Me.ReportLabel4.Text = CallerVerifier.GetString2(-1144191869)
        '
        'ReportLine1
        '
        Me.ReportLine1.Dpi = 254.0!
        Me.ReportLine1.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.ReportLine1.LocationFloat = New DevExpress.Utils.PointFloat(643.6313!, 112.5834!)
        Me.ReportLine1.Name = CallerVerifier.GetString2(-1144192784)
        Me.ReportLine1.SizeF = New System.Drawing.SizeF(1315.436!, 17.06243!)
        '
        'ReportLine2
        '
        Me.ReportLine2.Dpi = 254.0!
        Me.ReportLine2.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.ReportLine2.LocationFloat = New DevExpress.Utils.PointFloat(643.6314!, 18.73255!)
        Me.ReportLine2.Name = CallerVerifier.GetString2(-1144178457)
        Me.ReportLine2.SizeF = New System.Drawing.SizeF(1315.436!, 17.06243!)
        '
        'ReportLabel6
        '
        Me.ReportLabel6.Dpi = 254.0!
        Me.ReportLabel6.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.ReportLabel6.LocationFloat = New DevExpress.Utils.PointFloat(666.75!, 35.79497!)
        Me.ReportLabel6.Name = CallerVerifier.GetString2(-1144192830)
        Me.ReportLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel6.SizeF = New System.Drawing.SizeF(364.8849!, 62.3125!)
        Me.ReportLabel6.StylePriority.UseFont = False
        Me.ReportLabel6.Text = CallerVerifier.GetString2(-1144192814)
        '
        'ReportLabel7
        '
        Me.ReportLabel7.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportLabel7.Dpi = 254.0!
        Me.ReportLabel7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191844))})
        Me.ReportLabel7.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1647.303!, 39.6875!)
        Me.ReportLabel7.Name = CallerVerifier.GetString2(-1144192887)
        Me.ReportLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel7.SizeF = New System.Drawing.SizeF(292.6971!, 58.42!)
        Me.ReportLabel7.StylePriority.UseBorders = False
        Me.ReportLabel7.StylePriority.UseFont = False
        Me.ReportLabel7.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportLabel7.Summary = XrSummary2
        Me.ReportLabel7.Text = CallerVerifier.GetString2(-1144192887)
        Me.ReportLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportLabel7.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ReportLabel8
        '
        Me.ReportLabel8.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportLabel8.Dpi = 254.0!
        Me.ReportLabel8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191911))})
        Me.ReportLabel8.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportLabel8.LocationFloat = New DevExpress.Utils.PointFloat(1351.9!, 39.6875!)
        Me.ReportLabel8.Name = CallerVerifier.GetString2(-1144192871)
        Me.ReportLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel8.SizeF = New System.Drawing.SizeF(295.4022!, 58.42!)
        Me.ReportLabel8.StylePriority.UseBorders = False
        Me.ReportLabel8.StylePriority.UseFont = False
        Me.ReportLabel8.StylePriority.UseTextAlignment = False
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportLabel8.Summary = XrSummary3
        Me.ReportLabel8.Text = CallerVerifier.GetString2(-1144192871)
        Me.ReportLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportLabel8.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'ReportLabel9
        '
        Me.ReportLabel9.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportLabel9.Dpi = 254.0!
        Me.ReportLabel9.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191998))})
        Me.ReportLabel9.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportLabel9.LocationFloat = New DevExpress.Utils.PointFloat(1048.129!, 39.6875!)
        Me.ReportLabel9.Name = CallerVerifier.GetString2(-1144192919)
        Me.ReportLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportLabel9.SizeF = New System.Drawing.SizeF(303.7714!, 58.42!)
        Me.ReportLabel9.StylePriority.UseBorders = False
        Me.ReportLabel9.StylePriority.UseFont = False
        Me.ReportLabel9.StylePriority.UseTextAlignment = False
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportLabel9.Summary = XrSummary4
        Me.ReportLabel9.Text = CallerVerifier.GetString2(-1144192919)
        Me.ReportLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ReportLabel9.TextFormatString = CallerVerifier.GetString2(-1144179510)
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1610.848!, 24.99993!)
        Me.PageInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = CallerVerifier.GetString2(-1144178031)
        '
        'GroupLabel1
        '
        Me.GroupLabel1.Dpi = 254.0!
        Me.GroupLabel1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 14.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel1.LocationFloat = New DevExpress.Utils.PointFloat(535.9536!, 14.47586!)
        Me.GroupLabel1.Name = CallerVerifier.GetString2(-1144192957)
        Me.GroupLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel1.SizeF = New System.Drawing.SizeF(177.2708!, 75.48248!)
        Me.GroupLabel1.StylePriority.UseFont = False
        Me.GroupLabel1.Text = CallerVerifier.GetString2(-1144192932)
        '
        'GroupLabel2
        '
        Me.GroupLabel2.Dpi = 254.0!
        Me.GroupLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191549))})
        Me.GroupLabel2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 14.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel2.LocationFloat = New DevExpress.Utils.PointFloat(741.6819!, 14.47586!)
        Me.GroupLabel2.Name = CallerVerifier.GetString2(-1144193010)
        Me.GroupLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel2.SizeF = New System.Drawing.SizeF(523.6344!, 75.48248!)
        Me.GroupLabel2.StylePriority.UseFont = False
        Me.GroupLabel2.Text = CallerVerifier.GetString2(-1144193010)
        '
        'GroupLabel3
        '
        Me.GroupLabel3.Dpi = 254.0!
        Me.GroupLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191549))})
        Me.GroupLabel3.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel3.LocationFloat = New DevExpress.Utils.PointFloat(767.407!, 28.89245!)
        Me.GroupLabel3.Name = CallerVerifier.GetString2(-1144178889)
        Me.GroupLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel3.SizeF = New System.Drawing.SizeF(280.7217!, 58.41999!)
        Me.GroupLabel3.StylePriority.UseFont = False
        Me.GroupLabel3.Text = CallerVerifier.GetString2(-1144178889)
        '
        'GroupLabel4
        '
        Me.GroupLabel4.Dpi = 254.0!
        Me.GroupLabel4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel4.LocationFloat = New DevExpress.Utils.PointFloat(593.2858!, 24.99993!)
        Me.GroupLabel4.Name = CallerVerifier.GetString2(-1144192544)
        Me.GroupLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel4.SizeF = New System.Drawing.SizeF(158.5099!, 62.31249!)
        Me.GroupLabel4.StylePriority.UseFont = False
        Me.GroupLabel4.Text = CallerVerifier.GetString2(-1144177638)
        '
        'GroupTable1
        '
        Me.GroupTable1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.GroupTable1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTable1.BorderWidth = 3.0!
        Me.GroupTable1.Dpi = 254.0!
        Me.GroupTable1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupTable1.LocationFloat = New DevExpress.Utils.PointFloat(737.2265!, 103.1875!)
        Me.GroupTable1.Name = CallerVerifier.GetString2(-1144192527)
        Me.GroupTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupRow1, Me.GroupRow2, Me.GroupRow3})
        Me.GroupTable1.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.GroupTable1.StylePriority.UseBackColor = False
        Me.GroupTable1.StylePriority.UseBorders = False
        Me.GroupTable1.StylePriority.UseBorderWidth = False
        Me.GroupTable1.StylePriority.UseFont = False
        '
        'GroupLine
        '
        Me.GroupLine.Dpi = 254.0!
        Me.GroupLine.LocationFloat = New DevExpress.Utils.PointFloat(4.037221E-05!, 0.0!)
        Me.GroupLine.Name = CallerVerifier.GetString2(-1144192728)
        Me.GroupLine.SizeF = New System.Drawing.SizeF(1940.0!, 11.77076!)
        '
        'GroupTable2
        '
        Me.GroupTable2.BackColor = System.Drawing.Color.LightGray
        Me.GroupTable2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTable2.Dpi = 254.0!
        Me.GroupTable2.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTable2.LocationFloat = New DevExpress.Utils.PointFloat(1048.129!, 24.99993!)
        Me.GroupTable2.Name = CallerVerifier.GetString2(-1144192710)
        Me.GroupTable2.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupRow4})
        Me.GroupTable2.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.GroupTable2.StylePriority.UseBackColor = False
        Me.GroupTable2.StylePriority.UseBorders = False
        Me.GroupTable2.StylePriority.UseFont = False
        Me.GroupTable2.StylePriority.UseTextAlignment = False
        Me.GroupTable2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupRow1
        '
        Me.GroupRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCell1, Me.GroupCell2, Me.GroupCell3, Me.GroupCell4})
        Me.GroupRow1.Dpi = 254.0!
        Me.GroupRow1.Name = CallerVerifier.GetString2(-1144192574)
        Me.GroupRow1.Weight = 1.0R
        '
        'GroupRow2
        '
        Me.GroupRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCell5, Me.GroupCell6, Me.GroupCell7, Me.GroupCell8})
        Me.GroupRow2.Dpi = 254.0!
        Me.GroupRow2.Name = CallerVerifier.GetString2(-1144192604)
        Me.GroupRow2.Weight = 1.0R
        '
        'GroupRow3
        '
        Me.GroupRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCell9, Me.GroupCell10, Me.GroupCell11, Me.GroupCell12})
        Me.GroupRow3.Dpi = 254.0!
        Me.GroupRow3.Name = CallerVerifier.GetString2(-1144192670)
        Me.GroupRow3.Weight = 1.0R
        '
        'GroupCell1
        '
        Me.GroupCell1.CanGrow = False
        Me.GroupCell1.Dpi = 254.0!
        Me.GroupCell1.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.GroupCell1.Name = CallerVerifier.GetString2(-1144178569)
        Me.GroupCell1.StylePriority.UseFont = False
        Me.GroupCell1.StylePriority.UseTextAlignment = False
        Me.GroupCell1.Text = CallerVerifier.GetString2(-1144179900)
        Me.GroupCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell1.Weight = 0.3584720554628501R
        '
        'GroupCell2
        '
        Me.GroupCell2.CanGrow = False
        Me.GroupCell2.Dpi = 254.0!
        Me.GroupCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191530))})
        Me.GroupCell2.Name = CallerVerifier.GetString2(-1144192560)
        Me.GroupCell2.StylePriority.UseTextAlignment = False
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell2.Summary = XrSummary5
        Me.GroupCell2.Text = CallerVerifier.GetString2(-1144192560)
        Me.GroupCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell2.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell2.Weight = 0.3502501604653558R
        '
        'GroupCell3
        '
        Me.GroupCell3.CanGrow = False
        Me.GroupCell3.Dpi = 254.0!
        Me.GroupCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191593))})
        Me.GroupCell3.Name = CallerVerifier.GetString2(-1144178641)
        Me.GroupCell3.StylePriority.UseTextAlignment = False
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell3.Summary = XrSummary6
        Me.GroupCell3.Text = CallerVerifier.GetString2(-1144178641)
        Me.GroupCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell3.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell3.Weight = 0.34060045963714297R
        '
        'GroupCell4
        '
        Me.GroupCell4.CanGrow = False
        Me.GroupCell4.Dpi = 254.0!
        Me.GroupCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191656))})
        Me.GroupCell4.Name = CallerVerifier.GetString2(-1144177743)
        Me.GroupCell4.StylePriority.UseTextAlignment = False
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell4.Summary = XrSummary7
        Me.GroupCell4.Text = CallerVerifier.GetString2(-1144177743)
        Me.GroupCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell4.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell4.Weight = 0.3374826895039489R
        '
        'GroupCell5
        '
        Me.GroupCell5.CanGrow = False
        Me.GroupCell5.Dpi = 254.0!
        Me.GroupCell5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.GroupCell5.Name = CallerVerifier.GetString2(-1144192630)
        Me.GroupCell5.StylePriority.UseFont = False
        Me.GroupCell5.StylePriority.UseTextAlignment = False
        Me.GroupCell5.Text = CallerVerifier.GetString2(-1144179220)
        Me.GroupCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell5.Weight = 0.3584720554628501R
        '
        'GroupCell6
        '
        Me.GroupCell6.CanGrow = False
        Me.GroupCell6.Dpi = 254.0!
        Me.GroupCell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191739))})
        Me.GroupCell6.Name = CallerVerifier.GetString2(-1144192610)
        Me.GroupCell6.StylePriority.UseTextAlignment = False
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell6.Summary = XrSummary8
        Me.GroupCell6.Text = CallerVerifier.GetString2(-1144192610)
        Me.GroupCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell6.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell6.Weight = 0.3502501604653558R
        '
        'GroupCell7
        '
        Me.GroupCell7.CanGrow = False
        Me.GroupCell7.Dpi = 254.0!
        Me.GroupCell7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191292))})
        Me.GroupCell7.Name = CallerVerifier.GetString2(-1144177834)
        Me.GroupCell7.StylePriority.UseTextAlignment = False
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell7.Summary = XrSummary9
        Me.GroupCell7.Text = CallerVerifier.GetString2(-1144177834)
        Me.GroupCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell7.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell7.Weight = 0.3406007307642713R
        '
        'GroupCell8
        '
        Me.GroupCell8.CanGrow = False
        Me.GroupCell8.Dpi = 254.0!
        Me.GroupCell8.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191357))})
        Me.GroupCell8.Name = CallerVerifier.GetString2(-1144177906)
        Me.GroupCell8.StylePriority.UseTextAlignment = False
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell8.Summary = XrSummary10
        Me.GroupCell8.Text = CallerVerifier.GetString2(-1144177906)
        Me.GroupCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell8.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell8.Weight = 0.3374824183768206R
        '
        'GroupCell9
        '
        Me.GroupCell9.CanGrow = False
        Me.GroupCell9.Dpi = 254.0!
        Me.GroupCell9.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.GroupCell9.Name = CallerVerifier.GetString2(-1144192656)
        Me.GroupCell9.StylePriority.UseFont = False
        Me.GroupCell9.StylePriority.UseTextAlignment = False
        Me.GroupCell9.Text = CallerVerifier.GetString2(-1144179023)
        Me.GroupCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell9.Weight = 0.3584720554628501R
        '
        'GroupCell10
        '
        Me.GroupCell10.CanGrow = False
        Me.GroupCell10.Dpi = 254.0!
        Me.GroupCell10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191998))})
        Me.GroupCell10.Name = CallerVerifier.GetString2(-1144192700)
        Me.GroupCell10.StylePriority.UseTextAlignment = False
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell10.Summary = XrSummary11
        Me.GroupCell10.Text = CallerVerifier.GetString2(-1144192700)
        Me.GroupCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell10.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell10.Weight = 0.35025029602891994R
        '
        'GroupCell11
        '
        Me.GroupCell11.CanGrow = False
        Me.GroupCell11.Dpi = 254.0!
        Me.GroupCell11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191911))})
        Me.GroupCell11.Name = CallerVerifier.GetString2(-1144177501)
        Me.GroupCell11.StylePriority.UseTextAlignment = False
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell11.Summary = XrSummary12
        Me.GroupCell11.Text = CallerVerifier.GetString2(-1144177501)
        Me.GroupCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell11.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell11.Weight = 0.34060052741892505R
        '
        'GroupCell12
        '
        Me.GroupCell12.CanGrow = False
        Me.GroupCell12.Dpi = 254.0!
        Me.GroupCell12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191844))})
        Me.GroupCell12.Name = CallerVerifier.GetString2(-1144177509)
        Me.GroupCell12.StylePriority.UseTextAlignment = False
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupCell12.Summary = XrSummary13
        Me.GroupCell12.Text = CallerVerifier.GetString2(-1144177509)
        Me.GroupCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell12.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.GroupCell12.Weight = 0.3374824861586027R
        '
        'GroupRow4
        '
        Me.GroupRow4.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCell13, Me.GroupCell14, Me.GroupCell15})
        Me.GroupRow4.Dpi = 254.0!
        Me.GroupRow4.Name = CallerVerifier.GetString2(-1144192757)
        Me.GroupRow4.Weight = 1.0R
        '
        'GroupCell13
        '
        Me.GroupCell13.CanGrow = False
        Me.GroupCell13.Dpi = 254.0!
        Me.GroupCell13.Name = CallerVerifier.GetString2(-1144192743)
        Me.GroupCell13.StylePriority.UseTextAlignment = False
        Me.GroupCell13.Text = CallerVerifier.GetString2(-1144191410)
        Me.GroupCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell13.Weight = 0.3798793793458103R
        '
        'GroupCell14
        '
        Me.GroupCell14.CanGrow = False
        Me.GroupCell14.Dpi = 254.0!
        Me.GroupCell14.Name = CallerVerifier.GetString2(-1144192274)
        Me.GroupCell14.StylePriority.UseTextAlignment = False
        Me.GroupCell14.Text = CallerVerifier.GetString2(-1144212019)
        Me.GroupCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell14.Weight = 0.3694123554584879R
        '
        'GroupCell15
        '
        Me.GroupCell15.CanGrow = False
        Me.GroupCell15.Dpi = 254.0!
        Me.GroupCell15.Name = CallerVerifier.GetString2(-1144192269)
        Me.GroupCell15.StylePriority.UseTextAlignment = False
        Me.GroupCell15.Text = CallerVerifier.GetString2(-1144031158)
        Me.GroupCell15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell15.Weight = 0.3660302614453219R
        '
        'GroupLabel5
        '
        Me.GroupLabel5.Dpi = 254.0!
        Me.GroupLabel5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191447))})
        Me.GroupLabel5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel5.LocationFloat = New DevExpress.Utils.PointFloat(212.472!, 25.00001!)
        Me.GroupLabel5.Name = CallerVerifier.GetString2(-1144178409)
        Me.GroupLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel5.SizeF = New System.Drawing.SizeF(190.5!, 58.42!)
        Me.GroupLabel5.StylePriority.UseFont = False
        Me.GroupLabel5.Text = CallerVerifier.GetString2(-1144178409)
        '
        'GroupTable3
        '
        Me.GroupTable3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupTable3.BackColor = System.Drawing.Color.LightGray
        Me.GroupTable3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTable3.Dpi = 254.0!
        Me.GroupTable3.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTable3.LocationFloat = New DevExpress.Utils.PointFloat(473.2163!, 17.27422!)
        Me.GroupTable3.Name = CallerVerifier.GetString2(-1144177945)
        Me.GroupTable3.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupRow5})
        Me.GroupTable3.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.GroupTable3.StylePriority.UseBackColor = False
        Me.GroupTable3.StylePriority.UseBorders = False
        Me.GroupTable3.StylePriority.UseFont = False
        Me.GroupTable3.StylePriority.UseTextAlignment = False
        Me.GroupTable3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupLabel6
        '
        Me.GroupLabel6.Dpi = 254.0!
        Me.GroupLabel6.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel6.LocationFloat = New DevExpress.Utils.PointFloat(48.31892!, 25.00001!)
        Me.GroupLabel6.Name = CallerVerifier.GetString2(-1144178348)
        Me.GroupLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel6.SizeF = New System.Drawing.SizeF(148.1667!, 58.42!)
        Me.GroupLabel6.StylePriority.UseFont = False
        Me.GroupLabel6.Text = CallerVerifier.GetString2(-1144121149)
        '
        'GroupRow5
        '
        Me.GroupRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupCell16, Me.GroupCell17, Me.GroupCell18})
        Me.GroupRow5.Dpi = 254.0!
        Me.GroupRow5.Name = CallerVerifier.GetString2(-1144177936)
        Me.GroupRow5.Weight = 1.0R
        '
        'GroupCell16
        '
        Me.GroupCell16.CanGrow = False
        Me.GroupCell16.Dpi = 254.0!
        Me.GroupCell16.Name = CallerVerifier.GetString2(-1144177978)
        Me.GroupCell16.StylePriority.UseTextAlignment = False
        Me.GroupCell16.Text = CallerVerifier.GetString2(-1144191410)
        Me.GroupCell16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell16.Weight = 0.3798793793458103R
        '
        'GroupCell17
        '
        Me.GroupCell17.CanGrow = False
        Me.GroupCell17.Dpi = 254.0!
        Me.GroupCell17.Name = CallerVerifier.GetString2(-1144178006)
        Me.GroupCell17.StylePriority.UseTextAlignment = False
        Me.GroupCell17.Text = CallerVerifier.GetString2(-1144212019)
        Me.GroupCell17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCell17.Weight = 0.3694123554584879R
        '
        'GroupCell18
        '
        Me.GroupCell18.CanGrow = False
        Me.GroupCell18.Dpi = 254.0!
        Me.GroupCell18.Name = CallerVerifier.GetString2(-1144177986)
        Me.GroupCell18.StylePriority.UseTextAlignment = False
        Me.GroupCell18.Text = CallerVerifier.GetString2(-1144031158)
        Me.GroupCell18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCell18.Weight = 0.3660302614453219R
        '
        'GroupLabel7
        '
        Me.GroupLabel7.Dpi = 254.0!
        Me.GroupLabel7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191432))})
        Me.GroupLabel7.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupLabel7.LocationFloat = New DevExpress.Utils.PointFloat(14.23137!, 14.68749!)
        Me.GroupLabel7.Name = CallerVerifier.GetString2(-1144180479)
        Me.GroupLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel7.SizeF = New System.Drawing.SizeF(1265.482!, 55.56253!)
        Me.GroupLabel7.StylePriority.UseFont = False
        Me.GroupLabel7.Text = CallerVerifier.GetString2(-1144180479)
        '
        'GroupLabel8
        '
        Me.GroupLabel8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupLabel8.Dpi = 254.0!
        Me.GroupLabel8.LocationFloat = New DevExpress.Utils.PointFloat(1296.907!, 14.68757!)
        Me.GroupLabel8.Name = CallerVerifier.GetString2(-1144176820)
        Me.GroupLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel8.SizeF = New System.Drawing.SizeF(95.24999!, 55.56249!)
        Me.GroupLabel8.StylePriority.UseBorders = False
        Me.GroupLabel8.Text = CallerVerifier.GetString2(-1144180199)
        '
        'GroupLabel9
        '
        Me.GroupLabel9.Dpi = 254.0!
        Me.GroupLabel9.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191457))})
        Me.GroupLabel9.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.GroupLabel9.LocationFloat = New DevExpress.Utils.PointFloat(1392.157!, 14.68757!)
        Me.GroupLabel9.Name = CallerVerifier.GetString2(-1144176772)
        Me.GroupLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel9.SizeF = New System.Drawing.SizeF(206.8453!, 55.56256!)
        Me.GroupLabel9.StylePriority.UseFont = False
        Me.GroupLabel9.StylePriority.UseTextAlignment = False
        Me.GroupLabel9.Text = CallerVerifier.GetString2(-1144176772)
        Me.GroupLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupLabel10
        '
        Me.GroupLabel10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.GroupLabel10.Dpi = 254.0!
        Me.GroupLabel10.LocationFloat = New DevExpress.Utils.PointFloat(1617.053!, 14.68757!)
        Me.GroupLabel10.Name = CallerVerifier.GetString2(-1144176759)
        Me.GroupLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel10.SizeF = New System.Drawing.SizeF(86.71375!, 55.56248!)
        Me.GroupLabel10.StylePriority.UseBorders = False
        Me.GroupLabel10.Text = CallerVerifier.GetString2(-1144191869)
        '
        'GroupLabel11
        '
        Me.GroupLabel11.Dpi = 254.0!
        Me.GroupLabel11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144190978))})
        Me.GroupLabel11.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!)
        Me.GroupLabel11.LocationFloat = New DevExpress.Utils.PointFloat(1722.287!, 14.68757!)
        Me.GroupLabel11.Name = CallerVerifier.GetString2(-1144176711)
        Me.GroupLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel11.SizeF = New System.Drawing.SizeF(202.6924!, 55.56253!)
        Me.GroupLabel11.StylePriority.UseFont = False
        Me.GroupLabel11.StylePriority.UseTextAlignment = False
        Me.GroupLabel11.Text = CallerVerifier.GetString2(-1144176711)
        Me.GroupLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupLine2
        '
        Me.GroupLine2.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.GroupLine2.BorderWidth = 2.0!
        Me.GroupLine2.Dpi = 254.0!
        Me.GroupLine2.LineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.GroupLine2.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 0.0!)
        Me.GroupLine2.Name = CallerVerifier.GetString2(-1144180463)
        Me.GroupLine2.SizeF = New System.Drawing.SizeF(1898.24!, 14.68749!)
        Me.GroupLine2.StylePriority.UseBorderDashStyle = False
        Me.GroupLine2.StylePriority.UseBorderWidth = False
        '
        'GroupLabel12
        '
        Me.GroupLabel12.Dpi = 254.0!
        Me.GroupLabel12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191447))})
        Me.GroupLabel12.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupLabel12.LocationFloat = New DevExpress.Utils.PointFloat(720.2073!, 38.44081!)
        Me.GroupLabel12.Multiline = True
        Me.GroupLabel12.Name = CallerVerifier.GetString2(-1144192349)
        Me.GroupLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel12.SizeF = New System.Drawing.SizeF(166.2259!, 58.41998!)
        Me.GroupLabel12.StylePriority.UseFont = False
        Me.GroupLabel12.Text = CallerVerifier.GetString2(-1144192349)
        '
        'GroupLine3
        '
        Me.GroupLine3.Dpi = 254.0!
        Me.GroupLine3.LineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.GroupLine3.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 7.9375!)
        Me.GroupLine3.Name = CallerVerifier.GetString2(-1144177169)
        Me.GroupLine3.SizeF = New System.Drawing.SizeF(1910.748!, 17.06243!)
        '
        'GroupLabel13
        '
        Me.GroupLabel13.Dpi = 254.0!
        Me.GroupLabel13.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupLabel13.LocationFloat = New DevExpress.Utils.PointFloat(392.3888!, 45.13161!)
        Me.GroupLabel13.Name = CallerVerifier.GetString2(-1144177655)
        Me.GroupLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel13.SizeF = New System.Drawing.SizeF(306.9161!, 51.72916!)
        Me.GroupLabel13.StylePriority.UseFont = False
        Me.GroupLabel13.Text = CallerVerifier.GetString2(-1144191009)
        '
        'GroupTable4
        '
        Me.GroupTable4.BackColor = System.Drawing.Color.LightGray
        Me.GroupTable4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTable4.Dpi = 254.0!
        Me.GroupTable4.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTable4.LocationFloat = New DevExpress.Utils.PointFloat(932.0264!, 31.75!)
        Me.GroupTable4.Name = CallerVerifier.GetString2(-1144177553)
        Me.GroupTable4.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FirstRow})
        Me.GroupTable4.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.GroupTable4.StylePriority.UseBackColor = False
        Me.GroupTable4.StylePriority.UseBorders = False
        Me.GroupTable4.StylePriority.UseFont = False
        Me.GroupTable4.StylePriority.UseTextAlignment = False
        Me.GroupTable4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupTable5
        '
        Me.GroupTable5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTable5.BorderWidth = 2.0!
        Me.GroupTable5.Dpi = 254.0!
        Me.GroupTable5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 9.75!, System.Drawing.FontStyle.Italic)
        Me.GroupTable5.LocationFloat = New DevExpress.Utils.PointFloat(706.9781!, 109.9376!)
        Me.GroupTable5.Name = CallerVerifier.GetString2(-1144178174)
        Me.GroupTable5.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.SecondRow, Me.ThirdRow, Me.FourthRow})
        Me.GroupTable5.SizeF = New System.Drawing.SizeF(1116.92!, 182.5625!)
        Me.GroupTable5.StylePriority.UseBorders = False
        Me.GroupTable5.StylePriority.UseBorderWidth = False
        Me.GroupTable5.StylePriority.UseFont = False
        '
        'FirstRow
        '
        Me.FirstRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FirstRowCellOne, Me.FirstRowCellTwo, Me.FirstRowCellThree})
        Me.FirstRow.Dpi = 254.0!
        Me.FirstRow.Name = CallerVerifier.GetString2(-1144177544)
        Me.FirstRow.Weight = 1.0R
        '
        'FirstRowCellOne
        '
        Me.FirstRowCellOne.CanGrow = False
        Me.FirstRowCellOne.Dpi = 254.0!
        Me.FirstRowCellOne.Name = CallerVerifier.GetString2(-1144177587)
        Me.FirstRowCellOne.StylePriority.UseTextAlignment = False
        Me.FirstRowCellOne.Text = CallerVerifier.GetString2(-1144191410)
        Me.FirstRowCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FirstRowCellOne.Weight = 0.3798793793458103R
        '
        'FirstRowCellTwo
        '
        Me.FirstRowCellTwo.CanGrow = False
        Me.FirstRowCellTwo.Dpi = 254.0!
        Me.FirstRowCellTwo.Name = CallerVerifier.GetString2(-1144177583)
        Me.FirstRowCellTwo.StylePriority.UseTextAlignment = False
        Me.FirstRowCellTwo.Text = CallerVerifier.GetString2(-1144212019)
        Me.FirstRowCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FirstRowCellTwo.Weight = 0.3694123554584879R
        '
        'FirstRowCellThree
        '
        Me.FirstRowCellThree.CanGrow = False
        Me.FirstRowCellThree.Dpi = 254.0!
        Me.FirstRowCellThree.Name = CallerVerifier.GetString2(-1144177627)
        Me.FirstRowCellThree.StylePriority.UseTextAlignment = False
        Me.FirstRowCellThree.Text = CallerVerifier.GetString2(-1144031158)
        Me.FirstRowCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FirstRowCellThree.Weight = 0.3660302614453219R
        '
        'SecondRow
        '
        Me.SecondRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SecondRowCellOne, Me.SecondRowCellTwo, Me.SecondRowCellThree, Me.SecondRowCellFour})
        Me.SecondRow.Dpi = 254.0!
        Me.SecondRow.Name = CallerVerifier.GetString2(-1144178157)
        Me.SecondRow.Weight = 1.0R
        '
        'ThirdRow
        '
        Me.ThirdRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ThirdRowCellOne, Me.ThirdRowCellTwo, Me.ThirdRowCellThree, Me.ThirdRowCellFour})
        Me.ThirdRow.Dpi = 254.0!
        Me.ThirdRow.Name = CallerVerifier.GetString2(-1144177787)
        Me.ThirdRow.Weight = 1.0R
        '
        'FourthRow
        '
        Me.FourthRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FourthRowCellOne, Me.FourthRowCellTwo, Me.FourthRowCellThree, Me.FourthRowCellFour})
        Me.FourthRow.Dpi = 254.0!
        Me.FourthRow.Name = CallerVerifier.GetString2(-1144177902)
        Me.FourthRow.Weight = 1.0R
        '
        'SecondRowCellOne
        '
        Me.SecondRowCellOne.CanGrow = False
        Me.SecondRowCellOne.Dpi = 254.0!
        Me.SecondRowCellOne.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.SecondRowCellOne.Name = CallerVerifier.GetString2(-1144177695)
        Me.SecondRowCellOne.StylePriority.UseFont = False
        Me.SecondRowCellOne.StylePriority.UseTextAlignment = False
        Me.SecondRowCellOne.Text = CallerVerifier.GetString2(-1144179900)
        Me.SecondRowCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondRowCellOne.Weight = 0.25948179328079873R
        '
        'SecondRowCellTwo
        '
        Me.SecondRowCellTwo.CanGrow = False
        Me.SecondRowCellTwo.Dpi = 254.0!
        Me.SecondRowCellTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191530))})
        Me.SecondRowCellTwo.Name = CallerVerifier.GetString2(-1144177675)
        Me.SecondRowCellTwo.StylePriority.UseTextAlignment = False
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondRowCellTwo.Summary = XrSummary14
        Me.SecondRowCellTwo.Text = CallerVerifier.GetString2(-1144177675)
        Me.SecondRowCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondRowCellTwo.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.SecondRowCellTwo.Weight = 0.3502501604653558R
        '
        'SecondRowCellThree
        '
        Me.SecondRowCellThree.CanGrow = False
        Me.SecondRowCellThree.Dpi = 254.0!
        Me.SecondRowCellThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191593))})
        Me.SecondRowCellThree.Name = CallerVerifier.GetString2(-1144177703)
        Me.SecondRowCellThree.StylePriority.UseTextAlignment = False
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondRowCellThree.Summary = XrSummary15
        Me.SecondRowCellThree.Text = CallerVerifier.GetString2(-1144177703)
        Me.SecondRowCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondRowCellThree.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.SecondRowCellThree.Weight = 0.34060045963714297R
        '
        'SecondRowCellFour
        '
        Me.SecondRowCellFour.CanGrow = False
        Me.SecondRowCellFour.Dpi = 254.0!
        Me.SecondRowCellFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191656))})
        Me.SecondRowCellFour.Name = CallerVerifier.GetString2(-1144177747)
        Me.SecondRowCellFour.StylePriority.UseTextAlignment = False
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondRowCellFour.Summary = XrSummary16
        Me.SecondRowCellFour.Text = CallerVerifier.GetString2(-1144177747)
        Me.SecondRowCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondRowCellFour.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.SecondRowCellFour.Weight = 0.3374826895039489R
        '
        'ThirdRowCellOne
        '
        Me.ThirdRowCellOne.CanGrow = False
        Me.ThirdRowCellOne.Dpi = 254.0!
        Me.ThirdRowCellOne.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.ThirdRowCellOne.Name = CallerVerifier.GetString2(-1144177814)
        Me.ThirdRowCellOne.StylePriority.UseFont = False
        Me.ThirdRowCellOne.StylePriority.UseTextAlignment = False
        Me.ThirdRowCellOne.Text = CallerVerifier.GetString2(-1144179220)
        Me.ThirdRowCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ThirdRowCellOne.Weight = 0.25948179328079873R
        '
        'ThirdRowCellTwo
        '
        Me.ThirdRowCellTwo.CanGrow = False
        Me.ThirdRowCellTwo.Dpi = 254.0!
        Me.ThirdRowCellTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191739))})
        Me.ThirdRowCellTwo.Name = CallerVerifier.GetString2(-1144177794)
        Me.ThirdRowCellTwo.StylePriority.UseTextAlignment = False
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdRowCellTwo.Summary = XrSummary17
        Me.ThirdRowCellTwo.Text = CallerVerifier.GetString2(-1144177794)
        Me.ThirdRowCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdRowCellTwo.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ThirdRowCellTwo.Weight = 0.3502501604653558R
        '
        'ThirdRowCellThree
        '
        Me.ThirdRowCellThree.CanGrow = False
        Me.ThirdRowCellThree.Dpi = 254.0!
        Me.ThirdRowCellThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191292))})
        Me.ThirdRowCellThree.Name = CallerVerifier.GetString2(-1144177854)
        Me.ThirdRowCellThree.StylePriority.UseTextAlignment = False
        XrSummary18.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdRowCellThree.Summary = XrSummary18
        Me.ThirdRowCellThree.Text = CallerVerifier.GetString2(-1144177854)
        Me.ThirdRowCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdRowCellThree.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ThirdRowCellThree.Weight = 0.3406007307642713R
        '
        'ThirdRowCellFour
        '
        Me.ThirdRowCellFour.CanGrow = False
        Me.ThirdRowCellFour.Dpi = 254.0!
        Me.ThirdRowCellFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191357))})
        Me.ThirdRowCellFour.Name = CallerVerifier.GetString2(-1144177862)
        Me.ThirdRowCellFour.StylePriority.UseTextAlignment = False
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdRowCellFour.Summary = XrSummary19
        Me.ThirdRowCellFour.Text = CallerVerifier.GetString2(-1144177862)
        Me.ThirdRowCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdRowCellFour.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.ThirdRowCellFour.Weight = 0.3374824183768206R
        '
        'FourthRowCellOne
        '
        Me.FourthRowCellOne.CanGrow = False
        Me.FourthRowCellOne.Dpi = 254.0!
        Me.FourthRowCellOne.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!)
        Me.FourthRowCellOne.Name = CallerVerifier.GetString2(-1144177433)
        Me.FourthRowCellOne.StylePriority.UseFont = False
        Me.FourthRowCellOne.StylePriority.UseTextAlignment = False
        Me.FourthRowCellOne.Text = CallerVerifier.GetString2(-1144179023)
        Me.FourthRowCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FourthRowCellOne.Weight = 0.25948179328079873R
        '
        'FourthRowCellTwo
        '
        Me.FourthRowCellTwo.CanGrow = False
        Me.FourthRowCellTwo.Dpi = 254.0!
        Me.FourthRowCellTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191998))})
        Me.FourthRowCellTwo.Name = CallerVerifier.GetString2(-1144177461)
        Me.FourthRowCellTwo.StylePriority.UseTextAlignment = False
        XrSummary20.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FourthRowCellTwo.Summary = XrSummary20
        Me.FourthRowCellTwo.Text = CallerVerifier.GetString2(-1144177461)
        Me.FourthRowCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FourthRowCellTwo.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.FourthRowCellTwo.Weight = 0.35025029602891994R
        '
        'FourthRowCellThree
        '
        Me.FourthRowCellThree.CanGrow = False
        Me.FourthRowCellThree.Dpi = 254.0!
        Me.FourthRowCellThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191911))})
        Me.FourthRowCellThree.Name = CallerVerifier.GetString2(-1144177441)
        Me.FourthRowCellThree.StylePriority.UseTextAlignment = False
        XrSummary21.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FourthRowCellThree.Summary = XrSummary21
        Me.FourthRowCellThree.Text = CallerVerifier.GetString2(-1144177441)
        Me.FourthRowCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FourthRowCellThree.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.FourthRowCellThree.Weight = 0.34060052741892505R
        '
        'FourthRowCellFour
        '
        Me.FourthRowCellFour.CanGrow = False
        Me.FourthRowCellFour.Dpi = 254.0!
        Me.FourthRowCellFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding(CallerVerifier.GetString2(-1144192420), CallerVerifier.GetString2(-1144180353), CallerVerifier.GetString2(-1144191844))})
        Me.FourthRowCellFour.Name = CallerVerifier.GetString2(-1144177481)
        Me.FourthRowCellFour.StylePriority.UseTextAlignment = False
        XrSummary22.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FourthRowCellFour.Summary = XrSummary22
        Me.FourthRowCellFour.Text = CallerVerifier.GetString2(-1144177481)
        Me.FourthRowCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FourthRowCellFour.TextFormatString = CallerVerifier.GetString2(-1144179510)
        Me.FourthRowCellFour.Weight = 0.3374824861586027R
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = CallerVerifier.GetString2(-1144178084)
        '
        'FirstParameter
        '
        Me.FirstParameter.Description = CallerVerifier.GetString2(-1144180139)
        Me.FirstParameter.Name = CallerVerifier.GetString2(-1144180139)
        Me.FirstParameter.Type = GetType(Date)
        Me.FirstParameter.ValueInfo = CallerVerifier.GetString2(-1144180189)
        Me.FirstParameter.Visible = False
        '
        'SecondParameter
        '
        Me.SecondParameter.Description = CallerVerifier.GetString2(-1144179718)
        Me.SecondParameter.Name = CallerVerifier.GetString2(-1144179718)
        Me.SecondParameter.Type = GetType(Date)
        Me.SecondParameter.ValueInfo = CallerVerifier.GetString2(-1144180189)
        Me.SecondParameter.Visible = False
        '
        'GroupedListReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageFooter, Me.GroupHeader1, Me.GroupFooter1, Me.GroupHeader2, Me.GroupHeader3, Me.GroupFooter2})
        Me.DataMember = CallerVerifier.GetString2(-1144192324)
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1144192374)
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(69, 66, 102, 94)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FirstParameter, Me.SecondParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = CallerVerifier.GetString2(-1144191046)
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader3 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents ReportLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell15 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupCell16 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell17 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell18 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupTable5 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FirstRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FirstRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FirstRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FirstRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ThirdRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FourthRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SecondRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthRowCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents FirstParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SecondParameter As DevExpress.XtraReports.Parameters.Parameter
End Class
