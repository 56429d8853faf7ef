<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class ListingReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReports Designer
    'It can be modified using the XtraReports Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim summary As New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(ListingReport4))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RunningCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column1Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column2Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column3Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column4Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column5Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column6Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column7Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column8Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column9Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Column10Cell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.PageHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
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
        Me.HeaderCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 52.91667!
        Me.DetailBand.Name = "DetailBand"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.DetailTable.Name = "DetailTable"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2744.354!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RunningCountCell, Me.Column1Cell, Me.Column2Cell, Me.Column3Cell, Me.Column4Cell, Me.Column5Cell, Me.Column6Cell, Me.Column7Cell, Me.Column8Cell, Me.Column9Cell, Me.Column10Cell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "DetailRow"
        Me.DetailRow.Weight = 1.0R
        '
        'RunningCountCell
        '
        Me.RunningCountCell.Dpi = 254.0!
        Me.RunningCountCell.Name = "RunningCountCell"
        Me.RunningCountCell.StylePriority.UseTextAlignment = False
        summary.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        summary.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.RunningCountCell.Summary = summary
        Me.RunningCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RunningCountCell.Weight = 0.11508332009328943R
        '
        'Column1Cell
        '
        Me.Column1Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rapportAMX.Nom")})
        Me.Column1Cell.Dpi = 254.0!
        Me.Column1Cell.Name = "Column1Cell"
        Me.Column1Cell.Text = "Column1Cell"
        Me.Column1Cell.Weight = 0.2296767303200981R
        '
        'Column2Cell
        '
        Me.Column2Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rapportAMX.Prenom")})
        Me.Column2Cell.Dpi = 254.0!
        Me.Column2Cell.Name = "Column2Cell"
        Me.Column2Cell.Text = "Column2Cell"
        Me.Column2Cell.Weight = 0.5940259396861322R
        '
        'Column3Cell
        '
        Me.Column3Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rapportAMX.Fonction")})
        Me.Column3Cell.Dpi = 254.0!
        Me.Column3Cell.Name = "Column3Cell"
        Me.Column3Cell.Text = "Column3Cell"
        Me.Column3Cell.Weight = 0.23849105795451908R
        '
        'Column4Cell
        '
        Me.Column4Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rapportAMX.Secteur")})
        Me.Column4Cell.Dpi = 254.0!
        Me.Column4Cell.Name = "Column4Cell"
        Me.Column4Cell.Text = "Column4Cell"
        Me.Column4Cell.Weight = 0.33839362840284964R
        '
        'Column5Cell
        '
        Me.Column5Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rapportAMX.Assistante")})
        Me.Column5Cell.Dpi = 254.0!
        Me.Column5Cell.Name = "Column5Cell"
        Me.Column5Cell.Text = "Column5Cell"
        Me.Column5Cell.Weight = 0.30582813627719596R
        '
        'Column6Cell
        '
        Me.Column6Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rapportAMX.km")})
        Me.Column6Cell.Dpi = 254.0!
        Me.Column6Cell.Name = "Column6Cell"
        Me.Column6Cell.Text = "Column6Cell"
        Me.Column6Cell.Weight = 0.34977980067272074R
        '
        'Column7Cell
        '
        Me.Column7Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142289414))})
        Me.Column7Cell.Dpi = 254.0!
        Me.Column7Cell.Name = "Column7Cell"
        Me.Column7Cell.Text = "Column7Cell"
        Me.Column7Cell.Weight = 0.22774859244325174R
        '
        'Column8Cell
        '
        Me.Column8Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142289451))})
        Me.Column8Cell.Dpi = 254.0!
        Me.Column8Cell.Name = "Column8Cell"
        Me.Column8Cell.Text = "Column8Cell"
        Me.Column8Cell.Weight = 0.22774791462530497R
        '
        'Column9Cell
        '
        Me.Column9Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142289532))})
        Me.Column9Cell.Dpi = 254.0!
        Me.Column9Cell.Name = "Column9Cell"
        Me.Column9Cell.Text = "Column9Cell"
        Me.Column9Cell.Weight = 0.2071807999390506R
        '
        'Column10Cell
        '
        Me.Column10Cell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, CallerVerifier.GetString2(-1142289545))})
        Me.Column10Cell.Dpi = 254.0!
        Me.Column10Cell.Name = "Column10Cell"
        Me.Column10Cell.Text = "Column10Cell"
        Me.Column10Cell.Weight = 0.21375053344262765R
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 48.0!
        Me.TopMarginBand.Name = "TopMarginBand"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 92.0!
        Me.BottomMarginBand.Name = "BottomMarginBand"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 148.1667!
        Me.ReportHeaderBand.Name = "ReportHeaderBand"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Segoe UI", 30.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(685.2708!, 1.458365!)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1391.708!, 121.7083!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "Liste Effectif AMX"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 21.16667!
        Me.ReportFooterBand.Name = "ReportFooterBand"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 121.7083!
        Me.PageHeaderBand.Name = "PageHeaderBand"
        '
        'PageHeaderTable
        '
        Me.PageHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.PageHeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PageHeaderTable.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.PageHeaderTable.Dpi = 254.0!
        Me.PageHeaderTable.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.PageHeaderTable.Name = "PageHeaderTable"
        Me.PageHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.PageHeaderRow})
        Me.PageHeaderTable.SizeF = New System.Drawing.SizeF(2744.354!, 121.7083!)
        Me.PageHeaderTable.StylePriority.UseBackColor = False
        Me.PageHeaderTable.StylePriority.UseBorders = False
        Me.PageHeaderTable.StylePriority.UseFont = False
        Me.PageHeaderTable.StylePriority.UseTextAlignment = False
        Me.PageHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeaderRow
        '
        Me.PageHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6, Me.HeaderCell7, Me.HeaderCell8, Me.HeaderCell9, Me.HeaderCell10, Me.HeaderCell11})
        Me.PageHeaderRow.Dpi = 254.0!
        Me.PageHeaderRow.Name = "PageHeaderRow"
        Me.PageHeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "HeaderCell1"
        Me.HeaderCell1.Text = "N°"
        Me.HeaderCell1.Weight = 0.11508333703873813R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "HeaderCell2"
        Me.HeaderCell2.Text = "Nom"
        Me.HeaderCell2.Weight = 0.22967671337464945R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = "HeaderCell3"
        Me.HeaderCell3.Text = "Prenom"
        Me.HeaderCell3.Weight = 0.5940258041225429R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "HeaderCell4"
        Me.HeaderCell4.Text = "Fonctions"
        Me.HeaderCell4.Weight = 0.238491261299903R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = "HeaderCell5"
        Me.HeaderCell5.Text = "Secteur"
        Me.HeaderCell5.Weight = 0.33839369618464427R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Name = "HeaderCell6"
        Me.HeaderCell6.Text = "Assistante"
        Me.HeaderCell6.Weight = 0.305827932931812R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Name = "HeaderCell7"
        Me.HeaderCell7.Text = "km"
        Me.HeaderCell7.Weight = 0.3497799531817588R
        '
        'HeaderCell8
        '
        Me.HeaderCell8.CanGrow = False
        Me.HeaderCell8.Dpi = 254.0!
        Me.HeaderCell8.Name = "HeaderCell8"
        Me.HeaderCell8.Text = CallerVerifier.GetString2(-1144921918)
        Me.HeaderCell8.Weight = 0.22774854160690572R
        '
        'HeaderCell9
        '
        Me.HeaderCell9.CanGrow = False
        Me.HeaderCell9.Dpi = 254.0!
        Me.HeaderCell9.Name = "HeaderCell9"
        Me.HeaderCell9.Text = CallerVerifier.GetString2(-1144265920)
        Me.HeaderCell9.Weight = 0.22774818575248368R
        '
        'HeaderCell10
        '
        Me.HeaderCell10.CanGrow = False
        Me.HeaderCell10.Dpi = 254.0!
        Me.HeaderCell10.Name = "HeaderCell10"
        Me.HeaderCell10.Text = CallerVerifier.GetString2(-1144184595)
        Me.HeaderCell10.Weight = 0.2071804271391799R
        '
        'HeaderCell11
        '
        Me.HeaderCell11.CanGrow = False
        Me.HeaderCell11.Dpi = 254.0!
        Me.HeaderCell11.Name = "HeaderCell11"
        Me.HeaderCell11.Text = CallerVerifier.GetString2(-1144328669)
        Me.HeaderCell11.Weight = 0.21375087235169749R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 89.95834!
        Me.PageFooterBand.Name = "PageFooterBand"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "Page {0} sur {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2402.417!, 25.00001!)
        Me.PageInfo.Name = "PageInfo"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ListingReport4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.DataSourceSchema = resources.GetString("amx.DataSourceSchema")
        Me.DisplayName = "Reporting AMX"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(103, 103, 48, 92)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "21.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RunningCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column1Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column2Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column3Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column4Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column5Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column6Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents PageHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Column7Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column8Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column9Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Column10Cell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
