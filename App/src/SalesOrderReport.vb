' Builds a DevExpress report that prints one fixed-height table row for each record of the
' rptDummy data member. Above the rows, a page header holds a label bound to CompName, a label
' showing the calculated field, a heading, a panel showing two hidden date parameters and a column
' caption table. A report footer then prints running totals of the Vol, Harga and Nilai columns
' and the AmountParameter value, in shaded boxes aligned under the matching detail columns. All
' values arrive through data bindings and parameters, so the caller supplies the data source and
' the parameter values.
Imports DevExpress.XtraReports.UI

''' <summary>
''' Layout is in tenths of a millimetre on A4 landscape, so the printable width is 2970 - 103 - 69 =
''' 2798 units. Both tables end at 11.77 + 2776.1 = 2787.9, just inside it.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class SalesOrderReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Call InitializeComponent before anything else here. RequestParameters is False and every
    ''' parameter is hidden, so the caller sets parameter values before showing the report.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so owned components are left
        ' alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, even when components is Nothing, so the report's own resources are
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the source editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesOrderReport))
        Me.AmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.OrderTotalField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SummaryCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FirstBoundCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterAmountCellValue = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SecondBoundCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdBoundCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthBoundCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FifthBoundCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SixthBoundCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SeventhBoundCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RightTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.HeaderFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CaptionTenthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.CaptionNinthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CaptionFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CaptionSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CaptionThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CaptionFourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.LabelParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateRangeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReportDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterFirstLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterSecondLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SeparatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeadingLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'AmountCell
        '
        Me.AmountCell.CanGrow = False
        Me.AmountCell.Dpi = 254.0!
        Me.AmountCell.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.AmountCell.Name = "lblTgl1"
        Me.AmountCell.StylePriority.UseFont = False
        Me.AmountCell.Text = "Tanggal"
        Me.AmountCell.Weight = 0.14598637728733013R
        '
        'OrderTotalField
        '
        Me.OrderTotalField.Expression = "Concat(Substring([lblHari],0,3), STR([lblTanggal]))"
        Me.OrderTotalField.Name = "XrCalculatedField1"
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72916!
        Me.DetailBand.Name = "DetailBand1"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = CType(((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.None), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(11.77084!, 0.0!)
        Me.DetailTable.Name = "XrTable4"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2776.105!, 51.72915!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SummaryCell, Me.FirstBoundCell, Me.FooterAmountCellValue, Me.SecondBoundCell, Me.ThirdBoundCell, Me.FourthBoundCell, Me.FooterCell, Me.FifthBoundCell, Me.SixthBoundCell, Me.SeventhBoundCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow5"
        Me.DetailRow.Weight = 1.0R
        '
        'SummaryCell
        '
        Me.SummaryCell.CanGrow = False
        Me.SummaryCell.Dpi = 254.0!
        Me.SummaryCell.Name = "lblno"
        Me.SummaryCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.SummaryCell.Summary = XrSummary1
        Me.SummaryCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell.Weight = 0.10399197971142249R
        '
        'FirstBoundCell
        '
        Me.FirstBoundCell.CanGrow = False
        Me.FirstBoundCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Ket", "")})
        Me.FirstBoundCell.Dpi = 254.0!
        Me.FirstBoundCell.Name = "lblketerangan"
        Me.FirstBoundCell.StylePriority.UseTextAlignment = False
        Me.FirstBoundCell.Text = "lblHargaSatuan"
        Me.FirstBoundCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FirstBoundCell.Weight = 0.16819360589159746R
        '
        'FooterAmountCellValue
        '
        Me.FooterAmountCellValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Pubdate")})
        Me.FooterAmountCellValue.Dpi = 254.0!
        Me.FooterAmountCellValue.Name = "lblhariTanggal"
        Me.FooterAmountCellValue.StylePriority.UseTextAlignment = False
        Me.FooterAmountCellValue.Text = "lblhariTanggal"
        Me.FooterAmountCellValue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterAmountCellValue.Weight = 0.15650781249288348R
        '
        'SecondBoundCell
        '
        Me.SecondBoundCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Jam")})
        Me.SecondBoundCell.Dpi = 254.0!
        Me.SecondBoundCell.Name = "lblMulai"
        Me.SecondBoundCell.Text = "lblMulai"
        Me.SecondBoundCell.Weight = 0.38439956250025153R
        '
        'ThirdBoundCell
        '
        Me.ThirdBoundCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.NamaUser")})
        Me.ThirdBoundCell.Dpi = 254.0!
        Me.ThirdBoundCell.Name = "lbNote"
        Me.ThirdBoundCell.Text = "lbNote"
        Me.ThirdBoundCell.Weight = 0.58483739862461417R
        '
        'FourthBoundCell
        '
        Me.FourthBoundCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Nm_Produk")})
        Me.FourthBoundCell.Dpi = 254.0!
        Me.FourthBoundCell.Name = "lblNamaGroup"
        Me.FourthBoundCell.StylePriority.UseTextAlignment = False
        Me.FourthBoundCell.Text = "XrTableCell48"
        Me.FourthBoundCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FourthBoundCell.Weight = 0.13937132924515086R
        '
        'FooterCell
        '
        Me.FooterCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Vol", "{0:n0}")})
        Me.FooterCell.Dpi = 254.0!
        Me.FooterCell.Name = "lblHargaSatuan"
        Me.FooterCell.StylePriority.UseTextAlignment = False
        Me.FooterCell.Text = "lblHargaSatuan"
        Me.FooterCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell.Weight = 0.25491301673882016R
        '
        'FifthBoundCell
        '
        Me.FifthBoundCell.CanGrow = False
        Me.FifthBoundCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Harga", "{0:n0}")})
        Me.FifthBoundCell.Dpi = 254.0!
        Me.FifthBoundCell.Name = "lblQtyBulan"
        Me.FifthBoundCell.StylePriority.UseTextAlignment = False
        Me.FifthBoundCell.Text = "lblQtyBulan"
        Me.FifthBoundCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FifthBoundCell.Weight = 0.24694026438816422R
        '
        'SixthBoundCell
        '
        Me.SixthBoundCell.CanGrow = False
        Me.SixthBoundCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Nilai", "{0:n0}")})
        Me.SixthBoundCell.Dpi = 254.0!
        Me.SixthBoundCell.Name = "lblNilai"
        Me.SixthBoundCell.StylePriority.UseTextAlignment = False
        Me.SixthBoundCell.Text = "lblNilai"
        Me.SixthBoundCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SixthBoundCell.Weight = 0.2242343242262346R
        '
        'SeventhBoundCell
        '
        Me.SeventhBoundCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Layanan", "{0:n0}")})
        Me.SeventhBoundCell.Dpi = 254.0!
        Me.SeventhBoundCell.Name = "lblNamaGudang"
        Me.SeventhBoundCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n0}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Min
        Me.SeventhBoundCell.Summary = XrSummary2
        Me.SeventhBoundCell.Text = "lblNamaGudang"
        Me.SeventhBoundCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SeventhBoundCell.Weight = 0.21722616838818176R
        '
        'RightTotalLabel
        '
        Me.RightTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.RightTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.RightTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.AmountParameter, "Text", "{0:n0}")})
        Me.RightTotalLabel.Dpi = 254.0!
        Me.RightTotalLabel.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.RightTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2544.774!, 44.97925!)
        Me.RightTotalLabel.Name = "XrLable4"
        Me.RightTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RightTotalLabel.SizeF = New System.Drawing.SizeF(243.1018!, 62.31248!)
        Me.RightTotalLabel.StylePriority.UseBackColor = False
        Me.RightTotalLabel.StylePriority.UseBorders = False
        Me.RightTotalLabel.StylePriority.UseFont = False
        Me.RightTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "XrLable4Text"
        XrSummary3.IgnoreNullValues = True
        Me.RightTotalLabel.Summary = XrSummary3
        Me.RightTotalLabel.Text = "XrLable4"
        Me.RightTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'AmountParameter
        '
        Me.AmountParameter.Description = "Parameter1"
        Me.AmountParameter.Name = "Parameter1"
        Me.AmountParameter.Type = GetType(Decimal)
        Me.AmountParameter.ValueInfo = "0"
        Me.AmountParameter.Visible = False
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'HeaderFirstCell
        '
        Me.HeaderFirstCell.CanGrow = False
        Me.HeaderFirstCell.Dpi = 254.0!
        Me.HeaderFirstCell.Name = "lblorder"
        Me.HeaderFirstCell.Text = "lblorder"
        Me.HeaderFirstCell.Weight = 0.40264464783009846R
        '
        'CaptionTenthCell
        '
        Me.CaptionTenthCell.CanGrow = False
        Me.CaptionTenthCell.Dpi = 254.0!
        Me.CaptionTenthCell.Name = "XrLabel7"
        Me.CaptionTenthCell.StylePriority.UseTextAlignment = False
        Me.CaptionTenthCell.Text = "XrLabel7"
        Me.CaptionTenthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.CaptionTenthCell.Weight = 0.22753676647240906R
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "{0}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2442.105!, 11.99999!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'CaptionNinthCell
        '
        Me.CaptionNinthCell.CanGrow = False
        Me.CaptionNinthCell.Dpi = 254.0!
        Me.CaptionNinthCell.Name = "XrTableCell30"
        Me.CaptionNinthCell.StylePriority.UseTextAlignment = False
        Me.CaptionNinthCell.Text = "Amt14"
        Me.CaptionNinthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.CaptionNinthCell.Weight = 0.23487676865378251R
        '
        'HeaderTotalLabel
        '
        Me.HeaderTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Harga")})
        Me.HeaderTotalLabel.Dpi = 254.0!
        Me.HeaderTotalLabel.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.HeaderTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2017.473!, 44.97925!)
        Me.HeaderTotalLabel.Name = "XrLabel9"
        Me.HeaderTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderTotalLabel.SizeF = New System.Drawing.SizeF(276.3557!, 62.31248!)
        Me.HeaderTotalLabel.StylePriority.UseBackColor = False
        Me.HeaderTotalLabel.StylePriority.UseBorders = False
        Me.HeaderTotalLabel.StylePriority.UseFont = False
        Me.HeaderTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n0}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.HeaderTotalLabel.Summary = XrSummary4
        Me.HeaderTotalLabel.Text = "XrLabel9"
        Me.HeaderTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CaptionFirstCell, Me.CaptionSecondCell, Me.CaptionThirdCell, Me.HeaderFirstCell, Me.CaptionFourthCell, Me.AmountCell, Me.FooterSecondCell, Me.FooterAmountCell, Me.CaptionNinthCell, Me.CaptionTenthCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow19"
        Me.HeaderRow.Weight = 1.0R
        '
        'CaptionFirstCell
        '
        Me.CaptionFirstCell.CanGrow = False
        Me.CaptionFirstCell.Dpi = 254.0!
        Me.CaptionFirstCell.Name = "lblColomKode"
        Me.CaptionFirstCell.StylePriority.UseTextAlignment = False
        Me.CaptionFirstCell.Text = "no"
        Me.CaptionFirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.CaptionFirstCell.Weight = 0.10892779962988045R
        '
        'CaptionSecondCell
        '
        Me.CaptionSecondCell.CanGrow = False
        Me.CaptionSecondCell.Dpi = 254.0!
        Me.CaptionSecondCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionSecondCell.Name = "lblnama"
        Me.CaptionSecondCell.StylePriority.UseFont = False
        Me.CaptionSecondCell.Text = "Nama"
        Me.CaptionSecondCell.Weight = 0.17617663705302847R
        '
        'CaptionThirdCell
        '
        Me.CaptionThirdCell.CanGrow = False
        Me.CaptionThirdCell.Dpi = 254.0!
        Me.CaptionThirdCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionThirdCell.Name = "XrTableCell48"
        Me.CaptionThirdCell.StylePriority.UseFont = False
        Me.CaptionThirdCell.Text = "lblorder"
        Me.CaptionThirdCell.Weight = 0.16393610331786318R
        '
        'CaptionFourthCell
        '
        Me.CaptionFourthCell.CanGrow = False
        Me.CaptionFourthCell.Dpi = 254.0!
        Me.CaptionFourthCell.Name = "XrTableCell49"
        Me.CaptionFourthCell.Text = "lblnama"
        Me.CaptionFourthCell.Weight = 0.6125958692935143R
        '
        'FooterSecondCell
        '
        Me.FooterSecondCell.CanGrow = False
        Me.FooterSecondCell.Dpi = 254.0!
        Me.FooterSecondCell.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FooterSecondCell.Name = "XrTableCell50"
        Me.FooterSecondCell.StylePriority.UseFont = False
        Me.FooterSecondCell.StylePriority.UseTextAlignment = False
        Me.FooterSecondCell.Text = "XrTableCell50"
        Me.FooterSecondCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterSecondCell.Weight = 0.2670122936936235R
        '
        'FooterAmountCell
        '
        Me.FooterAmountCell.CanGrow = False
        Me.FooterAmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.LabelParameter, "Text", "")})
        Me.FooterAmountCell.Dpi = 254.0!
        Me.FooterAmountCell.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.FooterAmountCell.Name = "XrTableCell51"
        Me.FooterAmountCell.StylePriority.UseFont = False
        Me.FooterAmountCell.StylePriority.UseTextAlignment = False
        Me.FooterAmountCell.Text = "XrTableCell51"
        Me.FooterAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterAmountCell.Weight = 0.25866091630115523R
        '
        'LabelParameter
        '
        Me.LabelParameter.Description = "Xrkode"
        Me.LabelParameter.Name = "Xrkode"
        Me.LabelParameter.Visible = False
        '
        'TitleLabel
        '
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.CompName")})
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00013!, 12.0!)
        Me.TitleLabel.Name = "XrLabel1"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.Text = "XrLabel1"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SubtitleLabel.CanGrow = False
        Me.SubtitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "")})
        Me.SubtitleLabel.Dpi = 254.0!
        Me.SubtitleLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.SubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.SubtitleLabel.Name = "XrLabel3"
        Me.SubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtitleLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.SubtitleLabel.StylePriority.UseBorders = False
        Me.SubtitleLabel.StylePriority.UseFont = False
        Me.SubtitleLabel.Text = "XrLabel3"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "datefrom"
        Me.StartDateParameter.Name = "datefrom"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "29/06/2011"
        Me.StartDateParameter.Visible = False
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 48.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SubtitleLabel, Me.ReportTitleLabel, Me.DateRangeLabel, Me.ReportDateLabel})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1553.104!, 67.50006!)
        Me.HeaderPanel.Name = "XrPanel2"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 66.14584!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.ReportTitleLabel.Name = "XrLabel6"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ReportTitleLabel.StylePriority.UseBorders = False
        Me.ReportTitleLabel.Text = "Ke Tgl "
        '
        'DateRangeLabel
        '
        Me.DateRangeLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateRangeLabel.CanGrow = False
        Me.DateRangeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "")})
        Me.DateRangeLabel.Dpi = 254.0!
        Me.DateRangeLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DateRangeLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.DateRangeLabel.Name = "XrLabel5"
        Me.DateRangeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateRangeLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.DateRangeLabel.StylePriority.UseBorders = False
        Me.DateRangeLabel.StylePriority.UseFont = False
        Me.DateRangeLabel.Text = "XrLabel5"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Hariini"
        Me.EndDateParameter.Name = "Hariini"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "29/06/2011"
        Me.EndDateParameter.Visible = False
        '
        'ReportDateLabel
        '
        Me.ReportDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportDateLabel.Dpi = 254.0!
        Me.ReportDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ReportDateLabel.Name = "XrLabel2"
        Me.ReportDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportDateLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ReportDateLabel.StylePriority.UseBorders = False
        Me.ReportDateLabel.Text = "XrLabel2"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageDateLabel, Me.FooterFirstLabel, Me.RightTotalLabel, Me.FooterSecondLabel, Me.HeaderTotalLabel, Me.SeparatorLine})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 132.2917!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'PageDateLabel
        '
        Me.PageDateLabel.BackColor = System.Drawing.Color.LightGray
        Me.PageDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.PageDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Nilai")})
        Me.PageDateLabel.Dpi = 254.0!
        Me.PageDateLabel.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.PageDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(2293.829!, 44.97925!)
        Me.PageDateLabel.Name = "XrLabel10"
        Me.PageDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageDateLabel.SizeF = New System.Drawing.SizeF(250.9451!, 62.31248!)
        Me.PageDateLabel.StylePriority.UseBackColor = False
        Me.PageDateLabel.StylePriority.UseBorders = False
        Me.PageDateLabel.StylePriority.UseFont = False
        Me.PageDateLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n0}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.PageDateLabel.Summary = XrSummary5
        Me.PageDateLabel.Text = "XrLabel10"
        Me.PageDateLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterFirstLabel
        '
        Me.FooterFirstLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterFirstLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.FooterFirstLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "rptDummy.Vol")})
        Me.FooterFirstLabel.Dpi = 254.0!
        Me.FooterFirstLabel.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.FooterFirstLabel.LocationFloat = New DevExpress.Utils.PointFloat(1732.195!, 44.97925!)
        Me.FooterFirstLabel.Name = "XrLabel11"
        Me.FooterFirstLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterFirstLabel.SizeF = New System.Drawing.SizeF(285.2781!, 62.31248!)
        Me.FooterFirstLabel.StylePriority.UseBackColor = False
        Me.FooterFirstLabel.StylePriority.UseBorders = False
        Me.FooterFirstLabel.StylePriority.UseFont = False
        Me.FooterFirstLabel.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n0}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterFirstLabel.Summary = XrSummary6
        Me.FooterFirstLabel.Text = "XrLabel11"
        Me.FooterFirstLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterSecondLabel
        '
        Me.FooterSecondLabel.Dpi = 254.0!
        Me.FooterSecondLabel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterSecondLabel.LocationFloat = New DevExpress.Utils.PointFloat(1373.059!, 44.97925!)
        Me.FooterSecondLabel.Name = "XrLabel8"
        Me.FooterSecondLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterSecondLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.FooterSecondLabel.StylePriority.UseFont = False
        Me.FooterSecondLabel.Text = "XrLabel8"
        '
        'SeparatorLine
        '
        Me.SeparatorLine.Dpi = 254.0!
        Me.SeparatorLine.LineWidth = 3.0!
        Me.SeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(1373.059!, 26.45841!)
        Me.SeparatorLine.Name = "XrLine1"
        Me.SeparatorLine.SizeF = New System.Drawing.SizeF(1414.817!, 5.291666!)
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(11.77084!, 153.4584!)
        Me.HeaderTable.Name = "XrTable11"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2776.105!, 108.4791!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 95.02084!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageTitleLabel
        '
        Me.PageTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "XrCalculatedField1", "{0:n}")})
        Me.PageTitleLabel.Dpi = 254.0!
        Me.PageTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 12.0!)
        Me.PageTitleLabel.Name = "jumlah1"
        Me.PageTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageTitleLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.PageTitleLabel.Text = "jumlah1"
        '
        'HeadingLabel
        '
        Me.HeadingLabel.Dpi = 254.0!
        Me.HeadingLabel.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.HeadingLabel.LocationFloat = New DevExpress.Utils.PointFloat(874.4179!, 67.50006!)
        Me.HeadingLabel.Name = "lblJumlahHarga"
        Me.HeadingLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeadingLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.HeadingLabel.StylePriority.UseFont = False
        Me.HeadingLabel.StylePriority.UseTextAlignment = False
        Me.HeadingLabel.Text = "lblJumlahHarga"
        Me.HeadingLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TitleStyle
        '
        Me.TitleStyle.Name = "Style63"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.PageTitleLabel, Me.HeadingLabel, Me.HeaderTable, Me.HeaderPanel, Me.PageInfo})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 261.9375!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'SalesOrderReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageHeaderBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.OrderTotalField})
        Me.DataMember = "rptDummy"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "LAPORAN SDM KARYAWAN"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(103, 69, 48, 95)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter, Me.AmountParameter, Me.LabelParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.TitleStyle})
        Me.Version = "16.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Sixth caption cell: 0.146 / 2.598 and FourthBoundCell's 0.139 / 2.481 both give about 156 of
    ''' 2776 units, so this caption sits over the Nm_Produk column.
    ''' </summary>
    Friend WithEvents AmountCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Takes the first three characters of lblHari and appends the text of lblTanggal.
    ''' </summary>
    Friend WithEvents OrderTotalField As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Its height equals DetailTable's 51.73 units, so each record adds exactly one table row with
    ''' no gap below it.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Cell width is its weight over the row's weight sum. The first cell gets 0.104 / 2.481 × 2776
    ''' ≈ 116 units.
    ''' </summary>
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' The cell order here sets the column order and must stay parallel to HeaderRow, because
    ''' captions line up with cells by position and by weight ratio.
    ''' </summary>
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' The record number runs per page, so numbering restarts at 1 on each page.
    ''' </summary>
    Friend WithEvents SummaryCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FirstBoundCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondBoundCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ThirdBoundCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthBoundCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FifthBoundCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SixthBoundCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SeventhBoundCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RightTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents HeaderFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CaptionTenthCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Sits in the page header, so it repeats at the top right of every page.
    ''' </summary>
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents CaptionNinthCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Footer box under the Harga column: it starts at 2017.47, where FooterFirstLabel ends, and
    ''' its summary runs over the whole report and skips nulls.
    ''' </summary>
    Friend WithEvents HeaderTotalLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Caption widths match the detail widths because each weight ratio matches, for example 0.109
    ''' / 2.598 and 0.104 / 2.481 both give about 116.4 units for the first column.
    ''' </summary>
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CaptionFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CaptionSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CaptionFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    ''' <summary>
    ''' Child positions are relative to the panel: the start date sits at 126–322 and the end date
    ''' at 449–651 inside its 675.6 width.
    ''' </summary>
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateRangeLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReportDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' Starts at 11.77 + 1.537 / 2.481 × 2776.1 ≈ 1732.2 with width 285.3, exactly the Vol column.
    ''' The next three boxes each start where the previous one ends, up to 2787.9.
    ''' </summary>
    Friend WithEvents FooterFirstLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterSecondLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' Its bottom is at 153.46 + 108.48 = 261.94, the page header's height, so the captions sit
    ''' directly on top of the first detail row.
    ''' </summary>
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Binds by the calculated field's Name string XrCalculatedField1, so renaming
    ''' OrderTotalField's Name would leave this label unbound.
    ''' </summary>
    Friend WithEvents PageTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeadingLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents FooterCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageDateLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A hidden Decimal parameter that defaults to 0 and is shown in RightTotalLabel.
    ''' </summary>
    Friend WithEvents AmountParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents FooterAmountCellValue As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CaptionThirdCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' A hidden parameter whose value the caller sets; FooterAmountCell shows it as a caption.
    ''' </summary>
    Friend WithEvents LabelParameter As DevExpress.XtraReports.Parameters.Parameter
End Class
