<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SummaryReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  Do not modify it using the code editor.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SummaryReport3))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.Row1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Row2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Row3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.Row1Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row1Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row1Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row1Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row2Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row2Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row2Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row2Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row3Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row3Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row3Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Row3Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.PanelLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.SummaryTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ReportFooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.FooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow2Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow2Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow2Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow2Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow3Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow3Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow3Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterRow3Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SummaryCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupFooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.TotalsTable = New DevExpress.XtraReports.UI.XRTable()
        Me.NameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupFooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFooterRow2 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFooterRow3 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow2Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow2Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow2Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow2Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow3Cell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow3Cell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow3Cell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterRow3Cell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalsRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TotalsCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalsCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalsCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.DateFromParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.DateToParameter = New DevExpress.XtraReports.Parameters.Parameter()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalsTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.DetailLabel, Me.HeaderTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 186.6667!
        Me.DetailBand.KeepTogetherWithDetailReports = True
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 102.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 94.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitleLabel, Me.HeaderPanel, Me.PanelLabel5})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 116.4167!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterTable, Me.SummaryTable, Me.ReportFooterLabel, Me.FooterLine})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 314.8542!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 79.375!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterLabel, Me.GroupFooterTable, Me.TotalsTable, Me.NameLabel, Me.BottomLine})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 303.8474!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderLabel, Me.GroupHeaderTable, Me.HeaderCaptionLabel})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Cabang", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 68.94411!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 4.868243!)
        Me.TitleLabel.Name = "XrLabel1"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(431.2709!, 42.54496!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.Text = "Laporan Aging PanjarSaldo Per Item"
        '
        'DetailLabel
        '
        Me.DetailLabel.Dpi = 254.0!
        Me.DetailLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Text]")})
        Me.DetailLabel.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 47.41321!)
        Me.DetailLabel.Multiline = True
        Me.DetailLabel.Name = "XrLabel4"
        Me.DetailLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel.SizeF = New System.Drawing.SizeF(588.2061!, 58.41999!)
        Me.DetailLabel.Text = "XrLabel4"
        '
        'HeaderTable
        '
        Me.HeaderTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(616.0904!, 0.0!)
        Me.HeaderTable.Name = "XrTable3"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.Row1, Me.Row2, Me.Row3})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.HeaderTable.StylePriority.UseBorders = False
        '
        'Row1
        '
        Me.Row1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Row1Cell1, Me.Row1Cell2, Me.Row1Cell3, Me.Row1Cell4})
        Me.Row1.Dpi = 254.0!
        Me.Row1.Name = "XrTableRow5"
        Me.Row1.Weight = 1.0R
        '
        'Row2
        '
        Me.Row2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Row2Cell1, Me.Row2Cell2, Me.Row2Cell3, Me.Row2Cell4})
        Me.Row2.Dpi = 254.0!
        Me.Row2.Name = "XrTableRow9"
        Me.Row2.Weight = 1.0R
        '
        'Row3
        '
        Me.Row3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.Row3Cell1, Me.Row3Cell2, Me.Row3Cell3, Me.Row3Cell4})
        Me.Row3.Dpi = 254.0!
        Me.Row3.Name = "XrTableRow4"
        Me.Row3.Weight = 1.0R
        '
        'Row1Cell1
        '
        Me.Row1Cell1.CanGrow = False
        Me.Row1Cell1.Dpi = 254.0!
        Me.Row1Cell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.Row1Cell1.Name = "XrTableCell1"
        Me.Row1Cell1.StylePriority.UseFont = False
        Me.Row1Cell1.StylePriority.UseTextAlignment = False
        Me.Row1Cell1.Text = "No. Transaksi"
        Me.Row1Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Row1Cell1.Weight = 0.3584720554628501R
        '
        'Row1Cell2
        '
        Me.Row1Cell2.CanGrow = False
        Me.Row1Cell2.Dpi = 254.0!
        Me.Row1Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Tgl_Jurnal]")})
        Me.Row1Cell2.Name = "XrTableCell2"
        Me.Row1Cell2.StylePriority.UseTextAlignment = False
        Me.Row1Cell2.Text = "XrTableCell2"
        Me.Row1Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row1Cell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row1Cell2.Weight = 0.3502501604653558R
        '
        'Row1Cell3
        '
        Me.Row1Cell3.CanGrow = False
        Me.Row1Cell3.Dpi = 254.0!
        Me.Row1Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[No Akun]")})
        Me.Row1Cell3.Name = "XrTableCell49"
        Me.Row1Cell3.StylePriority.UseTextAlignment = False
        Me.Row1Cell3.Text = "XrTableCell49"
        Me.Row1Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row1Cell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row1Cell3.Weight = 0.34060045963714297R
        '
        'Row1Cell4
        '
        Me.Row1Cell4.CanGrow = False
        Me.Row1Cell4.Dpi = 254.0!
        Me.Row1Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Nama Akun]")})
        Me.Row1Cell4.Name = "XrTableCell40"
        Me.Row1Cell4.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:dd-MM-yyyy}"
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.Row1Cell4.Summary = XrSummary1
        Me.Row1Cell4.Text = "XrTableCell40"
        Me.Row1Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row1Cell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row1Cell4.Weight = 0.3374826895039489R
        '
        'Row2Cell1
        '
        Me.Row2Cell1.CanGrow = False
        Me.Row2Cell1.Dpi = 254.0!
        Me.Row2Cell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.Row2Cell1.Name = "XrTableCell20"
        Me.Row2Cell1.StylePriority.UseFont = False
        Me.Row2Cell1.StylePriority.UseTextAlignment = False
        Me.Row2Cell1.Text = "Nomor Akun"
        Me.Row2Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Row2Cell1.Weight = 0.3584720554628501R
        '
        'Row2Cell2
        '
        Me.Row2Cell2.CanGrow = False
        Me.Row2Cell2.Dpi = 254.0!
        Me.Row2Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[No Ref]")})
        Me.Row2Cell2.Name = "XrTableCell56"
        Me.Row2Cell2.StylePriority.UseTextAlignment = False
        Me.Row2Cell2.Text = "XrTableCell56"
        Me.Row2Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row2Cell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row2Cell2.Weight = 0.3502501604653558R
        '
        'Row2Cell3
        '
        Me.Row2Cell3.CanGrow = False
        Me.Row2Cell3.Dpi = 254.0!
        Me.Row2Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Keterangan]")})
        Me.Row2Cell3.Name = "XrTableCell19"
        Me.Row2Cell3.StylePriority.UseTextAlignment = False
        Me.Row2Cell3.Text = "XrTableCell19"
        Me.Row2Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row2Cell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row2Cell3.Weight = 0.3406007307642713R
        '
        'Row2Cell4
        '
        Me.Row2Cell4.CanGrow = False
        Me.Row2Cell4.Dpi = 254.0!
        Me.Row2Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "([Kredit]  - [V Kredit])")})
        Me.Row2Cell4.Name = "XrTableCell5"
        Me.Row2Cell4.StylePriority.UseTextAlignment = False
        Me.Row2Cell4.Text = "XrTableCell5"
        Me.Row2Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row2Cell4.TextFormatString = "{0:n}"
        Me.Row2Cell4.Weight = 0.3374824183768206R
        '
        'Row3Cell1
        '
        Me.Row3Cell1.CanGrow = False
        Me.Row3Cell1.Dpi = 254.0!
        Me.Row3Cell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.Row3Cell1.Name = "XrTableCell6"
        Me.Row3Cell1.StylePriority.UseFont = False
        Me.Row3Cell1.StylePriority.UseTextAlignment = False
        Me.Row3Cell1.Text = "Panjar"
        Me.Row3Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.Row3Cell1.Weight = 0.3584720554628501R
        '
        'Row3Cell2
        '
        Me.Row3Cell2.CanGrow = False
        Me.Row3Cell2.Dpi = 254.0!
        Me.Row3Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Panjar]")})
        Me.Row3Cell2.Name = "XrTableCell36"
        Me.Row3Cell2.StylePriority.UseTextAlignment = False
        Me.Row3Cell2.Text = "XrTableCell36"
        Me.Row3Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row3Cell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row3Cell2.Weight = 0.35025029602891994R
        '
        'Row3Cell3
        '
        Me.Row3Cell3.CanGrow = False
        Me.Row3Cell3.Dpi = 254.0!
        Me.Row3Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.Row3Cell3.Name = "xrlabel7"
        Me.Row3Cell3.StylePriority.UseTextAlignment = False
        Me.Row3Cell3.Text = "xrlabel7"
        Me.Row3Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row3Cell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row3Cell3.Weight = 0.34060052741892505R
        '
        'Row3Cell4
        '
        Me.Row3Cell4.CanGrow = False
        Me.Row3Cell4.Dpi = 254.0!
        Me.Row3Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.Row3Cell4.Name = "xrlabel8"
        Me.Row3Cell4.StylePriority.UseTextAlignment = False
        Me.Row3Cell4.Text = "xrlabel8"
        Me.Row3Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.Row3Cell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.Row3Cell4.Weight = 0.3374824861586027R
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(426.5308!, 25.00001!)
        Me.ReportTitleLabel.Name = "XrLabel13"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(328.2394!, 55.5625!)
        Me.ReportTitleLabel.StylePriority.UseBorders = False
        Me.ReportTitleLabel.Text = "Per Tanggal"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PanelLabel1, Me.PanelLabel2, Me.PanelLabel3, Me.PanelLabel4})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(790.3633!, 15.60418!)
        Me.HeaderPanel.Name = "XrPanel1"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'PanelLabel5
        '
        Me.PanelLabel5.Dpi = 254.0!
        Me.PanelLabel5.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.PanelLabel5.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 20.89585!)
        Me.PanelLabel5.Name = "XrLabel2"
        Me.PanelLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel5.SizeF = New System.Drawing.SizeF(369.026!, 66.14584!)
        Me.PanelLabel5.StylePriority.UseFont = False
        Me.PanelLabel5.StylePriority.UseTextAlignment = False
        Me.PanelLabel5.Text = "STAP (Setoran  Tambahan)"
        Me.PanelLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'PanelLabel1
        '
        Me.PanelLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel1.CanGrow = False
        Me.PanelLabel1.Dpi = 254.0!
        Me.PanelLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[cabang]")})
        Me.PanelLabel1.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.PanelLabel1.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.PanelLabel1.Name = "XrLabel3"
        Me.PanelLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel1.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.PanelLabel1.StylePriority.UseBorders = False
        Me.PanelLabel1.StylePriority.UseFont = False
        Me.PanelLabel1.Text = "XrLabel3"
        Me.PanelLabel1.TextFormatString = "-: {0}"
        '
        'PanelLabel2
        '
        Me.PanelLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel2.Dpi = 254.0!
        Me.PanelLabel2.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.PanelLabel2.Name = "XrLabel9"
        Me.PanelLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel2.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PanelLabel2.StylePriority.UseBorders = False
        Me.PanelLabel2.Text = "Cabang"
        '
        'PanelLabel3
        '
        Me.PanelLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel3.CanGrow = False
        Me.PanelLabel3.Dpi = 254.0!
        Me.PanelLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Created_Date]")})
        Me.PanelLabel3.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.PanelLabel3.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.PanelLabel3.Name = "XrLabel10"
        Me.PanelLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel3.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.PanelLabel3.StylePriority.UseBorders = False
        Me.PanelLabel3.StylePriority.UseFont = False
        Me.PanelLabel3.Text = "XrLabel10"
        Me.PanelLabel3.TextFormatString = "-: {0}"
        '
        'PanelLabel4
        '
        Me.PanelLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel4.Dpi = 254.0!
        Me.PanelLabel4.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.PanelLabel4.Name = "XrLabel11"
        Me.PanelLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel4.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PanelLabel4.StylePriority.UseBorders = False
        Me.PanelLabel4.Text = "Tgl Cetak"
        '
        'FooterTable
        '
        Me.FooterTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterTable.Dpi = 254.0!
        Me.FooterTable.LocationFloat = New DevExpress.Utils.PointFloat(562.9301!, 119.0625!)
        Me.FooterTable.Name = "XrTable1"
        Me.FooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FooterRow, Me.FooterRow2, Me.FooterRow3})
        Me.FooterTable.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.FooterTable.StylePriority.UseBorders = False
        '
        'SummaryTable
        '
        Me.SummaryTable.BackColor = System.Drawing.Color.LightGray
        Me.SummaryTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryTable.Dpi = 254.0!
        Me.SummaryTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryTable.LocationFloat = New DevExpress.Utils.PointFloat(873.8326!, 40.87493!)
        Me.SummaryTable.Name = "XrTable7"
        Me.SummaryTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.SummaryRow})
        Me.SummaryTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.SummaryTable.StylePriority.UseBackColor = False
        Me.SummaryTable.StylePriority.UseBorders = False
        Me.SummaryTable.StylePriority.UseFont = False
        Me.SummaryTable.StylePriority.UseTextAlignment = False
        Me.SummaryTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportFooterLabel
        '
        Me.ReportFooterLabel.Dpi = 254.0!
        Me.ReportFooterLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(474.3119!, 40.87493!)
        Me.ReportFooterLabel.Name = "XrLabel55"
        Me.ReportFooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel.SizeF = New System.Drawing.SizeF(280.4583!, 62.31249!)
        Me.ReportFooterLabel.StylePriority.UseFont = False
        Me.ReportFooterLabel.Text = "Rekapitulasi"
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 23.8125!)
        Me.FooterLine.Name = "XrLine2"
        Me.FooterLine.SizeF = New System.Drawing.SizeF(1804.633!, 5.291666!)
        '
        'FooterRow
        '
        Me.FooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterCell1, Me.FooterCell2, Me.FooterCell3, Me.FooterCell4})
        Me.FooterRow.Dpi = 254.0!
        Me.FooterRow.Name = "XrTableRow15"
        Me.FooterRow.Weight = 1.0R
        '
        'FooterRow2
        '
        Me.FooterRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterRow2Cell1, Me.FooterRow2Cell2, Me.FooterRow2Cell3, Me.FooterRow2Cell4})
        Me.FooterRow2.Dpi = 254.0!
        Me.FooterRow2.Name = "XrTableRow3"
        Me.FooterRow2.Weight = 1.0R
        '
        'FooterRow3
        '
        Me.FooterRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterRow3Cell1, Me.FooterRow3Cell2, Me.FooterRow3Cell3, Me.FooterRow3Cell4})
        Me.FooterRow3.Dpi = 254.0!
        Me.FooterRow3.Name = "XrTableRow8"
        Me.FooterRow3.Weight = 1.0R
        '
        'FooterCell1
        '
        Me.FooterCell1.CanGrow = False
        Me.FooterCell1.Dpi = 254.0!
        Me.FooterCell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.FooterCell1.Name = "XrTableCell7"
        Me.FooterCell1.StylePriority.UseFont = False
        Me.FooterCell1.StylePriority.UseTextAlignment = False
        Me.FooterCell1.Text = "No. Transaksi"
        Me.FooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell1.Weight = 0.3584720554628501R
        '
        'FooterCell2
        '
        Me.FooterCell2.CanGrow = False
        Me.FooterCell2.Dpi = 254.0!
        Me.FooterCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Tgl_Jurnal]")})
        Me.FooterCell2.Name = "XrTableCell8"
        Me.FooterCell2.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterCell2.Summary = XrSummary2
        Me.FooterCell2.Text = "XrTableCell8"
        Me.FooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterCell2.Weight = 0.3502501604653558R
        '
        'FooterCell3
        '
        Me.FooterCell3.CanGrow = False
        Me.FooterCell3.Dpi = 254.0!
        Me.FooterCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[No Akun]")})
        Me.FooterCell3.Name = "XrTableCell39"
        Me.FooterCell3.StylePriority.UseTextAlignment = False
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterCell3.Summary = XrSummary3
        Me.FooterCell3.Text = "XrTableCell39"
        Me.FooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterCell3.Weight = 0.34060045963714297R
        '
        'FooterCell4
        '
        Me.FooterCell4.CanGrow = False
        Me.FooterCell4.Dpi = 254.0!
        Me.FooterCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Nama Akun]")})
        Me.FooterCell4.Name = "XrTableCell41"
        Me.FooterCell4.StylePriority.UseTextAlignment = False
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterCell4.Summary = XrSummary4
        Me.FooterCell4.Text = "XrTableCell41"
        Me.FooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterCell4.Weight = 0.3374826895039489R
        '
        'FooterRow2Cell1
        '
        Me.FooterRow2Cell1.CanGrow = False
        Me.FooterRow2Cell1.Dpi = 254.0!
        Me.FooterRow2Cell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.FooterRow2Cell1.Name = "XrTableCell42"
        Me.FooterRow2Cell1.StylePriority.UseFont = False
        Me.FooterRow2Cell1.StylePriority.UseTextAlignment = False
        Me.FooterRow2Cell1.Text = "Nomor Akun"
        Me.FooterRow2Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterRow2Cell1.Weight = 0.3584720554628501R
        '
        'FooterRow2Cell2
        '
        Me.FooterRow2Cell2.CanGrow = False
        Me.FooterRow2Cell2.Dpi = 254.0!
        Me.FooterRow2Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[No Ref]")})
        Me.FooterRow2Cell2.Name = "XrTableCell43"
        Me.FooterRow2Cell2.StylePriority.UseTextAlignment = False
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterRow2Cell2.Summary = XrSummary5
        Me.FooterRow2Cell2.Text = "XrTableCell43"
        Me.FooterRow2Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterRow2Cell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterRow2Cell2.Weight = 0.3502501604653558R
        '
        'FooterRow2Cell3
        '
        Me.FooterRow2Cell3.CanGrow = False
        Me.FooterRow2Cell3.Dpi = 254.0!
        Me.FooterRow2Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Keterangan]")})
        Me.FooterRow2Cell3.Name = "XrTableCell44"
        Me.FooterRow2Cell3.StylePriority.UseTextAlignment = False
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterRow2Cell3.Summary = XrSummary6
        Me.FooterRow2Cell3.Text = "XrTableCell44"
        Me.FooterRow2Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterRow2Cell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterRow2Cell3.Weight = 0.3406007307642713R
        '
        'FooterRow2Cell4
        '
        Me.FooterRow2Cell4.CanGrow = False
        Me.FooterRow2Cell4.Dpi = 254.0!
        Me.FooterRow2Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[V Debet]")})
        Me.FooterRow2Cell4.Name = "XrTableCell45"
        Me.FooterRow2Cell4.StylePriority.UseTextAlignment = False
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterRow2Cell4.Summary = XrSummary7
        Me.FooterRow2Cell4.Text = "XrTableCell45"
        Me.FooterRow2Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterRow2Cell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterRow2Cell4.Weight = 0.3374824183768206R
        '
        'FooterRow3Cell1
        '
        Me.FooterRow3Cell1.CanGrow = False
        Me.FooterRow3Cell1.Dpi = 254.0!
        Me.FooterRow3Cell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.FooterRow3Cell1.Name = "XrTableCell46"
        Me.FooterRow3Cell1.StylePriority.UseFont = False
        Me.FooterRow3Cell1.StylePriority.UseTextAlignment = False
        Me.FooterRow3Cell1.Text = "Panjar"
        Me.FooterRow3Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterRow3Cell1.Weight = 0.3584720554628501R
        '
        'FooterRow3Cell2
        '
        Me.FooterRow3Cell2.CanGrow = False
        Me.FooterRow3Cell2.Dpi = 254.0!
        Me.FooterRow3Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Kredit]")})
        Me.FooterRow3Cell2.Name = "XrTableCell47"
        Me.FooterRow3Cell2.StylePriority.UseTextAlignment = False
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterRow3Cell2.Summary = XrSummary8
        Me.FooterRow3Cell2.Text = "XrTableCell47"
        Me.FooterRow3Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterRow3Cell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterRow3Cell2.Weight = 0.35025029602891994R
        '
        'FooterRow3Cell3
        '
        Me.FooterRow3Cell3.CanGrow = False
        Me.FooterRow3Cell3.Dpi = 254.0!
        Me.FooterRow3Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.FooterRow3Cell3.Name = "XrTableCell50"
        Me.FooterRow3Cell3.StylePriority.UseTextAlignment = False
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterRow3Cell3.Summary = XrSummary9
        Me.FooterRow3Cell3.Text = "XrTableCell50"
        Me.FooterRow3Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterRow3Cell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterRow3Cell3.Weight = 0.34060052741892505R
        '
        'FooterRow3Cell4
        '
        Me.FooterRow3Cell4.CanGrow = False
        Me.FooterRow3Cell4.Dpi = 254.0!
        Me.FooterRow3Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.FooterRow3Cell4.Name = "XrTableCell51"
        Me.FooterRow3Cell4.StylePriority.UseTextAlignment = False
        XrSummary10.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterRow3Cell4.Summary = XrSummary10
        Me.FooterRow3Cell4.Text = "XrTableCell51"
        Me.FooterRow3Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterRow3Cell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.FooterRow3Cell4.Weight = 0.3374824861586027R
        '
        'SummaryRow
        '
        Me.SummaryRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SummaryCell1, Me.SummaryCell2, Me.SummaryCell3})
        Me.SummaryRow.Dpi = 254.0!
        Me.SummaryRow.Name = "XrTableRow21"
        Me.SummaryRow.Weight = 1.0R
        '
        'SummaryCell1
        '
        Me.SummaryCell1.CanGrow = False
        Me.SummaryCell1.Dpi = 254.0!
        Me.SummaryCell1.Name = "XrTableCell48"
        Me.SummaryCell1.StylePriority.UseTextAlignment = False
        Me.SummaryCell1.Text = "Total Item"
        Me.SummaryCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell1.Weight = 0.3798793793458103R
        '
        'SummaryCell2
        '
        Me.SummaryCell2.CanGrow = False
        Me.SummaryCell2.Dpi = 254.0!
        Me.SummaryCell2.Name = "XrTableCell60"
        Me.SummaryCell2.StylePriority.UseTextAlignment = False
        Me.SummaryCell2.Text = "XrTableCell60"
        Me.SummaryCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell2.Weight = 0.3694123554584879R
        '
        'SummaryCell3
        '
        Me.SummaryCell3.CanGrow = False
        Me.SummaryCell3.Dpi = 254.0!
        Me.SummaryCell3.Name = "XrTableCell62"
        Me.SummaryCell3.StylePriority.UseTextAlignment = False
        Me.SummaryCell3.Text = "XrTableCell62"
        Me.SummaryCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryCell3.Weight = 0.3660302614453219R
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1380.678!, 24.99993!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = "Halaman {0} dari {1}"
        '
        'GroupFooterLabel
        '
        Me.GroupFooterLabel.Dpi = 254.0!
        Me.GroupFooterLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Created_By]")})
        Me.GroupFooterLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupFooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(301.641!, 25.00001!)
        Me.GroupFooterLabel.Name = "XrLabel6"
        Me.GroupFooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel.SizeF = New System.Drawing.SizeF(169.3333!, 58.42!)
        Me.GroupFooterLabel.StylePriority.UseFont = False
        Me.GroupFooterLabel.Text = "XrLabel12"
        '
        'GroupFooterTable
        '
        Me.GroupFooterTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterTable.Dpi = 254.0!
        Me.GroupFooterTable.LocationFloat = New DevExpress.Utils.PointFloat(181.2388!, 103.1876!)
        Me.GroupFooterTable.Name = "XrTable16"
        Me.GroupFooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupFooterRow, Me.GroupFooterRow2, Me.GroupFooterRow3})
        Me.GroupFooterTable.SizeF = New System.Drawing.SizeF(1202.774!, 182.5625!)
        Me.GroupFooterTable.StylePriority.UseBorders = False
        '
        'TotalsTable
        '
        Me.TotalsTable.BackColor = System.Drawing.Color.LightGray
        Me.TotalsTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.TotalsTable.Dpi = 254.0!
        Me.TotalsTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalsTable.LocationFloat = New DevExpress.Utils.PointFloat(492.1412!, 25.00001!)
        Me.TotalsTable.Name = "XrTable4"
        Me.TotalsTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TotalsRow})
        Me.TotalsTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.TotalsTable.StylePriority.UseBackColor = False
        Me.TotalsTable.StylePriority.UseBorders = False
        Me.TotalsTable.StylePriority.UseFont = False
        Me.TotalsTable.StylePriority.UseTextAlignment = False
        Me.TotalsTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'NameLabel
        '
        Me.NameLabel.Dpi = 254.0!
        Me.NameLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.NameLabel.LocationFloat = New DevExpress.Utils.PointFloat(12.84079!, 21.10748!)
        Me.NameLabel.Name = "XrLabel5"
        Me.NameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NameLabel.SizeF = New System.Drawing.SizeF(272.5209!, 62.31248!)
        Me.NameLabel.StylePriority.UseFont = False
        Me.NameLabel.Text = "Rekapitulasi per item"
        '
        'BottomLine
        '
        Me.BottomLine.Dpi = 254.0!
        Me.BottomLine.LocationFloat = New DevExpress.Utils.PointFloat(12.84079!, 292.0767!)
        Me.BottomLine.Name = "XrLine1"
        Me.BottomLine.SizeF = New System.Drawing.SizeF(1601.354!, 11.77075!)
        '
        'GroupFooterRow
        '
        Me.GroupFooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFooterCell1, Me.GroupFooterCell2, Me.GroupFooterCell3, Me.GroupFooterCell4})
        Me.GroupFooterRow.Dpi = 254.0!
        Me.GroupFooterRow.Name = "XrTableRow12"
        Me.GroupFooterRow.Weight = 1.0R
        '
        'GroupFooterRow2
        '
        Me.GroupFooterRow2.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFooterRow2Cell1, Me.GroupFooterRow2Cell2, Me.GroupFooterRow2Cell3, Me.GroupFooterRow2Cell4})
        Me.GroupFooterRow2.Dpi = 254.0!
        Me.GroupFooterRow2.Name = "XrTableRow13"
        Me.GroupFooterRow2.Weight = 1.0R
        '
        'GroupFooterRow3
        '
        Me.GroupFooterRow3.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFooterRow3Cell1, Me.GroupFooterRow3Cell2, Me.GroupFooterRow3Cell3, Me.GroupFooterRow3Cell4})
        Me.GroupFooterRow3.Dpi = 254.0!
        Me.GroupFooterRow3.Name = "XrTableRow14"
        Me.GroupFooterRow3.Weight = 1.0R
        '
        'GroupFooterCell1
        '
        Me.GroupFooterCell1.CanGrow = False
        Me.GroupFooterCell1.Dpi = 254.0!
        Me.GroupFooterCell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.GroupFooterCell1.Name = "XrTableCell16"
        Me.GroupFooterCell1.StylePriority.UseFont = False
        Me.GroupFooterCell1.StylePriority.UseTextAlignment = False
        Me.GroupFooterCell1.Text = "No. Transaksi"
        Me.GroupFooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterCell1.Weight = 0.3584720554628501R
        '
        'GroupFooterCell2
        '
        Me.GroupFooterCell2.CanGrow = False
        Me.GroupFooterCell2.Dpi = 254.0!
        Me.GroupFooterCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Tgl_Jurnal]")})
        Me.GroupFooterCell2.Name = "XrTableCell17"
        Me.GroupFooterCell2.StylePriority.UseTextAlignment = False
        XrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterCell2.Summary = XrSummary11
        Me.GroupFooterCell2.Text = "XrTableCell17"
        Me.GroupFooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterCell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterCell2.Weight = 0.3502501604653558R
        '
        'GroupFooterCell3
        '
        Me.GroupFooterCell3.CanGrow = False
        Me.GroupFooterCell3.Dpi = 254.0!
        Me.GroupFooterCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[No Akun]")})
        Me.GroupFooterCell3.Name = "XrTableCell59"
        Me.GroupFooterCell3.StylePriority.UseTextAlignment = False
        XrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterCell3.Summary = XrSummary12
        Me.GroupFooterCell3.Text = "XrTableCell59"
        Me.GroupFooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterCell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterCell3.Weight = 0.34060045963714297R
        '
        'GroupFooterCell4
        '
        Me.GroupFooterCell4.CanGrow = False
        Me.GroupFooterCell4.Dpi = 254.0!
        Me.GroupFooterCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Nama Akun]")})
        Me.GroupFooterCell4.Name = "XrTableCell74"
        Me.GroupFooterCell4.StylePriority.UseTextAlignment = False
        XrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterCell4.Summary = XrSummary13
        Me.GroupFooterCell4.Text = "XrTableCell74"
        Me.GroupFooterCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterCell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterCell4.Weight = 0.3374826895039489R
        '
        'GroupFooterRow2Cell1
        '
        Me.GroupFooterRow2Cell1.CanGrow = False
        Me.GroupFooterRow2Cell1.Dpi = 254.0!
        Me.GroupFooterRow2Cell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.GroupFooterRow2Cell1.Name = "XrTableCell75"
        Me.GroupFooterRow2Cell1.StylePriority.UseFont = False
        Me.GroupFooterRow2Cell1.StylePriority.UseTextAlignment = False
        Me.GroupFooterRow2Cell1.Text = "Nomor Akun"
        Me.GroupFooterRow2Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterRow2Cell1.Weight = 0.3584720554628501R
        '
        'GroupFooterRow2Cell2
        '
        Me.GroupFooterRow2Cell2.CanGrow = False
        Me.GroupFooterRow2Cell2.Dpi = 254.0!
        Me.GroupFooterRow2Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[No Ref]")})
        Me.GroupFooterRow2Cell2.Name = "XrTableCell76"
        Me.GroupFooterRow2Cell2.StylePriority.UseTextAlignment = False
        XrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRow2Cell2.Summary = XrSummary14
        Me.GroupFooterRow2Cell2.Text = "XrTableCell76"
        Me.GroupFooterRow2Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRow2Cell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterRow2Cell2.Weight = 0.3502501604653558R
        '
        'GroupFooterRow2Cell3
        '
        Me.GroupFooterRow2Cell3.CanGrow = False
        Me.GroupFooterRow2Cell3.Dpi = 254.0!
        Me.GroupFooterRow2Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Keterangan]")})
        Me.GroupFooterRow2Cell3.Name = "XrTableCell77"
        Me.GroupFooterRow2Cell3.StylePriority.UseTextAlignment = False
        XrSummary15.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRow2Cell3.Summary = XrSummary15
        Me.GroupFooterRow2Cell3.Text = "XrTableCell77"
        Me.GroupFooterRow2Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRow2Cell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterRow2Cell3.Weight = 0.3406007307642713R
        '
        'GroupFooterRow2Cell4
        '
        Me.GroupFooterRow2Cell4.CanGrow = False
        Me.GroupFooterRow2Cell4.Dpi = 254.0!
        Me.GroupFooterRow2Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[V Debet]")})
        Me.GroupFooterRow2Cell4.Name = "XrTableCell78"
        Me.GroupFooterRow2Cell4.StylePriority.UseTextAlignment = False
        XrSummary16.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRow2Cell4.Summary = XrSummary16
        Me.GroupFooterRow2Cell4.Text = "XrTableCell78"
        Me.GroupFooterRow2Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRow2Cell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterRow2Cell4.Weight = 0.3374824183768206R
        '
        'GroupFooterRow3Cell1
        '
        Me.GroupFooterRow3Cell1.CanGrow = False
        Me.GroupFooterRow3Cell1.Dpi = 254.0!
        Me.GroupFooterRow3Cell1.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.GroupFooterRow3Cell1.Name = "XrTableCell79"
        Me.GroupFooterRow3Cell1.StylePriority.UseFont = False
        Me.GroupFooterRow3Cell1.StylePriority.UseTextAlignment = False
        Me.GroupFooterRow3Cell1.Text = "Panjar"
        Me.GroupFooterRow3Cell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupFooterRow3Cell1.Weight = 0.3584720554628501R
        '
        'GroupFooterRow3Cell2
        '
        Me.GroupFooterRow3Cell2.CanGrow = False
        Me.GroupFooterRow3Cell2.Dpi = 254.0!
        Me.GroupFooterRow3Cell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Kredit]")})
        Me.GroupFooterRow3Cell2.Name = "XrTableCell80"
        Me.GroupFooterRow3Cell2.StylePriority.UseTextAlignment = False
        XrSummary17.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRow3Cell2.Summary = XrSummary17
        Me.GroupFooterRow3Cell2.Text = "XrTableCell80"
        Me.GroupFooterRow3Cell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRow3Cell2.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterRow3Cell2.Weight = 0.35025029602891994R
        '
        'GroupFooterRow3Cell3
        '
        Me.GroupFooterRow3Cell3.CanGrow = False
        Me.GroupFooterRow3Cell3.Dpi = 254.0!
        Me.GroupFooterRow3Cell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.GroupFooterRow3Cell3.Name = "XrTableCell81"
        Me.GroupFooterRow3Cell3.StylePriority.UseTextAlignment = False
        XrSummary18.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRow3Cell3.Summary = XrSummary18
        Me.GroupFooterRow3Cell3.Text = "XrTableCell81"
        Me.GroupFooterRow3Cell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRow3Cell3.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterRow3Cell3.Weight = 0.34060052741892505R
        '
        'GroupFooterRow3Cell4
        '
        Me.GroupFooterRow3Cell4.CanGrow = False
        Me.GroupFooterRow3Cell4.Dpi = 254.0!
        Me.GroupFooterRow3Cell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.GroupFooterRow3Cell4.Name = "XrTableCell82"
        Me.GroupFooterRow3Cell4.StylePriority.UseTextAlignment = False
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterRow3Cell4.Summary = XrSummary19
        Me.GroupFooterRow3Cell4.Text = "XrTableCell82"
        Me.GroupFooterRow3Cell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFooterRow3Cell4.TextFormatString = "{0:dd-MM-yyyy}"
        Me.GroupFooterRow3Cell4.Weight = 0.3374824861586027R
        '
        'TotalsRow
        '
        Me.TotalsRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TotalsCell1, Me.TotalsCell2, Me.TotalsCell3})
        Me.TotalsRow.Dpi = 254.0!
        Me.TotalsRow.Name = "XrTableRow20"
        Me.TotalsRow.Weight = 1.0R
        '
        'TotalsCell1
        '
        Me.TotalsCell1.CanGrow = False
        Me.TotalsCell1.Dpi = 254.0!
        Me.TotalsCell1.Name = "XrTableCell15"
        Me.TotalsCell1.StylePriority.UseTextAlignment = False
        Me.TotalsCell1.Text = "Total Item"
        Me.TotalsCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TotalsCell1.Weight = 0.3798793793458103R
        '
        'TotalsCell2
        '
        Me.TotalsCell2.CanGrow = False
        Me.TotalsCell2.Dpi = 254.0!
        Me.TotalsCell2.Name = "XrTableCell18"
        Me.TotalsCell2.StylePriority.UseTextAlignment = False
        Me.TotalsCell2.Text = "XrTableCell60"
        Me.TotalsCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TotalsCell2.Weight = 0.3694123554584879R
        '
        'TotalsCell3
        '
        Me.TotalsCell3.CanGrow = False
        Me.TotalsCell3.Dpi = 254.0!
        Me.TotalsCell3.Name = "XrTableCell55"
        Me.TotalsCell3.StylePriority.UseTextAlignment = False
        Me.TotalsCell3.Text = "XrTableCell62"
        Me.TotalsCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalsCell3.Weight = 0.3660302614453219R
        '
        'GroupHeaderLabel
        '
        Me.GroupHeaderLabel.Dpi = 254.0!
        Me.GroupHeaderLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 2.79836!)
        Me.GroupHeaderLabel.Name = "XrLabel70"
        Me.GroupHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabel.SizeF = New System.Drawing.SizeF(148.1667!, 58.42!)
        Me.GroupHeaderLabel.StylePriority.UseFont = False
        Me.GroupHeaderLabel.Text = "Total"
        '
        'GroupHeaderTable
        '
        Me.GroupHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupHeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderTable.Dpi = 254.0!
        Me.GroupHeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(926.9933!, 2.79836!)
        Me.GroupHeaderTable.Name = "XrTable12"
        Me.GroupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderRow})
        Me.GroupHeaderTable.SizeF = New System.Drawing.SizeF(891.8712!, 66.14575!)
        Me.GroupHeaderTable.StylePriority.UseBackColor = False
        Me.GroupHeaderTable.StylePriority.UseBorders = False
        Me.GroupHeaderTable.StylePriority.UseFont = False
        Me.GroupHeaderTable.StylePriority.UseTextAlignment = False
        Me.GroupHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderCaptionLabel
        '
        Me.HeaderCaptionLabel.Dpi = 254.0!
        Me.HeaderCaptionLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Created_By]")})
        Me.HeaderCaptionLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(178.3846!, 2.79836!)
        Me.HeaderCaptionLabel.Name = "XrLabel12"
        Me.HeaderCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCaptionLabel.SizeF = New System.Drawing.SizeF(169.3333!, 58.42!)
        Me.HeaderCaptionLabel.StylePriority.UseFont = False
        Me.HeaderCaptionLabel.Text = "XrLabel12"
        '
        'GroupHeaderRow
        '
        Me.GroupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupHeaderCell1, Me.GroupHeaderCell2, Me.GroupHeaderCell3})
        Me.GroupHeaderRow.Dpi = 254.0!
        Me.GroupHeaderRow.Name = "XrTableRow24"
        Me.GroupHeaderRow.Weight = 1.0R
        '
        'GroupHeaderCell1
        '
        Me.GroupHeaderCell1.CanGrow = False
        Me.GroupHeaderCell1.Dpi = 254.0!
        Me.GroupHeaderCell1.Name = "XrTableCell97TTL"
        Me.GroupHeaderCell1.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell1.Text = "Total Item"
        Me.GroupHeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCell1.Weight = 0.3798793793458103R
        '
        'GroupHeaderCell2
        '
        Me.GroupHeaderCell2.CanGrow = False
        Me.GroupHeaderCell2.Dpi = 254.0!
        Me.GroupHeaderCell2.Name = "XrTableCell98TTL"
        Me.GroupHeaderCell2.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell2.Text = "XrTableCell60"
        Me.GroupHeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCell2.Weight = 0.3694123554584879R
        '
        'GroupHeaderCell3
        '
        Me.GroupHeaderCell3.CanGrow = False
        Me.GroupHeaderCell3.Dpi = 254.0!
        Me.GroupHeaderCell3.Name = "XrTableCell99TTL"
        Me.GroupHeaderCell3.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCell3.Text = "XrTableCell62"
        Me.GroupHeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupHeaderCell3.Weight = 0.3660302614453219R
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "Style1"
        '
        'DateFromParameter
        '
        Me.DateFromParameter.Description = "KodeCabang"
        Me.DateFromParameter.Name = "KodeCabang"
        Me.DateFromParameter.Type = GetType(Date)
        Me.DateFromParameter.ValueInfo = "2013-02-21"
        Me.DateFromParameter.Visible = False
        '
        'DateToParameter
        '
        Me.DateToParameter.Description = "TanggalPrint"
        Me.DateToParameter.Name = "TanggalPrint"
        Me.DateToParameter.Type = GetType(Date)
        Me.DateToParameter.ValueInfo = "2013-02-21"
        Me.DateToParameter.Visible = False
        '
        'SummaryReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.GroupFooterBand, Me.GroupHeaderBand})
        Me.DataMember = "STAP_v"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Laporan panjar saldo"
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(104, 132, 102, 94)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.DateFromParameter, Me.DateToParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "16.1"
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupFooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalsTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents Row1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Row1Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row1Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row1Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row1Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Row2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents Row3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Row3Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PanelLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterRow2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterRow3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterRow3Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents SummaryRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SummaryCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupFooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFooterRow2Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow2Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow2Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow2Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFooterRow3Cell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow3Cell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow3Cell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterRow3Cell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalsTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TotalsRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TotalsCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalsCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalsCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents DateFromParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DateToParameter As DevExpress.XtraReports.Parameters.Parameter
End Class
