<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class StatementReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StatementReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemDescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GenderCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalItemCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemModuleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterPageCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.StartDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.StartDateCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CompanyNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PrintedDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderDescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderMaleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderFemaleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderModuleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2799.354!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.ItemNameCell, Me.DetailAmountCell, Me.ItemDescriptionCell, Me.ItemQuantityCell, Me.GenderCell, Me.TotalNumberCell, Me.TotalItemCell, Me.ItemModuleCell, Me.FooterPageCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "DetailRow"
        Me.DetailRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "RowNumberCell"
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = CType(19, DevExpress.XtraReports.UI.SummaryFunc)
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.RowNumberCell.Summary = XrSummary1
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.11508332009328943R
        '
        'ItemNameCell
        '
        Me.ItemNameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "")})
        Me.ItemNameCell.Dpi = 254.0!
        Me.ItemNameCell.Name = "ItemNameCell"
        Me.ItemNameCell.Text = "ItemNameCell"
        Me.ItemNameCell.Weight = 0.2296767303200981R
        '
        'DetailAmountCell
        '
        Me.DetailAmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "")})
        Me.DetailAmountCell.Dpi = 254.0!
        Me.DetailAmountCell.Name = "DetailAmountCell"
        Me.DetailAmountCell.Text = "DetailAmountCell"
        Me.DetailAmountCell.Weight = 0.2633885754841419R
        '
        'ItemDescriptionCell
        '
        Me.ItemDescriptionCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "")})
        Me.ItemDescriptionCell.Dpi = 254.0!
        Me.ItemDescriptionCell.Name = "ItemDescriptionCell"
        Me.ItemDescriptionCell.Text = "ItemDescriptionCell"
        Me.ItemDescriptionCell.Weight = 0.8145107339233711R
        '
        'ItemQuantityCell
        '
        Me.ItemQuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "")})
        Me.ItemQuantityCell.Dpi = 254.0!
        Me.ItemQuantityCell.Name = "ItemQuantityCell"
        Me.ItemQuantityCell.Text = "ItemQuantityCell"
        Me.ItemQuantityCell.Weight = 0.3243434542021979R
        '
        'GenderCell
        '
        Me.GenderCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[JENIS_KELAMIN]", "{0:n0}")})
        Me.GenderCell.Dpi = 254.0!
        Me.GenderCell.Name = "GenderCell"
        Me.GenderCell.StylePriority.UseTextAlignment = False
        Me.GenderCell.Text = "GenderCell"
        Me.GenderCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GenderCell.Weight = 0.23584925459553704R
        '
        'TotalNumberCell
        '
        Me.TotalNumberCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[TANGGAL_PERIKSA]", "{0:n0}")})
        Me.TotalNumberCell.Dpi = 254.0!
        Me.TotalNumberCell.Name = "TotalNumberCell"
        Me.TotalNumberCell.StylePriority.UseTextAlignment = False
        Me.TotalNumberCell.Text = "TotalNumberCell"
        Me.TotalNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalNumberCell.Weight = 0.2762202702139932R
        '
        'TotalItemCell
        '
        Me.TotalItemCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[SHIFT]", "{0:n0}")})
        Me.TotalItemCell.Dpi = 254.0!
        Me.TotalItemCell.Name = "TotalItemCell"
        Me.TotalItemCell.StylePriority.UseTextAlignment = False
        Me.TotalItemCell.Text = "TotalItemCell"
        Me.TotalItemCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalItemCell.Weight = 0.23837847615369218R
        '
        'ItemModuleCell
        '
        Me.ItemModuleCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[MODUL_PERIKSA]", "{0:n0}")})
        Me.ItemModuleCell.Dpi = 254.0!
        Me.ItemModuleCell.Name = "ItemModuleCell"
        Me.ItemModuleCell.StylePriority.UseTextAlignment = False
        Me.ItemModuleCell.Text = "ItemModuleCell"
        Me.ItemModuleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ItemModuleCell.Weight = 0.28488146657337055R
        '
        'FooterPageCell
        '
        Me.FooterPageCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[ASAL_RUJUKAN]", "{0:n0}")})
        Me.FooterPageCell.Dpi = 254.0!
        Me.FooterPageCell.Name = "FooterPageCell"
        Me.FooterPageCell.StylePriority.UseTextAlignment = False
        Me.FooterPageCell.Text = "FooterPageCell"
        Me.FooterPageCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterPageCell.Weight = 0.27922791603374164R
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
        Me.BottomMarginBand.HeightF = 76.41669!
        Me.BottomMarginBand.Name = "BottomMarginBand"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderPanel, Me.TitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 127.0!
        Me.ReportHeaderBand.Name = "ReportHeaderBand"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.StartDateLabel, Me.StartDateCaptionLabel, Me.EndDateLabel, Me.EndDateCaptionLabel})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1912.938!, 14.68757!)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StartDateLabel.CanGrow = False
        Me.StartDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "{0:dd/MM/yyyy}")})
        Me.StartDateLabel.Dpi = 254.0!
        Me.StartDateLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.StartDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.StartDateLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.StartDateLabel.StylePriority.UseBorders = False
        Me.StartDateLabel.StylePriority.UseFont = False
        Me.StartDateLabel.Text = "StartDateLabel"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "StartDateParameter"
        Me.StartDateParameter.Name = "StartDateParameter"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "2022-02-06"
        Me.StartDateParameter.Visible = False
        '
        'StartDateCaptionLabel
        '
        Me.StartDateCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StartDateCaptionLabel.Dpi = 254.0!
        Me.StartDateCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.StartDateCaptionLabel.Name = "StartDateCaptionLabel"
        Me.StartDateCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.StartDateCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.StartDateCaptionLabel.StylePriority.UseBorders = False
        Me.StartDateCaptionLabel.Text = "StartDateCaptionLabel"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.EndDateLabel.CanGrow = False
        Me.EndDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "{0:dd/MM/yyyy}")})
        Me.EndDateLabel.Dpi = 254.0!
        Me.EndDateLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.EndDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EndDateLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.EndDateLabel.StylePriority.UseBorders = False
        Me.EndDateLabel.StylePriority.UseFont = False
        Me.EndDateLabel.Text = "EndDateLabel"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "EndDateParameter"
        Me.EndDateParameter.Name = "EndDateParameter"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "2022-02-06"
        Me.EndDateParameter.Visible = False
        '
        'EndDateCaptionLabel
        '
        Me.EndDateCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.EndDateCaptionLabel.Dpi = 254.0!
        Me.EndDateCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.EndDateCaptionLabel.Name = "EndDateCaptionLabel"
        Me.EndDateCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.EndDateCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.EndDateCaptionLabel.StylePriority.UseBorders = False
        Me.EndDateCaptionLabel.Text = "EndDateCaptionLabel"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Tahoma", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(185.5981!, 14.68757!)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1527.968!, 87.31242!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "TitleLabel"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportTitleLabel, Me.CompanyNameLabel, Me.DateLabel, Me.PrintedDateLabel})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 89.95834!
        Me.ReportFooterBand.Name = "ReportFooterBand"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1303.462!, 6.538361!)
        Me.ReportTitleLabel.Name = "ReportTitleLabel"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(260.7921!, 53.18748!)
        Me.ReportTitleLabel.StylePriority.UseBorders = False
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.Text = "TOTAL PARTISIPASI"
        '
        'CompanyNameLabel
        '
        Me.CompanyNameLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.CompanyNameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[ASAL_RUJUKAN]")})
        Me.CompanyNameLabel.Dpi = 254.0!
        Me.CompanyNameLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CompanyNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(2546.686!, 11.77084!)
        Me.CompanyNameLabel.Name = "CompanyNameLabel"
        Me.CompanyNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CompanyNameLabel.SizeF = New System.Drawing.SizeF(255.314!, 58.42001!)
        Me.CompanyNameLabel.StylePriority.UseBorders = False
        Me.CompanyNameLabel.StylePriority.UseFont = False
        Me.CompanyNameLabel.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n0}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.CompanyNameLabel.Summary = XrSummary2
        Me.CompanyNameLabel.Text = "CompanyNameLabel"
        Me.CompanyNameLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DateLabel
        '
        Me.DateLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[MODUL_PERIKSA]")})
        Me.DateLabel.Dpi = 254.0!
        Me.DateLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DateLabel.LocationFloat = New DevExpress.Utils.PointFloat(2286.202!, 11.77084!)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateLabel.SizeF = New System.Drawing.SizeF(260.4832!, 58.42001!)
        Me.DateLabel.StylePriority.UseBorders = False
        Me.DateLabel.StylePriority.UseFont = False
        Me.DateLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n0}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.DateLabel.Summary = XrSummary3
        Me.DateLabel.Text = "DateLabel"
        Me.DateLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PrintedDateLabel
        '
        Me.PrintedDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.PrintedDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[JENIS_KELAMIN]")})
        Me.PrintedDateLabel.Dpi = 254.0!
        Me.PrintedDateLabel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PrintedDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1600.36!, 6.538361!)
        Me.PrintedDateLabel.Name = "PrintedDateLabel"
        Me.PrintedDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PrintedDateLabel.SizeF = New System.Drawing.SizeF(215.3174!, 58.42001!)
        Me.PrintedDateLabel.StylePriority.UseBorders = False
        Me.PrintedDateLabel.StylePriority.UseFont = False
        Me.PrintedDateLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n0}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.PrintedDateLabel.Summary = XrSummary4
        Me.PrintedDateLabel.Text = "PrintedDateLabel"
        Me.PrintedDateLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 166.6875!
        Me.PageHeaderBand.Name = "PageHeaderBand"
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.HeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.HeaderTable.Name = "HeaderTable"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2799.354!, 166.6875!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderNumberCell, Me.HeaderNameCell, Me.DetailTotalCell, Me.HeaderDescriptionCell, Me.HeaderMaleCell, Me.HeaderFemaleCell, Me.HeaderModuleCell, Me.TotalQuantityCell, Me.TotalAmountCell, Me.FooterDateCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "HeaderRow"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderNumberCell
        '
        Me.HeaderNumberCell.CanGrow = False
        Me.HeaderNumberCell.Dpi = 254.0!
        Me.HeaderNumberCell.Name = "HeaderNumberCell"
        Me.HeaderNumberCell.Text = "HeaderNumberCell"
        Me.HeaderNumberCell.Weight = 0.11508333703873813R
        '
        'HeaderNameCell
        '
        Me.HeaderNameCell.CanGrow = False
        Me.HeaderNameCell.Dpi = 254.0!
        Me.HeaderNameCell.Name = "HeaderNameCell"
        Me.HeaderNameCell.Text = "HeaderNameCell"
        Me.HeaderNameCell.Weight = 0.22967671337464945R
        '
        'DetailTotalCell
        '
        Me.DetailTotalCell.CanGrow = False
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.Name = "DetailTotalCell"
        Me.DetailTotalCell.Text = "DetailTotalCell"
        Me.DetailTotalCell.Weight = 0.26063671229409924R
        '
        'HeaderDescriptionCell
        '
        Me.HeaderDescriptionCell.CanGrow = False
        Me.HeaderDescriptionCell.Dpi = 254.0!
        Me.HeaderDescriptionCell.Name = "HeaderDescriptionCell"
        Me.HeaderDescriptionCell.Text = "HeaderDescriptionCell"
        Me.HeaderDescriptionCell.Weight = 0.8108250118619864R
        '
        'HeaderMaleCell
        '
        Me.HeaderMaleCell.CanGrow = False
        Me.HeaderMaleCell.Dpi = 254.0!
        Me.HeaderMaleCell.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderMaleCell.Name = "HeaderMaleCell"
        Me.HeaderMaleCell.StylePriority.UseFont = False
        Me.HeaderMaleCell.StylePriority.UseTextAlignment = False
        Me.HeaderMaleCell.Text = "L"
        Me.HeaderMaleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderMaleCell.Weight = 0.32287581886919264R
        '
        'HeaderFemaleCell
        '
        Me.HeaderFemaleCell.CanGrow = False
        Me.HeaderFemaleCell.Dpi = 254.0!
        Me.HeaderFemaleCell.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderFemaleCell.Name = "HeaderFemaleCell"
        Me.HeaderFemaleCell.StylePriority.UseFont = False
        Me.HeaderFemaleCell.StylePriority.UseTextAlignment = False
        Me.HeaderFemaleCell.Text = "P"
        Me.HeaderFemaleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderFemaleCell.Weight = 0.23478204909970168R
        '
        'HeaderModuleCell
        '
        Me.HeaderModuleCell.CanGrow = False
        Me.HeaderModuleCell.Dpi = 254.0!
        Me.HeaderModuleCell.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderModuleCell.Name = "HeaderModuleCell"
        Me.HeaderModuleCell.StylePriority.UseFont = False
        Me.HeaderModuleCell.StylePriority.UseTextAlignment = False
        Me.HeaderModuleCell.Text = "HeaderModuleCell"
        Me.HeaderModuleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderModuleCell.Weight = 0.27497036804944314R
        '
        'TotalQuantityCell
        '
        Me.TotalQuantityCell.CanGrow = False
        Me.TotalQuantityCell.Dpi = 254.0!
        Me.TotalQuantityCell.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TotalQuantityCell.Name = "TotalQuantityCell"
        Me.TotalQuantityCell.StylePriority.UseFont = False
        Me.TotalQuantityCell.StylePriority.UseTextAlignment = False
        Me.TotalQuantityCell.Text = "TotalQuantityCell"
        Me.TotalQuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TotalQuantityCell.Weight = 0.23730037187525693R
        '
        'TotalAmountCell
        '
        Me.TotalAmountCell.CanGrow = False
        Me.TotalAmountCell.Dpi = 254.0!
        Me.TotalAmountCell.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TotalAmountCell.Name = "TotalAmountCell"
        Me.TotalAmountCell.StylePriority.UseFont = False
        Me.TotalAmountCell.StylePriority.UseTextAlignment = False
        Me.TotalAmountCell.Text = "TotalAmountCell"
        Me.TotalAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.TotalAmountCell.Weight = 0.28359140438331465R
        '
        'FooterDateCell
        '
        Me.FooterDateCell.CanGrow = False
        Me.FooterDateCell.Dpi = 254.0!
        Me.FooterDateCell.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.FooterDateCell.Name = "FooterDateCell"
        Me.FooterDateCell.StylePriority.UseFont = False
        Me.FooterDateCell.StylePriority.UseTextAlignment = False
        Me.FooterDateCell.Text = "FooterDateCell"
        Me.FooterDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.FooterDateCell.Weight = 0.27796493813793294R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 79.375!
        Me.PageFooterBand.Name = "PageFooterBand"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "Page {0} dari {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2500.376!, 25.00001!)
        Me.PageInfo.Name = "PageInfo"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'StatementReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "dental"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(64, 58, 48, 76)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "21.1"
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
    Friend WithEvents ItemNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemDescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GenderCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderDescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderMaleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderFemaleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents TotalNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalItemCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemModuleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderModuleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents FooterPageCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents StartDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CompanyNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrintedDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
End Class
