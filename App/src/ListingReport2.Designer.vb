<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ListingReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport2))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailRowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCategoryCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailDescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailUnitCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTaxCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailNetCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailGrossCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCommentCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.FooterCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.PageHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderTitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCompanyCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderStatusCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateFilterParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.HeaderNoteCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AccountFilterParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.HeaderBalanceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderRemarkCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.HeaderOtherCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCheckBox = New DevExpress.XtraReports.UI.XRCheckBox()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 52.91667!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.DetailTable.Name = "XrTable3"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2845.354!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailRowNumberCell, Me.DetailCategoryCell, Me.DetailCodeCell, Me.DetailDescriptionCell, Me.DetailQuantityCell, Me.DetailAmountCell, Me.DetailUnitCell, Me.DetailPriceCell, Me.DetailTotalCell, Me.DetailTaxCell, Me.DetailNetCell, Me.DetailGrossCell, Me.DetailCommentCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow3"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailRowNumberCell
        '
        Me.DetailRowNumberCell.Dpi = 254.0!
        Me.DetailRowNumberCell.Name = "XrTableCell1"
        Me.DetailRowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.DetailRowNumberCell.Summary = XrSummary1
        Me.DetailRowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailRowNumberCell.Weight = 0.11508332009328943R
        '
        'DetailCategoryCell
        '
        Me.DetailCategoryCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.SiraNo")})
        Me.DetailCategoryCell.Dpi = 254.0!
        Me.DetailCategoryCell.Name = "xrsiraNo"
        Me.DetailCategoryCell.Text = "xrsiraNo"
        Me.DetailCategoryCell.Weight = 0.20809455277923386R
        '
        'DetailCodeCell
        '
        Me.DetailCodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.CariAdi")})
        Me.DetailCodeCell.Dpi = 254.0!
        Me.DetailCodeCell.Name = "xrCariAdi"
        Me.DetailCodeCell.Text = "xrCariAdi"
        Me.DetailCodeCell.Weight = 0.8072215670710062R
        '
        'DetailDescriptionCell
        '
        Me.DetailDescriptionCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.TIcaretUnvani")})
        Me.DetailDescriptionCell.Dpi = 254.0!
        Me.DetailDescriptionCell.Name = "XrTableCell2"
        Me.DetailDescriptionCell.StylePriority.UseTextAlignment = False
        Me.DetailDescriptionCell.Text = "XrTableCell2"
        Me.DetailDescriptionCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailDescriptionCell.Weight = 0.17113996466841522R
        '
        'DetailQuantityCell
        '
        Me.DetailQuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.Vergi_daire")})
        Me.DetailQuantityCell.Dpi = 254.0!
        Me.DetailQuantityCell.Name = "XrTableCell4"
        Me.DetailQuantityCell.Text = "XrTableCell4"
        Me.DetailQuantityCell.Weight = 0.2660560210069046R
        '
        'DetailAmountCell
        '
        Me.DetailAmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.VergiNo")})
        Me.DetailAmountCell.Dpi = 254.0!
        Me.DetailAmountCell.Name = "XrTableCell3"
        Me.DetailAmountCell.Text = "XrTableCell3"
        Me.DetailAmountCell.Weight = 0.2734673768089604R
        '
        'DetailUnitCell
        '
        Me.DetailUnitCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.CariTel")})
        Me.DetailUnitCell.Dpi = 254.0!
        Me.DetailUnitCell.Name = "XrTableCell21"
        Me.DetailUnitCell.Text = "XrTableCell21"
        Me.DetailUnitCell.Weight = 0.26753957439539194R
        '
        'DetailPriceCell
        '
        Me.DetailPriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.OncekiAktarilanTutarYtl", "{0:N2}")})
        Me.DetailPriceCell.Dpi = 254.0!
        Me.DetailPriceCell.Name = "XrTableCell68"
        Me.DetailPriceCell.StylePriority.UseTextAlignment = False
        Me.DetailPriceCell.Text = "XrTableCell68"
        Me.DetailPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailPriceCell.Weight = 0.17561572896796973R
        '
        'DetailTaxCell
        '
        Me.DetailTaxCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.AktarilanGoruntulenecek", "{0:N3}")})
        Me.DetailTaxCell.Dpi = 254.0!
        Me.DetailTaxCell.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.DetailTaxCell.Name = "XrTableCell70"
        Me.DetailTaxCell.StylePriority.UseFont = False
        Me.DetailTaxCell.StylePriority.UseTextAlignment = False
        Me.DetailTaxCell.Text = "XrTableCell70"
        Me.DetailTaxCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailTaxCell.Weight = 0.14857390819549787R
        '
        'DetailNetCell
        '
        Me.DetailNetCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.dovizBorcAlacak", "{0:N3}")})
        Me.DetailNetCell.Dpi = 254.0!
        Me.DetailNetCell.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.DetailNetCell.Name = "xrLittable27"
        Me.DetailNetCell.StylePriority.UseFont = False
        Me.DetailNetCell.StylePriority.UseTextAlignment = False
        Me.DetailNetCell.Text = "xrLittable27"
        Me.DetailNetCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailNetCell.Weight = 0.17202795176734836R
        '
        'DetailGrossCell
        '
        Me.DetailGrossCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.borcTutari", "{0:N2}")})
        Me.DetailGrossCell.Dpi = 254.0!
        Me.DetailGrossCell.Name = "XrTableCell7"
        Me.DetailGrossCell.StylePriority.UseTextAlignment = False
        Me.DetailGrossCell.Text = "XrTableCell7"
        Me.DetailGrossCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailGrossCell.Weight = 0.20327505950257158R
        '
        'DetailCommentCell
        '
        Me.DetailCommentCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.alacakTutari", "{0:N2}")})
        Me.DetailCommentCell.Dpi = 254.0!
        Me.DetailCommentCell.Name = "XrTableCell28"
        Me.DetailCommentCell.StylePriority.UseTextAlignment = False
        Me.DetailCommentCell.Text = "XrTableCell28"
        Me.DetailCommentCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCommentCell.Weight = 0.21307186715140497R
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 48.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 76.41669!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 111.125!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 20.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(892.9692!, 1.458365!)
        Me.TitleLabel.Name = "XrLabel19"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(758.0303!, 87.31244!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "ARAÇ GEÇİCİ VERGİ LİSTESİ"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterCountLabel, Me.FooterNoteLabel, Me.FooterTotalLabel})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 95.25!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'FooterCountLabel
        '
        Me.FooterCountLabel.Dpi = 254.0!
        Me.FooterCountLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2264.833!, 17.33332!)
        Me.FooterCountLabel.Name = "XrLabel11"
        Me.FooterCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterCountLabel.SizeF = New System.Drawing.SizeF(150.8125!, 48.81251!)
        Me.FooterCountLabel.StylePriority.UseFont = False
        Me.FooterCountLabel.Text = "E. TOPLAMLAR"
        '
        'FooterNoteLabel
        '
        Me.FooterNoteLabel.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.FooterNoteLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.borcTutari")})
        Me.FooterNoteLabel.Dpi = 254.0!
        Me.FooterNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(2467.311!, 18.52083!)
        Me.FooterNoteLabel.Name = "XrLabel20"
        Me.FooterNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterNoteLabel.SizeF = New System.Drawing.SizeF(184.4099!, 47.625!)
        Me.FooterNoteLabel.StylePriority.UseBorders = False
        Me.FooterNoteLabel.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:N2}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterNoteLabel.Summary = XrSummary2
        Me.FooterNoteLabel.Text = "XrLabel20"
        Me.FooterNoteLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterTotalLabel
        '
        Me.FooterTotalLabel.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.FooterTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "modRaporVerileri.alacakTutari")})
        Me.FooterTotalLabel.Dpi = 254.0!
        Me.FooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2653.176!, 18.52083!)
        Me.FooterTotalLabel.Name = "XrLabel6"
        Me.FooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterTotalLabel.SizeF = New System.Drawing.SizeF(194.823!, 47.625!)
        Me.FooterTotalLabel.StylePriority.UseBorders = False
        Me.FooterTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:N2}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterTotalLabel.Summary = XrSummary3
        Me.FooterTotalLabel.Text = "XrLabel6"
        Me.FooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 134.9375!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'PageHeaderTable
        '
        Me.PageHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.PageHeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PageHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.PageHeaderTable.Dpi = 254.0!
        Me.PageHeaderTable.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.PageHeaderTable.Name = "XrTable1"
        Me.PageHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.PageHeaderRow})
        Me.PageHeaderTable.SizeF = New System.Drawing.SizeF(2845.354!, 134.9375!)
        Me.PageHeaderTable.StylePriority.UseBackColor = False
        Me.PageHeaderTable.StylePriority.UseBorders = False
        Me.PageHeaderTable.StylePriority.UseFont = False
        Me.PageHeaderTable.StylePriority.UseTextAlignment = False
        Me.PageHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'PageHeaderRow
        '
        Me.PageHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderTitleCell, Me.HeaderNumberCell, Me.HeaderCompanyCell, Me.HeaderCodeCell, Me.HeaderNameCell, Me.HeaderAmountCell, Me.HeaderStatusCell, Me.HeaderCountCell, Me.HeaderOtherCell, Me.HeaderDateCell, Me.HeaderNoteCell, Me.HeaderBalanceCell, Me.HeaderRemarkCell})
        Me.PageHeaderRow.Dpi = 254.0!
        Me.PageHeaderRow.Name = "XrTableRow1"
        Me.PageHeaderRow.Weight = 1.0R
        '
        'HeaderTitleCell
        '
        Me.HeaderTitleCell.CanGrow = False
        Me.HeaderTitleCell.Dpi = 254.0!
        Me.HeaderTitleCell.Name = "XrTableCell11"
        Me.HeaderTitleCell.Text = "SIRA NO"
        Me.HeaderTitleCell.Weight = 0.11508333703873813R
        '
        'HeaderNumberCell
        '
        Me.HeaderNumberCell.CanGrow = False
        Me.HeaderNumberCell.Dpi = 254.0!
        Me.HeaderNumberCell.Name = "XrTableCell6"
        Me.HeaderNumberCell.Text = "ŞİRKET KODU"
        Me.HeaderNumberCell.Weight = 0.20663216300294385R
        '
        'HeaderCompanyCell
        '
        Me.HeaderCompanyCell.CanGrow = False
        Me.HeaderCompanyCell.Dpi = 254.0!
        Me.HeaderCompanyCell.Name = "XrTableCell18"
        Me.HeaderCompanyCell.Text = "ŞİRKET ADI"
        Me.HeaderCompanyCell.Weight = 0.8035689839039128R
        '
        'HeaderCodeCell
        '
        Me.HeaderCodeCell.CanGrow = False
        Me.HeaderCodeCell.Dpi = 254.0!
        Me.HeaderCodeCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCodeCell.Name = "XrTableCell20"
        Me.HeaderCodeCell.StylePriority.UseFont = False
        Me.HeaderCodeCell.StylePriority.UseTextAlignment = False
        Me.HeaderCodeCell.Text = "TİCARET ÜNVANI"
        Me.HeaderCodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCodeCell.Weight = 0.17036545675698112R
        '
        'HeaderNameCell
        '
        Me.HeaderNameCell.CanGrow = False
        Me.HeaderNameCell.Dpi = 254.0!
        Me.HeaderNameCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderNameCell.Name = "XrTableCell57"
        Me.HeaderNameCell.StylePriority.UseFont = False
        Me.HeaderNameCell.StylePriority.UseTextAlignment = False
        Me.HeaderNameCell.Text = "VERGİ DAİRESİ"
        Me.HeaderNameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderNameCell.Weight = 0.26485231022469347R
        '
        'HeaderAmountCell
        '
        Me.HeaderAmountCell.CanGrow = False
        Me.HeaderAmountCell.Dpi = 254.0!
        Me.HeaderAmountCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderAmountCell.Name = "XrTableCell58"
        Me.HeaderAmountCell.StylePriority.UseFont = False
        Me.HeaderAmountCell.StylePriority.UseTextAlignment = False
        Me.HeaderAmountCell.Text = "VERGİ NO"
        Me.HeaderAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderAmountCell.Weight = 0.2722298008699625R
        '
        'HeaderStatusCell
        '
        Me.HeaderStatusCell.CanGrow = False
        Me.HeaderStatusCell.Dpi = 254.0!
        Me.HeaderStatusCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderStatusCell.Name = "XrTableCell59"
        Me.HeaderStatusCell.StylePriority.UseFont = False
        Me.HeaderStatusCell.StylePriority.UseTextAlignment = False
        Me.HeaderStatusCell.Text = "TELEFON"
        Me.HeaderStatusCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderStatusCell.Weight = 0.26632908503201946R
        '
        'HeaderCountCell
        '
        Me.HeaderCountCell.CanGrow = False
        Me.HeaderCountCell.Dpi = 254.0!
        Me.HeaderCountCell.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCountCell.Name = "XrTableCell65"
        Me.HeaderCountCell.StylePriority.UseFont = False
        Me.HeaderCountCell.Text = "ÖNCEKİ DÖNEM BAKİYE"
        Me.HeaderCountCell.Weight = 0.174821074459674R
        '
        'HeaderDateCell
        '
        Me.HeaderDateCell.CanGrow = False
        Me.HeaderDateCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.DateFilterParameter, "Text", "")})
        Me.HeaderDateCell.Dpi = 254.0!
        Me.HeaderDateCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderDateCell.Name = "xrBankaHata"
        Me.HeaderDateCell.StylePriority.UseFont = False
        Me.HeaderDateCell.StylePriority.UseTextAlignment = False
        Me.HeaderDateCell.Text = "xrBankaHata"
        Me.HeaderDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderDateCell.Weight = 0.14790241372674215R
        '
        'DateFilterParameter
        '
        Me.DateFilterParameter.Description = "Filtre Turu"
        Me.DateFilterParameter.Name = "filterParameter"
        Me.DateFilterParameter.Visible = False
        '
        'HeaderNoteCell
        '
        Me.HeaderNoteCell.CanGrow = False
        Me.HeaderNoteCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.AccountFilterParameter, "Text", "")})
        Me.HeaderNoteCell.Dpi = 254.0!
        Me.HeaderNoteCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderNoteCell.Name = "XrTableCell17"
        Me.HeaderNoteCell.StylePriority.UseFont = False
        Me.HeaderNoteCell.StylePriority.UseTextAlignment = False
        Me.HeaderNoteCell.Text = "XrTableCell17"
        Me.HeaderNoteCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderNoteCell.Weight = 0.17124926285254055R
        '
        'AccountFilterParameter
        '
        Me.AccountFilterParameter.Description = "Filtre Turu"
        Me.AccountFilterParameter.Name = "filterName"
        Me.AccountFilterParameter.Visible = False
        '
        'HeaderBalanceCell
        '
        Me.HeaderBalanceCell.CanGrow = False
        Me.HeaderBalanceCell.Dpi = 254.0!
        Me.HeaderBalanceCell.Name = "xrbakiye"
        Me.HeaderBalanceCell.StylePriority.UseTextAlignment = False
        Me.HeaderBalanceCell.Text = "xrbakiye"
        Me.HeaderBalanceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderBalanceCell.Weight = 0.2023550988787711R
        '
        'HeaderRemarkCell
        '
        Me.HeaderRemarkCell.CanGrow = False
        Me.HeaderRemarkCell.Dpi = 254.0!
        Me.HeaderRemarkCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderRemarkCell.Name = "HeaderRemarkCell"
        Me.HeaderRemarkCell.StylePriority.UseFont = False
        Me.HeaderRemarkCell.StylePriority.UseTextAlignment = False
        Me.HeaderRemarkCell.Text = "HeaderRemarkCell"
        Me.HeaderRemarkCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderRemarkCell.Weight = 0.21210757625230012R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 79.375!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Format = "Sayfa {0} / {1}"
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2510.896!, 14.47586!)
        Me.PageNumberInfo.Name = "XrPageInfo1"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderOtherCell
        '
        Me.HeaderOtherCell.CanGrow = False
        Me.HeaderOtherCell.Dpi = 254.0!
        Me.HeaderOtherCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderOtherCell.Name = "XrTableCell24"
        Me.HeaderOtherCell.StylePriority.UseFont = False
        Me.HeaderOtherCell.Text = "DİĞER"
        Me.HeaderOtherCell.Weight = 0.09029091814685984R
        '
        'DetailTotalCell
        '
        Me.DetailTotalCell.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailCheckBox})
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.Name = "idCell"
        Me.DetailTotalCell.Text = "idCell"
        Me.DetailTotalCell.Weight = 0.09070170542405136R
        '
        'DetailCheckBox
        '
        Me.DetailCheckBox.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailCheckBox.Checked = True
        Me.DetailCheckBox.CheckBoxState = DevExpress.XtraPrinting.CheckBoxState.Checked
        Me.DetailCheckBox.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Checked", Nothing, "KontrolFormu.KarsilasmaTuru")})
        Me.DetailCheckBox.Dpi = 254.0!
        Me.DetailCheckBox.Font = New System.Drawing.Font("Calibri", 8.0!)
        Me.DetailCheckBox.LocationFloat = New DevExpress.Utils.PointFloat(11.77092!, 0.0!)
        Me.DetailCheckBox.Name = "xrChk"
        Me.DetailCheckBox.SizeF = New System.Drawing.SizeF(71.1626!, 52.91667!)
        Me.DetailCheckBox.StylePriority.UseBorders = False
        Me.DetailCheckBox.StylePriority.UseFont = False
        Me.DetailCheckBox.StylePriority.UseTextAlignment = False
        '
        'ListingReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "ARAÇ GEÇİCİ VERGİ LİSTESİ"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(64, 58, 48, 76)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.DateFilterParameter, Me.AccountFilterParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "18.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailRowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCategoryCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailDescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents PageHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderTitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCompanyCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailUnitCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTaxCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderStatusCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents HeaderCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailNetCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateFilterParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents AccountFilterParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderNoteCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents HeaderOtherCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailGrossCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCommentCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderBalanceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRemarkCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCheckBox As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
End Class
