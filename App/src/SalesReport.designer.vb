<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class SalesReport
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

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.RowStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderTextLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PrintDateInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72908!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.StylePriority.UseBorders = False
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(206.3752!, 0!)
        Me.DetailTable.Name = "GroupFooter1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2439.072!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.DescriptionCell, Me.QuantityCell, Me.TotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.CanGrow = False
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "XrTableCell1"
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.RowNumberCell.Summary = XrSummary1
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.1039919797114225R
        '
        'DescriptionCell
        '
        Me.DescriptionCell.CanGrow = False
        Me.DescriptionCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "f_rek.kd_nad")})
        Me.DescriptionCell.Dpi = 254.0!
        Me.DescriptionCell.Name = "XrTableCell2"
        Me.DescriptionCell.StylePriority.UseTextAlignment = False
        Me.DescriptionCell.Text = "XrTableCell2"
        Me.DescriptionCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DescriptionCell.Weight = 0.35149264787104084R
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "f_rek.name_nad")})
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = "XrTableCell3"
        Me.QuantityCell.Text = "XrTableCell3"
        Me.QuantityCell.Weight = 1.6888442551103289R
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "f_sts_rekap.jumlah", "{0:n0}")})
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = "XrTableCell4"
        Me.TotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n0}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.TotalCell.Summary = XrSummary2
        Me.TotalCell.Text = "XrTableCell4"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.38217770582550153R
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
        Me.BottomMarginBand.HeightF = 63.4375!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.Expanded = False
        Me.ReportHeaderBand.HeightF = 0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 7.9375!
        Me.ReportFooterBand.Name = "GroupHeader1"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(768.5845!, 62.04168!)
        Me.TitleLabel.Name = "XrLabel1"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1162.874!, 66.14585!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "Analisis Rekening "
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(206.3752!, 174.6251!)
        Me.HeaderTable.Name = "XrTable1"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2439.073!, 60.8541!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCellOne, Me.HeaderCellTwo, Me.HeaderCellThree, Me.HeaderCellFour})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow4"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCellOne
        '
        Me.HeaderCellOne.CanGrow = False
        Me.HeaderCellOne.Dpi = 254.0!
        Me.HeaderCellOne.Name = "XrTableCell5"
        Me.HeaderCellOne.Text = "No Urut"
        Me.HeaderCellOne.Weight = 0.10892779962988045R
        '
        'HeaderCellTwo
        '
        Me.HeaderCellTwo.CanGrow = False
        Me.HeaderCellTwo.Dpi = 254.0!
        Me.HeaderCellTwo.Name = "XrTableCell6"
        Me.HeaderCellTwo.Text = "No Rekening"
        Me.HeaderCellTwo.Weight = 0.3595097412287968R
        '
        'HeaderCellThree
        '
        Me.HeaderCellThree.CanGrow = False
        Me.HeaderCellThree.Dpi = 254.0!
        Me.HeaderCellThree.Name = "XrTableCell7"
        Me.HeaderCellThree.Text = "Nama Rekening"
        Me.HeaderCellThree.Weight = 1.7368696420541876R
        '
        'HeaderCellFour
        '
        Me.HeaderCellFour.CanGrow = False
        Me.HeaderCellFour.Dpi = 254.0!
        Me.HeaderCellFour.Name = "XrTableCell8"
        Me.HeaderCellFour.StylePriority.UseTextAlignment = False
        Me.HeaderCellFour.Text = "Jumlah"
        Me.HeaderCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCellFour.Weight = 0.3930469966198207R
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "Parameter3"
        Me.StartDateParameter.Name = "Parameter3"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "2013-01-09"
        Me.StartDateParameter.Visible = False
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Parameter2"
        Me.EndDateParameter.Name = "Parameter2"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "2013-01-09"
        Me.EndDateParameter.Visible = False
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 78.18749!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Format = "{0:g}"
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageNumberInfo.Name = "XrPageInfo1"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'RowStyle
        '
        Me.RowStyle.Name = "XrControlStyle1"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PrintDateInfo, Me.HeaderTextLabel, Me.TitleLabel, Me.HeaderTable})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 235.4792!
        Me.PageHeader.Name = "PageHeaderBand1"
        '
        'HeaderTextLabel
        '
        Me.HeaderTextLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "f_rek.kd_nad")})
        Me.HeaderTextLabel.Dpi = 254.0!
        Me.HeaderTextLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderTextLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0!)
        Me.HeaderTextLabel.Name = "xrl_kdnad"
        Me.HeaderTextLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderTextLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.HeaderTextLabel.StylePriority.UseFont = False
        Me.HeaderTextLabel.Text = "xrl_kdnad"
        '
        'PrintDateInfo
        '
        Me.PrintDateInfo.Dpi = 254.0!
        Me.PrintDateInfo.LocationFloat = New DevExpress.Utils.PointFloat(2198.688!, 25.00001!)
        Me.PrintDateInfo.Name = "XrPageInfo2"
        Me.PrintDateInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PrintDateInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PrintDateInfo.SizeF = New System.Drawing.SizeF(436.5627!, 58.42!)
        '
        'SalesReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooter, Me.PageHeader})
        Me.DataSourceSchema = resources.GetString("ahs.DataSourceSchema")
        Me.DisplayName = "xxx"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.RowStyle})
        Me.Version = "19.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents RowStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderTextLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PrintDateInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
