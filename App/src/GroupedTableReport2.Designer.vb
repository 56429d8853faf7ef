Partial Public NotInheritable Class GroupedTableReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    ' NOTE: The following procedure is required by the Designer
    ' It can be modified using the Designer.  
    ' Do not modify it using the code editor.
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
        Dim XrSummary20 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary21 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary22 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedTableReport2))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.ItemTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ItemRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ItemCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondItemRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SecondItemCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondItemCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondItemCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondItemCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdItemRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ThirdItemCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdItemCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdItemCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdItemCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.VersionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DividerLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.HeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.SubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.CaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ValueLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ValueLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.GetSeparatorLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.GetSeparatorLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.GetLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GetLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.CellStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GetLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GetLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.FooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondFooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SecondFooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondFooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondFooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondFooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdFooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ThirdFooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdFooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdFooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdFooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TotalsTable = New DevExpress.XtraReports.UI.XRTable()
        Me.TotalsRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TotalsCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalsCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalsCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SubGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ThirdGroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SecondGroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GetLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalsLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TotalsLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryTable = New DevExpress.XtraReports.UI.XRTable()
        Me.SummaryRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SummaryCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AuxTable = New DevExpress.XtraReports.UI.XRTable()
        Me.AuxRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GetHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetHeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GetDataCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetDataCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetDataCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetDataCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetDataRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GetFooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetFooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetFooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GetFooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.ItemTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalsTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuxTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ItemTable})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 197.2501!
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ItemTable
        '
        Me.ItemTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.ItemTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.ItemTable.Dpi = 254.0!
        Me.ItemTable.LocationFloat = New DevExpress.Utils.PointFloat(262.7429!, 0!)
        Me.ItemTable.Name = "XrTable1"
        Me.ItemTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.ItemRow, Me.SecondItemRow, Me.ThirdItemRow})
        Me.ItemTable.SizeF = New System.Drawing.SizeF(1102.344!, 192.8542!)
        Me.ItemTable.StylePriority.UseBorders = False
        '
        'ItemRow
        '
        Me.ItemRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ItemCell1, Me.ItemCell2, Me.ItemCell3, Me.ItemCell4})
        Me.ItemRow.Dpi = 254.0!
        Me.ItemRow.Name = "XrTableRow1"
        Me.ItemRow.Weight = 1.0R
        '
        'ItemCell1
        '
        Me.ItemCell1.CanGrow = False
        Me.ItemCell1.Dpi = 254.0!
        Me.ItemCell1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ItemCell1.Name = "XrTableCell5"
        Me.ItemCell1.StylePriority.UseFont = False
        Me.ItemCell1.StylePriority.UseTextAlignment = False
        Me.ItemCell1.Text = "Denominazione attrezzatura"
        Me.ItemCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ItemCell1.Weight = 0.24267630912270977R
        '
        'ItemCell2
        '
        Me.ItemCell2.CanGrow = False
        Me.ItemCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Condition", "{0:0.000}")})
        Me.ItemCell2.Dpi = 254.0!
        Me.ItemCell2.Name = "XrTableCell10"
        Me.ItemCell2.StylePriority.UseTextAlignment = False
        Me.ItemCell2.Text = "XrTableCell10"
        Me.ItemCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemCell2.Weight = 0.3502501604653558R
        '
        'ItemCell3
        '
        Me.ItemCell3.CanGrow = False
        Me.ItemCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lot", "{0:0.000}")})
        Me.ItemCell3.Dpi = 254.0!
        Me.ItemCell3.Name = "XrTableCell18"
        Me.ItemCell3.StylePriority.UseTextAlignment = False
        Me.ItemCell3.Text = "XrTableCell18"
        Me.ItemCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemCell3.Weight = 0.34060045963714297R
        '
        'ItemCell4
        '
        Me.ItemCell4.CanGrow = False
        Me.ItemCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Quantity", "{0:0.000}")})
        Me.ItemCell4.Dpi = 254.0!
        Me.ItemCell4.Name = "XrTableCell19"
        Me.ItemCell4.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:0.000}"
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.ItemCell4.Summary = XrSummary1
        Me.ItemCell4.Text = "XrTableCell19"
        Me.ItemCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemCell4.Weight = 0.3374826895039489R
        '
        'SecondItemRow
        '
        Me.SecondItemRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SecondItemCell1, Me.SecondItemCell2, Me.SecondItemCell3, Me.SecondItemCell4})
        Me.SecondItemRow.Dpi = 254.0!
        Me.SecondItemRow.Name = "XrTableRow2"
        Me.SecondItemRow.Weight = 1.0R
        '
        'SecondItemCell1
        '
        Me.SecondItemCell1.CanGrow = False
        Me.SecondItemCell1.Dpi = 254.0!
        Me.SecondItemCell1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SecondItemCell1.Name = "XrTableCell4"
        Me.SecondItemCell1.StylePriority.UseFont = False
        Me.SecondItemCell1.StylePriority.UseTextAlignment = False
        Me.SecondItemCell1.Text = "Temp min:"
        Me.SecondItemCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondItemCell1.Weight = 0.24267630912270977R
        '
        'SecondItemCell2
        '
        Me.SecondItemCell2.CanGrow = False
        Me.SecondItemCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pressure", "{0:0.000}")})
        Me.SecondItemCell2.Dpi = 254.0!
        Me.SecondItemCell2.Name = "XrTableCell11"
        Me.SecondItemCell2.StylePriority.UseTextAlignment = False
        Me.SecondItemCell2.Text = "XrTableCell11"
        Me.SecondItemCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondItemCell2.Weight = 0.3502501604653558R
        '
        'SecondItemCell3
        '
        Me.SecondItemCell3.CanGrow = False
        Me.SecondItemCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Imballo1", "{0:0.000}")})
        Me.SecondItemCell3.Dpi = 254.0!
        Me.SecondItemCell3.Name = "XrTableCell20"
        Me.SecondItemCell3.StylePriority.UseTextAlignment = False
        Me.SecondItemCell3.Text = "XrTableCell20"
        Me.SecondItemCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondItemCell3.Weight = 0.3406007307642713R
        '
        'SecondItemCell4
        '
        Me.SecondItemCell4.CanGrow = False
        Me.SecondItemCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Imballo2", "{0:0.000}")})
        Me.SecondItemCell4.Dpi = 254.0!
        Me.SecondItemCell4.Name = "XrTableCell21"
        Me.SecondItemCell4.StylePriority.UseTextAlignment = False
        Me.SecondItemCell4.Text = "XrTableCell21"
        Me.SecondItemCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondItemCell4.Weight = 0.3374824183768206R
        '
        'ThirdItemRow
        '
        Me.ThirdItemRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ThirdItemCell1, Me.ThirdItemCell2, Me.ThirdItemCell3, Me.ThirdItemCell4})
        Me.ThirdItemRow.Dpi = 254.0!
        Me.ThirdItemRow.Name = "XrTableRow3"
        Me.ThirdItemRow.Weight = 1.0R
        '
        'ThirdItemCell1
        '
        Me.ThirdItemCell1.CanGrow = False
        Me.ThirdItemCell1.Dpi = 254.0!
        Me.ThirdItemCell1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ThirdItemCell1.Name = "XrTableCell3"
        Me.ThirdItemCell1.StylePriority.UseFont = False
        Me.ThirdItemCell1.StylePriority.UseTextAlignment = False
        Me.ThirdItemCell1.Text = "Lot number"
        Me.ThirdItemCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ThirdItemCell1.Weight = 0.24267630912270974R
        '
        'ThirdItemCell2
        '
        Me.ThirdItemCell2.CanGrow = False
        Me.ThirdItemCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lenght", "{0:0.000}")})
        Me.ThirdItemCell2.Dpi = 254.0!
        Me.ThirdItemCell2.Name = "XrTableCell9"
        Me.ThirdItemCell2.StylePriority.UseTextAlignment = False
        Me.ThirdItemCell2.Text = "XrTableCell9"
        Me.ThirdItemCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdItemCell2.Weight = 0.35025029602891994R
        '
        'ThirdItemCell3
        '
        Me.ThirdItemCell3.CanGrow = False
        Me.ThirdItemCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Height", "{0:0.000}")})
        Me.ThirdItemCell3.Dpi = 254.0!
        Me.ThirdItemCell3.Name = "XrTableCell12"
        Me.ThirdItemCell3.StylePriority.UseTextAlignment = False
        Me.ThirdItemCell3.Text = "XrTableCell12"
        Me.ThirdItemCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdItemCell3.Weight = 0.34060052741892505R
        '
        'ThirdItemCell4
        '
        Me.ThirdItemCell4.CanGrow = False
        Me.ThirdItemCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Width", "{0:0.000}")})
        Me.ThirdItemCell4.Dpi = 254.0!
        Me.ThirdItemCell4.Name = "XrTableCell13"
        Me.ThirdItemCell4.StylePriority.UseTextAlignment = False
        Me.ThirdItemCell4.Text = "XrTableCell13"
        Me.ThirdItemCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdItemCell4.Weight = 0.3374824861586027R
        '
        'VersionLabel
        '
        Me.VersionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Common.RPT_Header11")})
        Me.VersionLabel.Dpi = 254.0!
        Me.VersionLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.VersionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1722.287!, 14.68757!)
        Me.VersionLabel.Name = "XrLabel2"
        Me.VersionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.VersionLabel.SizeF = New System.Drawing.SizeF(202.6924!, 55.56253!)
        Me.VersionLabel.StylePriority.UseFont = False
        Me.VersionLabel.StylePriority.UseTextAlignment = False
        Me.VersionLabel.Text = "XrLabel2"
        Me.VersionLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'NameLabel
        '
        Me.NameLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.NameLabel.Dpi = 254.0!
        Me.NameLabel.LocationFloat = New DevExpress.Utils.PointFloat(1617.053!, 14.68757!)
        Me.NameLabel.Name = "XrLabel1"
        Me.NameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NameLabel.SizeF = New System.Drawing.SizeF(86.71375!, 55.56248!)
        Me.NameLabel.StylePriority.UseBorders = False
        Me.NameLabel.Text = "Rev. 00"
        '
        'AmountLabel
        '
        Me.AmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Common.RPT_Header9")})
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1392.157!, 14.68757!)
        Me.AmountLabel.Name = "lblPermesso"
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(206.8453!, 55.56256!)
        Me.AmountLabel.StylePriority.UseFont = False
        Me.AmountLabel.StylePriority.UseTextAlignment = False
        Me.AmountLabel.Text = "lblPermesso"
        Me.AmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TotalLabel
        '
        Me.TotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1296.907!, 14.68757!)
        Me.TotalLabel.Name = "lblData"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(95.24999!, 55.56249!)
        Me.TotalLabel.StylePriority.UseBorders = False
        Me.TotalLabel.Text = "Page"
        '
        'NoteLabel
        '
        Me.NoteLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Common.RPT_Header1")})
        Me.NoteLabel.Dpi = 254.0!
        Me.NoteLabel.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.NoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(14.23137!, 14.68749!)
        Me.NoteLabel.Name = "lblDitta"
        Me.NoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NoteLabel.SizeF = New System.Drawing.SizeF(1265.482!, 55.56253!)
        Me.NoteLabel.StylePriority.UseFont = False
        Me.NoteLabel.Text = "lblDitta"
        '
        'DividerLine
        '
        Me.DividerLine.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.DividerLine.BorderWidth = 2.0!
        Me.DividerLine.Dpi = 254.0!
        Me.DividerLine.LineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.DividerLine.LineWidth = 3.0!
        Me.DividerLine.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 0!)
        Me.DividerLine.Name = "XrLine2"
        Me.DividerLine.SizeF = New System.Drawing.SizeF(1898.24!, 14.68749!)
        Me.DividerLine.StylePriority.UseBorderDashStyle = False
        Me.DividerLine.StylePriority.UseBorderWidth = False
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 102.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 94.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderBand
        '
        Me.HeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SubtitleLabel, Me.HeaderPanel, Me.TitleLabel})
        Me.HeaderBand.Dpi = 254.0!
        Me.HeaderBand.HeightF = 116.4167!
        Me.HeaderBand.Name = "ReportHeader"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SubtitleLabel.Dpi = 254.0!
        Me.SubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(868.2852!, 25.00001!)
        Me.SubtitleLabel.Name = "XrLabel13"
        Me.SubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtitleLabel.SizeF = New System.Drawing.SizeF(328.2394!, 55.5625!)
        Me.SubtitleLabel.StylePriority.UseBorders = False
        Me.SubtitleLabel.Text = "Page"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CaptionLabel, Me.ValueLabel1, Me.ValueLabel2, Me.ValueLabel3})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1204.573!, 15.60418!)
        Me.HeaderPanel.Name = "XrPanel2"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.CaptionLabel.CanGrow = False
        Me.CaptionLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "{0:dd/MM/yyyy}")})
        Me.CaptionLabel.Dpi = 254.0!
        Me.CaptionLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.CaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.CaptionLabel.Name = "XrLabel4"
        Me.CaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CaptionLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.CaptionLabel.StylePriority.UseBorders = False
        Me.CaptionLabel.StylePriority.UseFont = False
        Me.CaptionLabel.Text = "XrLabel4"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "dtData"
        Me.StartDateParameter.Name = "dtData"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = ""
        Me.StartDateParameter.Visible = False
        '
        'ValueLabel1
        '
        Me.ValueLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueLabel1.Dpi = 254.0!
        Me.ValueLabel1.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.ValueLabel1.Name = "XrLabel3"
        Me.ValueLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel1.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ValueLabel1.StylePriority.UseBorders = False
        Me.ValueLabel1.Text = "Page"
        '
        'ValueLabel2
        '
        Me.ValueLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueLabel2.CanGrow = False
        Me.ValueLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "{0:dd/MM/yyyy}")})
        Me.ValueLabel2.Dpi = 254.0!
        Me.ValueLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.ValueLabel2.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ValueLabel2.Name = "XrLabel14"
        Me.ValueLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel2.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ValueLabel2.StylePriority.UseBorders = False
        Me.ValueLabel2.StylePriority.UseFont = False
        Me.ValueLabel2.Text = "XrLabel14"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "strNome"
        Me.EndDateParameter.Name = "strNome"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = ""
        Me.EndDateParameter.Visible = False
        '
        'ValueLabel3
        '
        Me.ValueLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ValueLabel3.Dpi = 254.0!
        Me.ValueLabel3.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ValueLabel3.Name = "XrLabel8"
        Me.ValueLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel3.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ValueLabel3.StylePriority.UseBorders = False
        Me.ValueLabel3.Text = "Rev. 00"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(14.23137!, 20.89585!)
        Me.TitleLabel.Name = "XrLabel11"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(835.0975!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "_cdt_"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FooterBand
        '
        Me.FooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetSeparatorLine2, Me.GetSeparatorLine1, Me.GetLabel4, Me.GetLabel5, Me.GetLabel6, Me.GetLabel7})
        Me.FooterBand.Dpi = 254.0!
        Me.FooterBand.HeightF = 145.5208!
        Me.FooterBand.Name = "ReportFooter"
        '
        'GetSeparatorLine2
        '
        Me.GetSeparatorLine2.Dpi = 254.0!
        Me.GetSeparatorLine2.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.GetSeparatorLine2.LineWidth = 3.0!
        Me.GetSeparatorLine2.LocationFloat = New DevExpress.Utils.PointFloat(643.6313!, 112.5834!)
        Me.GetSeparatorLine2.Name = "XrLine1"
        Me.GetSeparatorLine2.SizeF = New System.Drawing.SizeF(1315.436!, 17.06243!)
        '
        'GetSeparatorLine1
        '
        Me.GetSeparatorLine1.Dpi = 254.0!
        Me.GetSeparatorLine1.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDot
        Me.GetSeparatorLine1.LineWidth = 3.0!
        Me.GetSeparatorLine1.LocationFloat = New DevExpress.Utils.PointFloat(643.6314!, 18.73255!)
        Me.GetSeparatorLine1.Name = "XrLine4"
        Me.GetSeparatorLine1.SizeF = New System.Drawing.SizeF(1315.436!, 17.06243!)
        '
        'GetLabel4
        '
        Me.GetLabel4.Dpi = 254.0!
        Me.GetLabel4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel4.LocationFloat = New DevExpress.Utils.PointFloat(666.75!, 35.79497!)
        Me.GetLabel4.Name = "xrHarnessScan"
        Me.GetLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel4.SizeF = New System.Drawing.SizeF(364.8849!, 62.3125!)
        Me.GetLabel4.StylePriority.UseFont = False
        Me.GetLabel4.Text = "HarnessScan"
        '
        'GetLabel5
        '
        Me.GetLabel5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Width")})
        Me.GetLabel5.Dpi = 254.0!
        Me.GetLabel5.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GetLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1647.303!, 39.6875!)
        Me.GetLabel5.Name = "xrNotes"
        Me.GetLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel5.SizeF = New System.Drawing.SizeF(292.6971!, 58.42!)
        Me.GetLabel5.StylePriority.UseBorders = False
        Me.GetLabel5.StylePriority.UseFont = False
        Me.GetLabel5.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:0.000}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.GetLabel5.Summary = XrSummary2
        Me.GetLabel5.Text = "xrNotes"
        Me.GetLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GetLabel6
        '
        Me.GetLabel6.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Height")})
        Me.GetLabel6.Dpi = 254.0!
        Me.GetLabel6.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GetLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1351.9!, 39.6875!)
        Me.GetLabel6.Name = "xrReparto"
        Me.GetLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel6.SizeF = New System.Drawing.SizeF(295.4022!, 58.42!)
        Me.GetLabel6.StylePriority.UseBorders = False
        Me.GetLabel6.StylePriority.UseFont = False
        Me.GetLabel6.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:0.000}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.GetLabel6.Summary = XrSummary3
        Me.GetLabel6.Text = "xrReparto"
        Me.GetLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GetLabel7
        '
        Me.GetLabel7.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GetLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lenght")})
        Me.GetLabel7.Dpi = 254.0!
        Me.GetLabel7.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GetLabel7.LocationFloat = New DevExpress.Utils.PointFloat(1048.129!, 39.6875!)
        Me.GetLabel7.Name = "xrLogic"
        Me.GetLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel7.SizeF = New System.Drawing.SizeF(303.7714!, 58.42!)
        Me.GetLabel7.StylePriority.UseBorders = False
        Me.GetLabel7.StylePriority.UseFont = False
        Me.GetLabel7.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:0.000}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.GetLabel7.Summary = XrSummary4
        Me.GetLabel7.Text = "xrLogic"
        Me.GetLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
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
        Me.PageInfo.Format = "{0:dd/MM/yyyy HH:mm:ss}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1610.848!, 24.99993!)
        Me.PageInfo.Name = "PageInfo2"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'CellStyle
        '
        Me.CellStyle.Name = "ReportStyle"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetLabel1, Me.GroupLabel})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("idCustomer", DevExpress.XtraReports.UI.XRColumnSortOrder.Descending)})
        Me.GroupHeader.HeightF = 89.95834!
        Me.GroupHeader.Level = 2
        Me.GroupHeader.Name = "GroupHeader3"
        '
        'GetLabel1
        '
        Me.GetLabel1.Dpi = 254.0!
        Me.GetLabel1.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel1.LocationFloat = New DevExpress.Utils.PointFloat(535.9536!, 14.47586!)
        Me.GetLabel1.Name = "XrLabel6"
        Me.GetLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel1.SizeF = New System.Drawing.SizeF(177.2708!, 75.48248!)
        Me.GetLabel1.StylePriority.UseFont = False
        Me.GetLabel1.Text = "REV.00"
        '
        'GroupLabel
        '
        Me.GroupLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Common.RPT_Header4")})
        Me.GroupLabel.Dpi = 254.0!
        Me.GroupLabel.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(741.6819!, 14.47586!)
        Me.GroupLabel.Name = "XrLabel5"
        Me.GroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel.SizeF = New System.Drawing.SizeF(523.6344!, 75.48248!)
        Me.GroupLabel.StylePriority.UseFont = False
        Me.GroupLabel.Text = "XrLabel5"
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetLabel2, Me.FooterLabel, Me.FooterTable, Me.FooterLine, Me.TotalsTable})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 293.6875!
        Me.GroupFooter.KeepTogether = True
        Me.GroupFooter.Level = 2
        Me.GroupFooter.Name = "GroupFooter3"
        Me.GroupFooter.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBandExceptLastEntry
        '
        'GetLabel2
        '
        Me.GetLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Common.RPT_Header4")})
        Me.GetLabel2.Dpi = 254.0!
        Me.GetLabel2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel2.LocationFloat = New DevExpress.Utils.PointFloat(767.407!, 28.89245!)
        Me.GetLabel2.Name = "XrLabel25"
        Me.GetLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel2.SizeF = New System.Drawing.SizeF(280.7217!, 58.41999!)
        Me.GetLabel2.StylePriority.UseFont = False
        Me.GetLabel2.Text = "XrLabel25"
        '
        'FooterLabel
        '
        Me.FooterLabel.Dpi = 254.0!
        Me.FooterLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(593.2858!, 24.99993!)
        Me.FooterLabel.Name = "XrLabel20"
        Me.FooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel.SizeF = New System.Drawing.SizeF(158.5099!, 62.31249!)
        Me.FooterLabel.StylePriority.UseFont = False
        Me.FooterLabel.Text = "Ripetizione"
        '
        'FooterTable
        '
        Me.FooterTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.FooterTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FooterTable.BorderWidth = 3.0!
        Me.FooterTable.Dpi = 254.0!
        Me.FooterTable.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterTable.LocationFloat = New DevExpress.Utils.PointFloat(737.2265!, 103.1875!)
        Me.FooterTable.Name = "XRTable3"
        Me.FooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FooterRow, Me.SecondFooterRow, Me.ThirdFooterRow})
        Me.FooterTable.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.FooterTable.StylePriority.UseBackColor = False
        Me.FooterTable.StylePriority.UseBorders = False
        Me.FooterTable.StylePriority.UseBorderWidth = False
        Me.FooterTable.StylePriority.UseFont = False
        '
        'FooterRow
        '
        Me.FooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterCell1, Me.FooterCell2, Me.FooterCell3, Me.FooterCell4})
        Me.FooterRow.Dpi = 254.0!
        Me.FooterRow.Name = "XRTableRow6"
        Me.FooterRow.Weight = 1.0R
        '
        'FooterCell1
        '
        Me.FooterCell1.CanGrow = False
        Me.FooterCell1.Dpi = 254.0!
        Me.FooterCell1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.FooterCell1.Name = "XrTableCell46"
        Me.FooterCell1.StylePriority.UseFont = False
        Me.FooterCell1.StylePriority.UseTextAlignment = False
        Me.FooterCell1.Text = "Denominazione attrezzatura"
        Me.FooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell1.Weight = 0.3584720554628501R
        '
        'FooterCell2
        '
        Me.FooterCell2.CanGrow = False
        Me.FooterCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Condition")})
        Me.FooterCell2.Dpi = 254.0!
        Me.FooterCell2.Name = "XrTableCell47"
        Me.FooterCell2.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:0.000}"
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterCell2.Summary = XrSummary5
        Me.FooterCell2.Text = "XrTableCell47"
        Me.FooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell2.Weight = 0.3502501604653558R
        '
        'FooterCell3
        '
        Me.FooterCell3.CanGrow = False
        Me.FooterCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lot")})
        Me.FooterCell3.Dpi = 254.0!
        Me.FooterCell3.Name = "XrTableCell48"
        Me.FooterCell3.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:0.000}"
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterCell3.Summary = XrSummary6
        Me.FooterCell3.Text = "XrTableCell48"
        Me.FooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell3.Weight = 0.34060045963714297R
        '
        'FooterCell4
        '
        Me.FooterCell4.CanGrow = False
        Me.FooterCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Quantity")})
        Me.FooterCell4.Dpi = 254.0!
        Me.FooterCell4.Name = "XrTableCell49"
        Me.FooterCell4.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:0.000}"
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterCell4.Summary = XrSummary7
        Me.FooterCell4.Text = "XrTableCell49"
        Me.FooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell4.Weight = 0.3374826895039489R
        '
        'SecondFooterRow
        '
        Me.SecondFooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SecondFooterCell1, Me.SecondFooterCell2, Me.SecondFooterCell3, Me.SecondFooterCell4})
        Me.SecondFooterRow.Dpi = 254.0!
        Me.SecondFooterRow.Name = "XrTableRow7"
        Me.SecondFooterRow.Weight = 1.0R
        '
        'SecondFooterCell1
        '
        Me.SecondFooterCell1.CanGrow = False
        Me.SecondFooterCell1.Dpi = 254.0!
        Me.SecondFooterCell1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.SecondFooterCell1.Name = "XrTableCell41"
        Me.SecondFooterCell1.StylePriority.UseFont = False
        Me.SecondFooterCell1.StylePriority.UseTextAlignment = False
        Me.SecondFooterCell1.Text = "Temp min:"
        Me.SecondFooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SecondFooterCell1.Weight = 0.3584720554628501R
        '
        'SecondFooterCell2
        '
        Me.SecondFooterCell2.CanGrow = False
        Me.SecondFooterCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pressure")})
        Me.SecondFooterCell2.Dpi = 254.0!
        Me.SecondFooterCell2.Name = "XrTableCell51"
        Me.SecondFooterCell2.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:0.000}"
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondFooterCell2.Summary = XrSummary8
        Me.SecondFooterCell2.Text = "XrTableCell51"
        Me.SecondFooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondFooterCell2.Weight = 0.3502501604653558R
        '
        'SecondFooterCell3
        '
        Me.SecondFooterCell3.CanGrow = False
        Me.SecondFooterCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Imballo1")})
        Me.SecondFooterCell3.Dpi = 254.0!
        Me.SecondFooterCell3.Name = "XrTableCell52"
        Me.SecondFooterCell3.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0:0.000}"
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondFooterCell3.Summary = XrSummary9
        Me.SecondFooterCell3.Text = "XrTableCell52"
        Me.SecondFooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondFooterCell3.Weight = 0.3406007307642713R
        '
        'SecondFooterCell4
        '
        Me.SecondFooterCell4.CanGrow = False
        Me.SecondFooterCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Imballo2")})
        Me.SecondFooterCell4.Dpi = 254.0!
        Me.SecondFooterCell4.Name = "XrTableCell53"
        Me.SecondFooterCell4.StylePriority.UseTextAlignment = False
        XrSummary10.FormatString = "{0:0.000}"
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SecondFooterCell4.Summary = XrSummary10
        Me.SecondFooterCell4.Text = "XrTableCell53"
        Me.SecondFooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SecondFooterCell4.Weight = 0.3374824183768206R
        '
        'ThirdFooterRow
        '
        Me.ThirdFooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ThirdFooterCell1, Me.ThirdFooterCell2, Me.ThirdFooterCell3, Me.ThirdFooterCell4})
        Me.ThirdFooterRow.Dpi = 254.0!
        Me.ThirdFooterRow.Name = "XrTableRow8"
        Me.ThirdFooterRow.Weight = 1.0R
        '
        'ThirdFooterCell1
        '
        Me.ThirdFooterCell1.CanGrow = False
        Me.ThirdFooterCell1.Dpi = 254.0!
        Me.ThirdFooterCell1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.ThirdFooterCell1.Name = "XrTableCell54"
        Me.ThirdFooterCell1.StylePriority.UseFont = False
        Me.ThirdFooterCell1.StylePriority.UseTextAlignment = False
        Me.ThirdFooterCell1.Text = "Lot number"
        Me.ThirdFooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ThirdFooterCell1.Weight = 0.3584720554628501R
        '
        'ThirdFooterCell2
        '
        Me.ThirdFooterCell2.CanGrow = False
        Me.ThirdFooterCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lenght")})
        Me.ThirdFooterCell2.Dpi = 254.0!
        Me.ThirdFooterCell2.Name = "XrTableCell55"
        Me.ThirdFooterCell2.StylePriority.UseTextAlignment = False
        XrSummary11.FormatString = "{0:0.000}"
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdFooterCell2.Summary = XrSummary11
        Me.ThirdFooterCell2.Text = "XrTableCell55"
        Me.ThirdFooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdFooterCell2.Weight = 0.35025029602891994R
        '
        'ThirdFooterCell3
        '
        Me.ThirdFooterCell3.CanGrow = False
        Me.ThirdFooterCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Height")})
        Me.ThirdFooterCell3.Dpi = 254.0!
        Me.ThirdFooterCell3.Name = "XrTableCell56"
        Me.ThirdFooterCell3.StylePriority.UseTextAlignment = False
        XrSummary12.FormatString = "{0:0.000}"
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdFooterCell3.Summary = XrSummary12
        Me.ThirdFooterCell3.Text = "XrTableCell56"
        Me.ThirdFooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdFooterCell3.Weight = 0.34060052741892505R
        '
        'ThirdFooterCell4
        '
        Me.ThirdFooterCell4.CanGrow = False
        Me.ThirdFooterCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Width")})
        Me.ThirdFooterCell4.Dpi = 254.0!
        Me.ThirdFooterCell4.Name = "XrTableCell57"
        Me.ThirdFooterCell4.StylePriority.UseTextAlignment = False
        XrSummary13.FormatString = "{0:0.000}"
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.ThirdFooterCell4.Summary = XrSummary13
        Me.ThirdFooterCell4.Text = "XrTableCell57"
        Me.ThirdFooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdFooterCell4.Weight = 0.3374824861586027R
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LineWidth = 3.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(4.037221E-05!, 0!)
        Me.FooterLine.Name = "xyz"
        Me.FooterLine.SizeF = New System.Drawing.SizeF(1940.0!, 11.77076!)
        '
        'TotalsTable
        '
        Me.TotalsTable.BackColor = System.Drawing.Color.LightGray
        Me.TotalsTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.TotalsTable.Dpi = 254.0!
        Me.TotalsTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalsTable.LocationFloat = New DevExpress.Utils.PointFloat(1048.129!, 24.99993!)
        Me.TotalsTable.Name = "XRTable2"
        Me.TotalsTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TotalsRow})
        Me.TotalsTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.TotalsTable.StylePriority.UseBackColor = False
        Me.TotalsTable.StylePriority.UseBorders = False
        Me.TotalsTable.StylePriority.UseFont = False
        Me.TotalsTable.StylePriority.UseTextAlignment = False
        Me.TotalsTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TotalsRow
        '
        Me.TotalsRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TotalsCell1, Me.TotalsCell2, Me.TotalsCell3})
        Me.TotalsRow.Dpi = 254.0!
        Me.TotalsRow.Name = "XRTableRow5"
        Me.TotalsRow.Weight = 1.0R
        '
        'TotalsCell1
        '
        Me.TotalsCell1.CanGrow = False
        Me.TotalsCell1.Dpi = 254.0!
        Me.TotalsCell1.Name = "XrTableCell33"
        Me.TotalsCell1.StylePriority.UseTextAlignment = False
        Me.TotalsCell1.Text = "(1515) Condition"
        Me.TotalsCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TotalsCell1.Weight = 0.3798793793458103R
        '
        'TotalsCell2
        '
        Me.TotalsCell2.CanGrow = False
        Me.TotalsCell2.Dpi = 254.0!
        Me.TotalsCell2.Name = "XrTableCell36"
        Me.TotalsCell2.StylePriority.UseTextAlignment = False
        Me.TotalsCell2.Text = "(1516) Height"
        Me.TotalsCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TotalsCell2.Weight = 0.3694123554584879R
        '
        'TotalsCell3
        '
        Me.TotalsCell3.CanGrow = False
        Me.TotalsCell3.Dpi = 254.0!
        Me.TotalsCell3.Name = "XrTableCell39"
        Me.TotalsCell3.StylePriority.UseTextAlignment = False
        Me.TotalsCell3.Text = "(1516) Height"
        Me.TotalsCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalsCell3.Weight = 0.3660302614453219R
        '
        'SubGroupHeader
        '
        Me.SubGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupTitleLabel, Me.GroupTable, Me.GroupHeaderLabel})
        Me.SubGroupHeader.Dpi = 254.0!
        Me.SubGroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("idLavoro", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.SubGroupHeader.HeightF = 83.42001!
        Me.SubGroupHeader.KeepTogether = True
        Me.SubGroupHeader.Name = "GroupHeader1"
        '
        'GroupTitleLabel
        '
        Me.GroupTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Common.RPT_Header2")})
        Me.GroupTitleLabel.Dpi = 254.0!
        Me.GroupTitleLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(212.472!, 25.00001!)
        Me.GroupTitleLabel.Name = "XrLabel34"
        Me.GroupTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTitleLabel.SizeF = New System.Drawing.SizeF(190.5!, 58.42!)
        Me.GroupTitleLabel.StylePriority.UseFont = False
        Me.GroupTitleLabel.Text = "XrLabel34"
        '
        'GroupTable
        '
        Me.GroupTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupTable.Dpi = 254.0!
        Me.GroupTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupTable.LocationFloat = New DevExpress.Utils.PointFloat(473.2163!, 17.27422!)
        Me.GroupTable.Name = "XRTable5"
        Me.GroupTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderRow})
        Me.GroupTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.GroupTable.StylePriority.UseBackColor = False
        Me.GroupTable.StylePriority.UseBorders = False
        Me.GroupTable.StylePriority.UseFont = False
        Me.GroupTable.StylePriority.UseTextAlignment = False
        Me.GroupTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderRow
        '
        Me.GroupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupHeaderCell1, Me.GroupHeaderCell2, Me.GroupHeaderCell3})
        Me.GroupHeaderRow.Dpi = 254.0!
        Me.GroupHeaderRow.Name = "XRTableRow12"
        Me.GroupHeaderRow.Weight = 1.0R
        '
        'GroupHeaderCell1
        '
        Me.GroupHeaderCell1.CanGrow = False
        Me.GroupHeaderCell1.Dpi = 254.0!
        Me.GroupHeaderCell1.Name = "XrTableCell74"
        Me.GroupHeaderCell1.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell1.Text = "(1515) Condition"
        Me.GroupHeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCell1.Weight = 0.3798793793458103R
        '
        'GroupHeaderCell2
        '
        Me.GroupHeaderCell2.CanGrow = False
        Me.GroupHeaderCell2.Dpi = 254.0!
        Me.GroupHeaderCell2.Name = "XrTableCell76"
        Me.GroupHeaderCell2.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell2.Text = "(1516) Height"
        Me.GroupHeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCell2.Weight = 0.3694123554584879R
        '
        'GroupHeaderCell3
        '
        Me.GroupHeaderCell3.CanGrow = False
        Me.GroupHeaderCell3.Dpi = 254.0!
        Me.GroupHeaderCell3.Name = "XrTableCell81"
        Me.GroupHeaderCell3.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell3.Text = "(1516) Height"
        Me.GroupHeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupHeaderCell3.Weight = 0.3660302614453219R
        '
        'GroupHeaderLabel
        '
        Me.GroupHeaderLabel.Dpi = 254.0!
        Me.GroupHeaderLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(48.31892!, 25.00001!)
        Me.GroupHeaderLabel.Name = "XrLabel43"
        Me.GroupHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabel.SizeF = New System.Drawing.SizeF(148.1667!, 58.42!)
        Me.GroupHeaderLabel.StylePriority.UseFont = False
        Me.GroupHeaderLabel.Text = "ID"
        '
        'ThirdGroupHeader
        '
        Me.ThirdGroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NoteLabel, Me.TotalLabel, Me.AmountLabel, Me.NameLabel, Me.VersionLabel, Me.DividerLine})
        Me.ThirdGroupHeader.Dpi = 254.0!
        Me.ThirdGroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("idRow", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.ThirdGroupHeader.HeightF = 79.375!
        Me.ThirdGroupHeader.Level = 1
        Me.ThirdGroupHeader.Name = "GroupHeader2"
        '
        'SecondGroupFooter
        '
        Me.SecondGroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GetLabel3, Me.TotalsLine, Me.TotalsLabel, Me.SummaryTable, Me.AuxTable})
        Me.SecondGroupFooter.Dpi = 254.0!
        Me.SecondGroupFooter.HeightF = 317.5!
        Me.SecondGroupFooter.KeepTogether = True
        Me.SecondGroupFooter.Level = 1
        Me.SecondGroupFooter.Name = "GroupFooter1"
        '
        'GetLabel3
        '
        Me.GetLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Common.RPT_Header1")})
        Me.GetLabel3.Dpi = 254.0!
        Me.GetLabel3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GetLabel3.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 84.51422!)
        Me.GetLabel3.Multiline = True
        Me.GetLabel3.Name = "XrLabel7"
        Me.GetLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GetLabel3.SizeF = New System.Drawing.SizeF(674.2259!, 58.41998!)
        Me.GetLabel3.StylePriority.UseFont = False
        Me.GetLabel3.Text = "XrLabel7"
        '
        'TotalsLine
        '
        Me.TotalsLine.Dpi = 254.0!
        Me.TotalsLine.LineStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.TotalsLine.LineWidth = 3.0!
        Me.TotalsLine.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 7.9375!)
        Me.TotalsLine.Name = "XrLine3"
        Me.TotalsLine.SizeF = New System.Drawing.SizeF(1910.748!, 17.06243!)
        '
        'TotalsLabel
        '
        Me.TotalsLabel.Dpi = 254.0!
        Me.TotalsLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalsLabel.LocationFloat = New DevExpress.Utils.PointFloat(273.523!, 24.99993!)
        Me.TotalsLabel.Name = "XrLabel49"
        Me.TotalsLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalsLabel.SizeF = New System.Drawing.SizeF(161.3953!, 51.72916!)
        Me.TotalsLabel.StylePriority.UseFont = False
        Me.TotalsLabel.Text = "Ripetizione"
        '
        'SummaryTable
        '
        Me.SummaryTable.BackColor = System.Drawing.Color.LightGray
        Me.SummaryTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryTable.Dpi = 254.0!
        Me.SummaryTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryTable.LocationFloat = New DevExpress.Utils.PointFloat(932.0264!, 31.75!)
        Me.SummaryTable.Name = "XRTable8"
        Me.SummaryTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.SummaryRow})
        Me.SummaryTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.SummaryTable.StylePriority.UseBackColor = False
        Me.SummaryTable.StylePriority.UseBorders = False
        Me.SummaryTable.StylePriority.UseFont = False
        Me.SummaryTable.StylePriority.UseTextAlignment = False
        Me.SummaryTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SummaryRow
        '
        Me.SummaryRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SummaryCell1, Me.SummaryCell2, Me.SummaryCell3})
        Me.SummaryRow.Dpi = 254.0!
        Me.SummaryRow.Name = "XRTableRow16"
        Me.SummaryRow.Weight = 1.0R
        '
        'SummaryCell1
        '
        Me.SummaryCell1.CanGrow = False
        Me.SummaryCell1.Dpi = 254.0!
        Me.SummaryCell1.Name = "XrTableCell94"
        Me.SummaryCell1.StylePriority.UseTextAlignment = False
        Me.SummaryCell1.Text = "(1515) Condition"
        Me.SummaryCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell1.Weight = 0.3798793793458103R
        '
        'SummaryCell2
        '
        Me.SummaryCell2.CanGrow = False
        Me.SummaryCell2.Dpi = 254.0!
        Me.SummaryCell2.Name = "XrTableCell96"
        Me.SummaryCell2.StylePriority.UseTextAlignment = False
        Me.SummaryCell2.Text = "(1516) Height"
        Me.SummaryCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell2.Weight = 0.3694123554584879R
        '
        'SummaryCell3
        '
        Me.SummaryCell3.CanGrow = False
        Me.SummaryCell3.Dpi = 254.0!
        Me.SummaryCell3.Name = "XrTableCell97"
        Me.SummaryCell3.StylePriority.UseTextAlignment = False
        Me.SummaryCell3.Text = "(1516) Height"
        Me.SummaryCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryCell3.Weight = 0.3660302614453219R
        '
        'AuxTable
        '
        Me.AuxTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.AuxTable.BorderWidth = 2.0!
        Me.AuxTable.Dpi = 254.0!
        Me.AuxTable.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic)
        Me.AuxTable.LocationFloat = New DevExpress.Utils.PointFloat(706.9781!, 109.9376!)
        Me.AuxTable.Name = "XrTable9"
        Me.AuxTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.AuxRow, Me.GetHeaderRow, Me.GetDataRow})
        Me.AuxTable.SizeF = New System.Drawing.SizeF(1116.92!, 182.5625!)
        Me.AuxTable.StylePriority.UseBorders = False
        Me.AuxTable.StylePriority.UseBorderWidth = False
        Me.AuxTable.StylePriority.UseFont = False
        '
        'AuxRow
        '
        Me.AuxRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GetHeaderCell1, Me.GetHeaderCell2, Me.GetHeaderCell3, Me.GetHeaderCell4})
        Me.AuxRow.Dpi = 254.0!
        Me.AuxRow.Name = "xrrControllo"
        Me.AuxRow.Weight = 1.0R
        '
        'GetHeaderCell1
        '
        Me.GetHeaderCell1.CanGrow = False
        Me.GetHeaderCell1.Dpi = 254.0!
        Me.GetHeaderCell1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GetHeaderCell1.Name = "XRTableCell1"
        Me.GetHeaderCell1.StylePriority.UseFont = False
        Me.GetHeaderCell1.StylePriority.UseTextAlignment = False
        Me.GetHeaderCell1.Text = "Denominazione attrezzatura"
        Me.GetHeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GetHeaderCell1.Weight = 0.25948179328079873R
        '
        'GetHeaderCell2
        '
        Me.GetHeaderCell2.CanGrow = False
        Me.GetHeaderCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Condition")})
        Me.GetHeaderCell2.Dpi = 254.0!
        Me.GetHeaderCell2.Name = "XrTableCell2"
        Me.GetHeaderCell2.StylePriority.UseTextAlignment = False
        XrSummary14.FormatString = "{0:0.000}"
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetHeaderCell2.Summary = XrSummary14
        Me.GetHeaderCell2.Text = "XrTableCell2"
        Me.GetHeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetHeaderCell2.Weight = 0.3502501604653558R
        '
        'GetHeaderCell3
        '
        Me.GetHeaderCell3.CanGrow = False
        Me.GetHeaderCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lot")})
        Me.GetHeaderCell3.Dpi = 254.0!
        Me.GetHeaderCell3.Name = "xrcCodCliente"
        Me.GetHeaderCell3.StylePriority.UseTextAlignment = False
        XrSummary15.FormatString = "{0:0.000}"
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetHeaderCell3.Summary = XrSummary15
        Me.GetHeaderCell3.Text = "xrcCodCliente"
        Me.GetHeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetHeaderCell3.Weight = 0.34060045963714297R
        '
        'GetHeaderCell4
        '
        Me.GetHeaderCell4.CanGrow = False
        Me.GetHeaderCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Quantity")})
        Me.GetHeaderCell4.Dpi = 254.0!
        Me.GetHeaderCell4.Name = "xrcdpfp"
        Me.GetHeaderCell4.StylePriority.UseTextAlignment = False
        XrSummary16.FormatString = "{0:0.000}"
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetHeaderCell4.Summary = XrSummary16
        Me.GetHeaderCell4.Text = "xrcdpfp"
        Me.GetHeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetHeaderCell4.Weight = 0.3374826895039489R
        '
        'GetHeaderRow
        '
        Me.GetHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GetDataCell1, Me.GetDataCell2, Me.GetDataCell3, Me.GetDataCell4})
        Me.GetHeaderRow.Dpi = 254.0!
        Me.GetHeaderRow.Name = "XRTableRow8"
        Me.GetHeaderRow.Weight = 1.0R
        '
        'GetDataCell1
        '
        Me.GetDataCell1.CanGrow = False
        Me.GetDataCell1.Dpi = 254.0!
        Me.GetDataCell1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GetDataCell1.Name = "xrcTipoControllo"
        Me.GetDataCell1.StylePriority.UseFont = False
        Me.GetDataCell1.StylePriority.UseTextAlignment = False
        Me.GetDataCell1.Text = "Temp min:"
        Me.GetDataCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GetDataCell1.Weight = 0.25948179328079873R
        '
        'GetDataCell2
        '
        Me.GetDataCell2.CanGrow = False
        Me.GetDataCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Pressure")})
        Me.GetDataCell2.Dpi = 254.0!
        Me.GetDataCell2.Name = "xrcControlloEseguito"
        Me.GetDataCell2.StylePriority.UseTextAlignment = False
        XrSummary17.FormatString = "{0:0.000}"
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetDataCell2.Summary = XrSummary17
        Me.GetDataCell2.Text = "xrcControlloEseguito"
        Me.GetDataCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetDataCell2.Weight = 0.3502501604653558R
        '
        'GetDataCell3
        '
        Me.GetDataCell3.CanGrow = False
        Me.GetDataCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Imballo1")})
        Me.GetDataCell3.Dpi = 254.0!
        Me.GetDataCell3.Name = "xrclResultatoControllo"
        Me.GetDataCell3.StylePriority.UseTextAlignment = False
        XrSummary18.FormatString = "{0:0.000}"
        XrSummary18.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetDataCell3.Summary = XrSummary18
        Me.GetDataCell3.Text = "xrclResultatoControllo"
        Me.GetDataCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetDataCell3.Weight = 0.3406007307642713R
        '
        'GetDataCell4
        '
        Me.GetDataCell4.CanGrow = False
        Me.GetDataCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Imballo2")})
        Me.GetDataCell4.Dpi = 254.0!
        Me.GetDataCell4.Name = "XrTableCell14"
        Me.GetDataCell4.StylePriority.UseTextAlignment = False
        XrSummary19.FormatString = "{0:0.000}"
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetDataCell4.Summary = XrSummary19
        Me.GetDataCell4.Text = "XrTableCell14"
        Me.GetDataCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetDataCell4.Weight = 0.3374824183768206R
        '
        'GetDataRow
        '
        Me.GetDataRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GetFooterCell1, Me.GetFooterCell2, Me.GetFooterCell3, Me.GetFooterCell4})
        Me.GetDataRow.Dpi = 254.0!
        Me.GetDataRow.Name = "XRTableRow9"
        Me.GetDataRow.Weight = 1.0R
        '
        'GetFooterCell1
        '
        Me.GetFooterCell1.CanGrow = False
        Me.GetFooterCell1.Dpi = 254.0!
        Me.GetFooterCell1.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.GetFooterCell1.Name = "XrTableCell15"
        Me.GetFooterCell1.StylePriority.UseFont = False
        Me.GetFooterCell1.StylePriority.UseTextAlignment = False
        Me.GetFooterCell1.Text = "Lot number"
        Me.GetFooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GetFooterCell1.Weight = 0.25948179328079873R
        '
        'GetFooterCell2
        '
        Me.GetFooterCell2.CanGrow = False
        Me.GetFooterCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Lenght")})
        Me.GetFooterCell2.Dpi = 254.0!
        Me.GetFooterCell2.Name = "XrTableCell16"
        Me.GetFooterCell2.StylePriority.UseTextAlignment = False
        XrSummary20.FormatString = "{0:0.000}"
        XrSummary20.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetFooterCell2.Summary = XrSummary20
        Me.GetFooterCell2.Text = "XrTableCell16"
        Me.GetFooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetFooterCell2.Weight = 0.35025029602891994R
        '
        'GetFooterCell3
        '
        Me.GetFooterCell3.CanGrow = False
        Me.GetFooterCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Height")})
        Me.GetFooterCell3.Dpi = 254.0!
        Me.GetFooterCell3.Name = "XrTableCell17"
        Me.GetFooterCell3.StylePriority.UseTextAlignment = False
        XrSummary21.FormatString = "{0:0.000}"
        XrSummary21.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetFooterCell3.Summary = XrSummary21
        Me.GetFooterCell3.Text = "XrTableCell17"
        Me.GetFooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetFooterCell3.Weight = 0.34060052741892505R
        '
        'GetFooterCell4
        '
        Me.GetFooterCell4.CanGrow = False
        Me.GetFooterCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Width")})
        Me.GetFooterCell4.Dpi = 254.0!
        Me.GetFooterCell4.Name = "XrTableCell22"
        Me.GetFooterCell4.StylePriority.UseTextAlignment = False
        XrSummary22.FormatString = "{0:0.000}"
        XrSummary22.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GetFooterCell4.Summary = XrSummary22
        Me.GetFooterCell4.Text = "XrTableCell22"
        Me.GetFooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GetFooterCell4.Weight = 0.3374824861586027R
        '
        'GroupedTableReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.HeaderBand, Me.FooterBand, Me.PageFooter, Me.GroupHeader, Me.GroupFooter, Me.SubGroupHeader, Me.ThirdGroupHeader, Me.SecondGroupFooter})
        Me.DataMember = "vw_ReportElettrico"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "<Default>"
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(69, 66, 102, 94)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.CellStyle})
        Me.Version = "17.2"
        CType(Me.ItemTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalsTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuxTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
