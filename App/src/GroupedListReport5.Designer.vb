<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GroupedListReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedListReport5))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.DetailTable.Name = "XrTable2"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2799.354!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4, Me.DetailCell5, Me.DetailCell6, Me.DetailCell7, Me.DetailCell8, Me.DetailCell9, Me.DetailCell10})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "XrTableCell5"
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary4.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.RowNumberCell.Summary = XrSummary4
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.11508332009328943R
        '
        'DetailCell2
        '
        Me.DetailCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.name")})
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.Name = "XrTableCell27"
        Me.DetailCell2.Text = "XrTableCell27"
        Me.DetailCell2.Weight = 0.22967673032009811R
        '
        'DetailCell3
        '
        Me.DetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.keterangan")})
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.Name = "XrTableCell11"
        Me.DetailCell3.Text = "XrTableCell11"
        Me.DetailCell3.Weight = 0.85508729041681338R
        '
        'DetailCell4
        '
        Me.DetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.created_date")})
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.Name = "XrTableCell17"
        Me.DetailCell4.StylePriority.UseTextAlignment = False
        Me.DetailCell4.Text = "XrTableCell17"
        Me.DetailCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell4.Weight = 0.22901358006108311R
        '
        'DetailCell5
        '
        Me.DetailCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.note")})
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.Name = "XrTableCell26"
        Me.DetailCell5.Text = "XrTableCell26"
        Me.DetailCell5.Weight = 0.31814189313181442R
        '
        'DetailCell6
        '
        Me.DetailCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.price")})
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.Name = "XrTableCell29"
        Me.DetailCell6.Text = "XrTableCell29"
        Me.DetailCell6.Weight = 0.28504182645213551R
        '
        'DetailCell7
        '
        Me.DetailCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.qty")})
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.Name = "XrTableCell31"
        Me.DetailCell7.Text = "XrTableCell31"
        Me.DetailCell7.Weight = 0.27332636570062569R
        '
        'DetailCell8
        '
        Me.DetailCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.total", "{0:n0}")})
        Me.DetailCell8.Dpi = 254.0!
        Me.DetailCell8.Name = "XrTableCell33"
        Me.DetailCell8.StylePriority.UseTextAlignment = False
        Me.DetailCell8.Text = "XrTableCell33"
        Me.DetailCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell8.Weight = 0.23548547279389954R
        '
        'DetailCell9
        '
        Me.DetailCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.subtotal", "{0:n0}")})
        Me.DetailCell9.Dpi = 254.0!
        Me.DetailCell9.Name = "XrTableCell35"
        Me.DetailCell9.StylePriority.UseTextAlignment = False
        Me.DetailCell9.Text = "XrTableCell35"
        Me.DetailCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell9.Weight = 0.24147580258993231R
        '
        'DetailCell10
        '
        Me.DetailCell10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "", "{0:n0}")})
        Me.DetailCell10.Dpi = 254.0!
        Me.DetailCell10.Name = ""
        Me.DetailCell10.StylePriority.UseTextAlignment = False
        Me.DetailCell10.Text = ""
        Me.DetailCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell10.Weight = 0.27922791603374164R
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 40.06252!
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
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 92.60416!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(676.2156!, 0.0!)
        Me.TitleLabel.Name = "XrLabel1"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1355.989!, 74.08327!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "REPORT CHECKLIST"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.HeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 120.5209!)
        Me.HeaderTable.Name = "XrTable1"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2799.354!, 138.7708!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6, Me.HeaderCell7, Me.HeaderCell8, Me.HeaderCell9, Me.HeaderCell10})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow2"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "XrTableCell36"
        Me.HeaderCell1.Text = "NO"
        Me.HeaderCell1.Weight = 0.11508333703873813R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "XrTableCell37"
        Me.HeaderCell2.Text = "Apps"
        Me.HeaderCell2.Weight = 0.22967671337464945R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = "XrTableCell38"
        Me.HeaderCell3.Text = "Keterangan"
        Me.HeaderCell3.Weight = 0.84965795174719358R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "XrTableCell39"
        Me.HeaderCell4.StylePriority.UseTextAlignment = False
        Me.HeaderCell4.Text = "Tanggal"
        Me.HeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell4.Weight = 0.22797721230247002R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell5.Name = "XrTableCell40"
        Me.HeaderCell5.StylePriority.UseFont = False
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = "Note"
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell5.Weight = 0.31670237897561469R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell6.Name = "XrTableCell41"
        Me.HeaderCell6.StylePriority.UseFont = False
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.Text = "Harga"
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell6.Weight = 0.28375179339589949R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell7.Name = "XrTableCell42"
        Me.HeaderCell7.StylePriority.UseFont = False
        Me.HeaderCell7.StylePriority.UseTextAlignment = False
        Me.HeaderCell7.Text = "Qty"
        Me.HeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell7.Weight = 0.27208965804659135R
        '
        'HeaderCell8
        '
        Me.HeaderCell8.CanGrow = False
        Me.HeaderCell8.Dpi = 254.0!
        Me.HeaderCell8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell8.Name = "XrTableCell43"
        Me.HeaderCell8.StylePriority.UseFont = False
        Me.HeaderCell8.StylePriority.UseTextAlignment = False
        Me.HeaderCell8.Text = "Total (Rp)"
        Me.HeaderCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell8.Weight = 0.23441989444763341R
        '
        'HeaderCell9
        '
        Me.HeaderCell9.CanGrow = False
        Me.HeaderCell9.Dpi = 254.0!
        Me.HeaderCell9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell9.Name = "XrTableCell44"
        Me.HeaderCell9.StylePriority.UseFont = False
        Me.HeaderCell9.StylePriority.UseTextAlignment = False
        Me.HeaderCell9.Text = "Subtotal (Rp)"
        Me.HeaderCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell9.Weight = 0.24038284751759217R
        '
        'HeaderCell10
        '
        Me.HeaderCell10.CanGrow = False
        Me.HeaderCell10.Dpi = 254.0!
        Me.HeaderCell10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell10.Name = "XrTableCell45"
        Me.HeaderCell10.StylePriority.UseFont = False
        Me.HeaderCell10.StylePriority.UseTextAlignment = False
        Me.HeaderCell10.Text = "Link Apps"
        Me.HeaderCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell10.Weight = 0.27796493813793294R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 63.5!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "Halaman {0}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2452.688!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupCaptionLabel, Me.GroupValueLabel, Me.HeaderTable})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(TranslationModule.Translate("Library.libraryfolder_id"), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.GroupUnion = DevExpress.XtraReports.UI.GroupUnion.WholePage
        Me.GroupHeader.HeightF = 259.2917!
        Me.GroupHeader.KeepTogether = True
        Me.GroupHeader.Name = "GroupHeader1"
        '
        'GroupCaptionLabel
        '
        Me.GroupCaptionLabel.Dpi = 254.0!
        Me.GroupCaptionLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(30.29168!, 38.49999!)
        Me.GroupCaptionLabel.Name = "XrLabel3"
        Me.GroupCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupCaptionLabel.SizeF = New System.Drawing.SizeF(391.5833!, 52.91667!)
        Me.GroupCaptionLabel.StylePriority.UseFont = False
        Me.GroupCaptionLabel.Text = "LIBRARY """
        '
        'GroupValueLabel
        '
        Me.GroupValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Library.name")})
        Me.GroupValueLabel.Dpi = 254.0!
        Me.GroupValueLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(446.3121!, 38.49999!)
        Me.GroupValueLabel.Name = "XrLabel4"
        Me.GroupValueLabel.NullValueText = """"
        Me.GroupValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupValueLabel.SizeF = New System.Drawing.SizeF(1436.688!, 52.91667!)
        Me.GroupValueLabel.StylePriority.UseFont = False
        Me.GroupValueLabel.Text = "XrLabel4"
        '
        'GroupedListReport5
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeader, Me.PageFooter, Me.GroupHeader})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Check List (REVISI)"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(64, 58, 40, 76)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = ""
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCaptionLabel As DevExpress.XtraReports.UI.XRLabel
End Class
