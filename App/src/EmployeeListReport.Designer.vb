<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EmployeeListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim recordSummary As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeeListReport))
        Me.DetailBandSection = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SummaryCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginSection = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginSection = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderSection = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterSection = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageHeaderSection = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageRowCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterSection = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.DetailTable,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.HeaderTable,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'DetailBandSection
        '
        Me.DetailBandSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBandSection.Dpi = 254!
        Me.DetailBandSection.HeightF = 52.91667!
        Me.DetailBandSection.Name = "Detail"
        Me.DetailBandSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.DetailBandSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0!)
        Me.DetailTable.Name = "DetailTable"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailTableRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2744.354!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = false
        '
        'DetailTableRow
        '
        Me.DetailTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SummaryCell, Me.DetailCell1, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4, Me.DetailCell5, Me.DetailCell6, Me.PageRowCell1, Me.PageRowCell2, Me.PageRowCell3, Me.PageRowCell4})
        Me.DetailTableRow.Dpi = 254!
        Me.DetailTableRow.Name = "DetailTableRow"
        Me.DetailTableRow.Weight = 1.0R
        '
        'SummaryCell
        '
        Me.SummaryCell.Dpi = 254!
        Me.SummaryCell.Name = "SummaryCell"
        Me.SummaryCell.StylePriority.UseTextAlignment = false
        recordSummary.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        recordSummary.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryCell.Summary = recordSummary
        Me.SummaryCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell.Weight = 0.11508332009328943R
        '
        'DetailCell1
        '
        Me.DetailCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PostNL.Trackingnummer")})
        Me.DetailCell1.Dpi = 254!
        Me.DetailCell1.Name = "DetailCell1"
        Me.DetailCell1.Text = "DetailCell1"
        Me.DetailCell1.Weight = 0.2296767303200981R
        '
        'DetailCell2
        '
        Me.DetailCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Bestelling.Naam")})
        Me.DetailCell2.Dpi = 254!
        Me.DetailCell2.Name = "DetailCell2"
        Me.DetailCell2.Text = "DetailCell2"
        Me.DetailCell2.Weight = 0.5940259396861322R
        '
        'DetailCell3
        '
        Me.DetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Bestelling.Naam2")})
        Me.DetailCell3.Dpi = 254!
        Me.DetailCell3.Name = "DetailCell3"
        Me.DetailCell3.Text = "DetailCell3"
        Me.DetailCell3.Weight = 0.23849105795451908R
        '
        'DetailCell4
        '
        Me.DetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Bestelling.Adres")})
        Me.DetailCell4.Dpi = 254!
        Me.DetailCell4.Name = "DetailCell4"
        Me.DetailCell4.Text = "DetailCell4"
        Me.DetailCell4.Weight = 0.33839362840284964R
        '
        'DetailCell5
        '
        Me.DetailCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Bestelling.Postcode")})
        Me.DetailCell5.Dpi = 254!
        Me.DetailCell5.Name = "DetailCell5"
        Me.DetailCell5.Text = "DetailCell5"
        Me.DetailCell5.Weight = 0.30582813627719596R
        '
        'DetailCell6
        '
        Me.DetailCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Bestelling.Plaats")})
        Me.DetailCell6.Dpi = 254!
        Me.DetailCell6.Name = "DetailCell6"
        Me.DetailCell6.Text = "DetailCell6"
        Me.DetailCell6.Weight = 0.34977980067272074R
        '
        'PageRowCell1
        '
        Me.PageRowCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BestandenLog.Facturatie")})
        Me.PageRowCell1.Dpi = 254!
        Me.PageRowCell1.Name = "PageRowCell1"
        Me.PageRowCell1.Text = "PageRowCell1"
        Me.PageRowCell1.Weight = 0.22774859244325174R
        '
        'PageRowCell2
        '
        Me.PageRowCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BestandenLog.Normaal")})
        Me.PageRowCell2.Dpi = 254!
        Me.PageRowCell2.Name = "PageRowCell2"
        Me.PageRowCell2.Text = "PageRowCell2"
        Me.PageRowCell2.Weight = 0.22774791462530497R
        '
        'PageRowCell3
        '
        Me.PageRowCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BestandenLog.NFC")})
        Me.PageRowCell3.Dpi = 254!
        Me.PageRowCell3.Name = "PageRowCell3"
        Me.PageRowCell3.Text = "PageRowCell3"
        Me.PageRowCell3.Weight = 0.2071807999390506R
        '
        'PageRowCell4
        '
        Me.PageRowCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "BestandenLog.EPS")})
        Me.PageRowCell4.Dpi = 254!
        Me.PageRowCell4.Name = "PageRowCell4"
        Me.PageRowCell4.Text = "PageRowCell4"
        Me.PageRowCell4.Weight = 0.21375053344262765R
        '
        'TopMarginSection
        '
        Me.TopMarginSection.Dpi = 254!
        Me.TopMarginSection.HeightF = 48.0!
        Me.TopMarginSection.Name = "TopMargin"
        Me.TopMarginSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.TopMarginSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginSection
        '
        Me.BottomMarginSection.Dpi = 254!
        Me.BottomMarginSection.HeightF = 92.0!
        Me.BottomMarginSection.Name = "BottomMargin"
        Me.BottomMarginSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.BottomMarginSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderSection
        '
        Me.ReportHeaderSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitleLabel})
        Me.ReportHeaderSection.Dpi = 254!
        Me.ReportHeaderSection.HeightF = 148.1667!
        Me.ReportHeaderSection.Name = "ReportHeader"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Dpi = 254!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(748.7708!, 1.458365!)
        Me.ReportTitleLabel.Name = "ReportTitleLabel"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(1190.625!, 121.7083!)
        Me.ReportTitleLabel.StylePriority.UseFont = false
        Me.ReportTitleLabel.StylePriority.UseTextAlignment = false
        Me.ReportTitleLabel.Text = "Verzending ontvangst"
        Me.ReportTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterSection
        '
        Me.ReportFooterSection.Dpi = 254!
        Me.ReportFooterSection.HeightF = 21.16667!
        Me.ReportFooterSection.Name = "ReportFooter"
        '
        'PageHeaderSection
        '
        Me.PageHeaderSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable})
        Me.PageHeaderSection.Dpi = 254!
        Me.PageHeaderSection.HeightF = 121.7083!
        Me.PageHeaderSection.Name = "PageHeader"
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Top),DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.HeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer),CType(CType(224,Byte),Integer),CType(CType(224,Byte),Integer))
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right),DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254!
        Me.HeaderTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0!)
        Me.HeaderTable.Name = "HeaderTable"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderTableRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2744.354!, 121.7083!)
        Me.HeaderTable.StylePriority.UseBackColor = false
        Me.HeaderTable.StylePriority.UseBorders = false
        Me.HeaderTable.StylePriority.UseFont = false
        Me.HeaderTable.StylePriority.UseTextAlignment = false
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderTableRow
        '
        Me.HeaderTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6, Me.HeaderCell7, Me.PageRowCell5, Me.PageRowCell6, Me.PageRowCell7, Me.PageRowCell8})
        Me.HeaderTableRow.Dpi = 254!
        Me.HeaderTableRow.Name = "HeaderTableRow"
        Me.HeaderTableRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = false
        Me.HeaderCell1.Dpi = 254!
        Me.HeaderCell1.Name = "HeaderCell1"
        Me.HeaderCell1.Text = "Nr"
        Me.HeaderCell1.Weight = 0.11508333703873813R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = false
        Me.HeaderCell2.Dpi = 254!
        Me.HeaderCell2.Name = "HeaderCell2"
        Me.HeaderCell2.Text = "Trackingnummer"
        Me.HeaderCell2.Weight = 0.22967671337464945R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = false
        Me.HeaderCell3.Dpi = 254!
        Me.HeaderCell3.Name = "HeaderCell3"
        Me.HeaderCell3.Text = "Naam"
        Me.HeaderCell3.Weight = 0.5940258041225429R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = false
        Me.HeaderCell4.Dpi = 254!
        Me.HeaderCell4.Name = "HeaderCell4"
        Me.HeaderCell4.Text = "Naam2"
        Me.HeaderCell4.Weight = 0.238491261299903R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = false
        Me.HeaderCell5.Dpi = 254!
        Me.HeaderCell5.Name = "HeaderCell5"
        Me.HeaderCell5.Text = "Adres"
        Me.HeaderCell5.Weight = 0.33839369618464427R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = false
        Me.HeaderCell6.Dpi = 254!
        Me.HeaderCell6.Name = "HeaderCell6"
        Me.HeaderCell6.Text = "Postcode"
        Me.HeaderCell6.Weight = 0.305827932931812R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = false
        Me.HeaderCell7.Dpi = 254!
        Me.HeaderCell7.Name = "HeaderCell7"
        Me.HeaderCell7.Text = "Plaats"
        Me.HeaderCell7.Weight = 0.3497799531817588R
        '
        'PageRowCell5
        '
        Me.PageRowCell5.CanGrow = false
        Me.PageRowCell5.Dpi = 254!
        Me.PageRowCell5.Name = "PageRowCell5"
        Me.PageRowCell5.Text = "Factuur"
        Me.PageRowCell5.Weight = 0.22774854160690572R
        '
        'PageRowCell6
        '
        Me.PageRowCell6.CanGrow = false
        Me.PageRowCell6.Dpi = 254!
        Me.PageRowCell6.Name = "PageRowCell6"
        Me.PageRowCell6.Text = "Normaal"
        Me.PageRowCell6.Weight = 0.22774818575248368R
        '
        'PageRowCell7
        '
        Me.PageRowCell7.CanGrow = false
        Me.PageRowCell7.Dpi = 254!
        Me.PageRowCell7.Name = "PageRowCell7"
        Me.PageRowCell7.Text = "NFC"
        Me.PageRowCell7.Weight = 0.2071804271391799R
        '
        'PageRowCell8
        '
        Me.PageRowCell8.CanGrow = false
        Me.PageRowCell8.Dpi = 254!
        Me.PageRowCell8.Name = "PageRowCell8"
        Me.PageRowCell8.Text = "EPS"
        Me.PageRowCell8.Weight = 0.21375087235169749R
        '
        'PageFooterSection
        '
        Me.PageFooterSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo})
        Me.PageFooterSection.Dpi = 254!
        Me.PageFooterSection.HeightF = 89.95834!
        Me.PageFooterSection.Name = "PageFooter"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254!
        Me.PageNumberInfo.Format = "Pagina {0} van {1}"
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2402.417!, 25.00001!)
        Me.PageNumberInfo.Name = "PageNumberInfo"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = false
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'EmployeeListReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBandSection, Me.TopMarginSection, Me.BottomMarginSection, Me.ReportHeaderSection, Me.ReportFooterSection, Me.PageHeaderSection, Me.PageFooterSection})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "EmployeeListReport"
        Me.Dpi = 254!
        Me.Landscape = true
        Me.Margins = New System.Drawing.Printing.Margins(103, 103, 48, 92)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "21.2"
        CType(Me.DetailTable,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.HeaderTable,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit

    End Sub

    Friend WithEvents DetailBandSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginSection As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginSection As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents SummaryCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderSection As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterSection As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeaderSection As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooterSection As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageRowCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageRowCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageRowCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageRowCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
