<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class SalesListReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Remarque : la procédure suivante est requise par le Concepteur de Rapports
    'Elle peut être modifiée à l'aide du Concepteur de Rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesListReport))
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.CountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TaxCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DiscountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.RemarksCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HiddenParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.GroupTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UnitCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.ReferenceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailUnitCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'XrLabel4
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(911.4595!, 25.00001!)
        Me.TitleLabel.Name = "XrLabel4"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(718.3741!, 66.14585!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "Commissions suppt: ventes cartes bonus / recharge factures mensuelles"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel2
        '
        Me.PageTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.PageTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.Name")})
        Me.PageTotalLabel.Dpi = 254.0!
        Me.PageTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1370.252!, 25.00001!)
        Me.PageTotalLabel.Name = "XrLabel2"
        Me.PageTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageTotalLabel.SizeF = New System.Drawing.SizeF(286.1984!, 52.91666!)
        Me.PageTotalLabel.StylePriority.UseBorders = False
        Me.PageTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:c2}"
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.PageTotalLabel.Summary = XrSummary1
        Me.PageTotalLabel.Text = "XrLabel2"
        Me.PageTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel13
        '
        Me.ReportDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.HiddenParameter, "Text", "")})
        Me.ReportDateLabel.Dpi = 254.0!
        Me.ReportDateLabel.Font = New System.Drawing.Font("Times New Roman", 14.0!, System.Drawing.FontStyle.Bold)
        Me.ReportDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1672.167!, 32.72588!)
        Me.ReportDateLabel.Name = "XrLabel13"
        Me.ReportDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportDateLabel.SizeF = New System.Drawing.SizeF(965.7291!, 58.42!)
        Me.ReportDateLabel.StylePriority.UseFont = False
        Me.ReportDateLabel.Text = "XrLabel13"
        '
        'XrLabel1
        '
        Me.AmountTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.AmountTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.Amount")})
        Me.AmountTotalLabel.Dpi = 254.0!
        Me.AmountTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2228.148!, 25.00001!)
        Me.AmountTotalLabel.Name = "XrLabel1"
        Me.AmountTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountTotalLabel.SizeF = New System.Drawing.SizeF(251.6609!, 52.91666!)
        Me.AmountTotalLabel.StylePriority.UseBorders = False
        Me.AmountTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:c2}"
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.AmountTotalLabel.Summary = XrSummary2
        Me.AmountTotalLabel.Text = "XrLabel1"
        Me.AmountTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrTableCell15
        '
        Me.SubtotalCell.CanGrow = False
        Me.SubtotalCell.Dpi = 254.0!
        Me.SubtotalCell.Name = "XrTableCell15"
        Me.SubtotalCell.StylePriority.UseTextAlignment = False
        Me.SubtotalCell.Text = "commissions"
        Me.SubtotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SubtotalCell.Weight = 0.20132613791812506R
        '
        'XrTableCell13
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.[Recharge Date]", "{0:c2}")})
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = "XrTableCell13"
        Me.QuantityCell.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:c2}"
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.Min
        Me.QuantityCell.Summary = XrSummary3
        Me.QuantityCell.Text = "XrTableCell13"
        Me.QuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.QuantityCell.Weight = 0.1785243871602706R
        '
        'XrTableRow5
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.CodeCell, Me.NameCell, Me.UnitCell, Me.PriceCell, Me.ReferenceCell, Me.DiscountCell, Me.SubtotalCell, Me.TaxCell, Me.RemarksCell, Me.TotalCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow5"
        Me.HeaderRow.Weight = 1.0R
        '
        'XrTableCell20
        '
        Me.CountCell.CanGrow = False
        Me.CountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.[Expiry Date]")})
        Me.CountCell.Dpi = 254.0!
        Me.CountCell.Name = "XrTableCell20"
        Me.CountCell.StylePriority.UseTextAlignment = False
        Me.CountCell.Text = "XrTableCell20"
        Me.CountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.CountCell.Weight = 0.25880715021976475R
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrControlStyle1
        '
        Me.ReportStyle.Name = "XrControlStyle1"
        '
        'XrTableCell12
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TotalCell.Name = "XrTableCell12"
        Me.TotalCell.StylePriority.UseFont = False
        Me.TotalCell.StylePriority.UseTextAlignment = False
        Me.TotalCell.Text = "Vente"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TotalCell.Weight = 0.2650120050315527R
        '
        'XrTableCell10
        '
        Me.TaxCell.CanGrow = False
        Me.TaxCell.Dpi = 254.0!
        Me.TaxCell.Name = "XrTableCell10"
        Me.TaxCell.StylePriority.UseTextAlignment = False
        Me.TaxCell.Text = "Rec.date"
        Me.TaxCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TaxCell.Weight = 0.12926832137225755R
        '
        'XrTable4
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(13.2282!, 121.7084!)
        Me.HeaderTable.Name = "XrTable4"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2719.531!, 113.7708!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableCell18
        '
        Me.GroupCountCell.CanGrow = False
        Me.GroupCountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PI.Barcode")})
        Me.GroupCountCell.Dpi = 254.0!
        Me.GroupCountCell.Name = "XrTableCell18"
        Me.GroupCountCell.Text = "XrTableCell18"
        Me.GroupCountCell.Weight = 0.6226121040422781R
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.Expanded = False
        Me.ReportHeader.HeightF = 0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrPageInfo1
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "{0:dd/MM/yyyy}"
        Me.PageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrTableCell17
        '
        Me.DiscountCell.CanGrow = False
        Me.DiscountCell.Dpi = 254.0!
        Me.DiscountCell.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.DiscountCell.Name = "XrTableCell17"
        Me.DiscountCell.StylePriority.UseFont = False
        Me.DiscountCell.StylePriority.UseTextAlignment = False
        Me.DiscountCell.Text = "bonus"
        Me.DiscountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DiscountCell.Weight = 0.2683646728729721R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 40.06252!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 59.66666!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportDateLabel, Me.TitleLabel, Me.HeaderTable})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 235.4792!
        Me.PageHeader.Name = "PageHeader"
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 43.45834!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableCell7
        '
        Me.RemarksCell.CanGrow = False
        Me.RemarksCell.Dpi = 254.0!
        Me.RemarksCell.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.RemarksCell.Name = "XrTableCell7"
        Me.RemarksCell.StylePriority.UseFont = False
        Me.RemarksCell.StylePriority.UseTextAlignment = False
        Me.RemarksCell.Text = "speed"
        Me.RemarksCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RemarksCell.Weight = 0.2636610809976352R
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 51.72908!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.StylePriority.UseBorders = False
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrTableCell16
        '
        Me.DetailNameCell.CanGrow = False
        Me.DetailNameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PI.[Production Date]", "{0:dd/MM/yyyy}")})
        Me.DetailNameCell.Dpi = 254.0!
        Me.DetailNameCell.Name = "XrTableCell16"
        Me.DetailNameCell.StylePriority.UseTextAlignment = False
        Me.DetailNameCell.Text = "XrTableCell16"
        Me.DetailNameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailNameCell.Weight = 0.2826964314931373R
        '
        'PI
        '
        Me.HiddenParameter.Description = "PI"
        Me.HiddenParameter.Name = "PI"
        Me.HiddenParameter.Visible = False
        '
        'XrLabel3
        '
        Me.GroupTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.CAName")})
        Me.GroupTotalLabel.Dpi = 254.0!
        Me.GroupTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1656.45!, 25.00001!)
        Me.GroupTotalLabel.Name = "XrLabel3"
        Me.GroupTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTotalLabel.SizeF = New System.Drawing.SizeF(252.9502!, 52.91666!)
        Me.GroupTotalLabel.StylePriority.UseBorders = False
        Me.GroupTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:c2}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GroupTotalLabel.Summary = XrSummary4
        Me.GroupTotalLabel.Text = "XrLabel3"
        Me.GroupTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel5
        '
        Me.GroupCountLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupCountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.CARevPartageYPP")})
        Me.GroupCountLabel.Dpi = 254.0!
        Me.GroupCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2479.809!, 25.00001!)
        Me.GroupCountLabel.Name = "XrLabel5"
        Me.GroupCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupCountLabel.SizeF = New System.Drawing.SizeF(252.9502!, 52.91666!)
        Me.GroupCountLabel.StylePriority.UseBorders = False
        Me.GroupCountLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:c2}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.GroupCountLabel.Summary = XrSummary5
        Me.GroupCountLabel.Text = "XrLabel5"
        Me.GroupCountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrTableCell8
        '
        Me.DetailPriceCell.CanGrow = False
        Me.DetailPriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.CAName", "{0:c2}")})
        Me.DetailPriceCell.Dpi = 254.0!
        Me.DetailPriceCell.Name = "XrTableCell8"
        Me.DetailPriceCell.StylePriority.UseTextAlignment = False
        Me.DetailPriceCell.Text = "XrTableCell8"
        Me.DetailPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailPriceCell.Weight = 0.23796930752203255R
        '
        'XrTableCell17vvvvvvvv
        '
        Me.CodeCell.CanGrow = False
        Me.CodeCell.Dpi = 254.0!
        Me.CodeCell.Name = "XrTableCell17vvvvvvvv"
        Me.CodeCell.StylePriority.UseTextAlignment = False
        Me.CodeCell.Text = "XrTableCell17vvvvvvvv"
        Me.CodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.CodeCell.Weight = 0.10892779962988045R
        '
        'XrTableCell2
        '
        Me.PriceCell.CanGrow = False
        Me.PriceCell.Dpi = 254.0!
        Me.PriceCell.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PriceCell.Name = "XrTableCell2"
        Me.PriceCell.StylePriority.UseFont = False
        Me.PriceCell.StylePriority.UseTextAlignment = False
        Me.PriceCell.Text = "Client"
        Me.PriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PriceCell.Weight = 0.31880477489571335R
        '
        'XrTableCell3
        '
        Me.DetailDateCell.CanGrow = False
        Me.DetailDateCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.[Sold date]", "{0:d}")})
        Me.DetailDateCell.Dpi = 254.0!
        Me.DetailDateCell.Name = "XrTableCell3"
        Me.DetailDateCell.StylePriority.UseTextAlignment = False
        Me.DetailDateCell.Text = "XrTableCell3"
        Me.DetailDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailDateCell.Weight = 0.11462691406531919R
        '
        'XrLabel6
        '
        Me.GroupNameLabel.Dpi = 254.0!
        Me.GroupNameLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(1065.958!, 25.00001!)
        Me.GroupNameLabel.Name = "XrLabel6"
        Me.GroupNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupNameLabel.SizeF = New System.Drawing.SizeF(198.4375!, 47.89583!)
        Me.GroupNameLabel.StylePriority.UseFont = False
        Me.GroupNameLabel.Text = "Date production"
        '
        'XrTableCell4
        '
        Me.NameCell.CanGrow = False
        Me.NameCell.Dpi = 254.0!
        Me.NameCell.Name = "XrTableCell4"
        Me.NameCell.StylePriority.UseTextAlignment = False
        Me.NameCell.Text = "Date vente"
        Me.NameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NameCell.Weight = 0.2918638811157035R
        '
        'XrLabel9
        '
        Me.UnitCell.CanGrow = False
        Me.UnitCell.Dpi = 254.0!
        Me.UnitCell.Name = "XrLabel9"
        Me.UnitCell.Text = "XrLabel9"
        Me.UnitCell.Weight = 0.7021363438268597R
        '
        'XrTableCell11
        '
        Me.DetailAmountCell.CanGrow = False
        Me.DetailAmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.Amount", "{0:c2}")})
        Me.DetailAmountCell.Dpi = 254.0!
        Me.DetailAmountCell.Name = "XrTableCell11"
        Me.DetailAmountCell.StylePriority.UseTextAlignment = False
        Me.DetailAmountCell.Text = "XrTableCell11"
        Me.DetailAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailAmountCell.Weight = 0.23379901252460294R
        '
        'XrTableCell19
        '
        Me.DetailTotalCell.CanGrow = False
        Me.DetailTotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.CARevPartageYPP", "{0:c2}")})
        Me.DetailTotalCell.Dpi = 254.0!
        Me.DetailTotalCell.Name = "XrTableCell19"
        Me.DetailTotalCell.StylePriority.UseTextAlignment = False
        Me.DetailTotalCell.Text = "XrTableCell19"
        Me.DetailTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailTotalCell.Weight = 0.23499651026059648R
        '
        'XrTable1
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(13.22933!, 0!)
        Me.DetailTable.Name = "XrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2719.53!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'XrTableCell1
        '
        Me.ReferenceCell.CanGrow = False
        Me.ReferenceCell.Dpi = 254.0!
        Me.ReferenceCell.Font = New System.Drawing.Font("Times New Roman", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ReferenceCell.Name = "XrTableCell1"
        Me.ReferenceCell.StylePriority.UseFont = False
        Me.ReferenceCell.StylePriority.UseTextAlignment = False
        Me.ReferenceCell.Text = "Ref"
        Me.ReferenceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReferenceCell.Weight = 0.2998458826351418R
        '
        'XrTableCell5
        '
        Me.DetailCodeCell.CanGrow = False
        Me.DetailCodeCell.Dpi = 254.0!
        Me.DetailCodeCell.Name = "XrTableCell5"
        Me.DetailCodeCell.StylePriority.UseTextAlignment = False
        XrSummary6.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.DetailCodeCell.Summary = XrSummary6
        Me.DetailCodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCodeCell.Weight = 0.09658952749925825R
        '
        'XrTableCell6
        '
        Me.DetailUnitCell.CanGrow = False
        Me.DetailUnitCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "EE.Name", "{0:c2}")})
        Me.DetailUnitCell.Dpi = 254.0!
        Me.DetailUnitCell.Name = "XrTableCell6"
        Me.DetailUnitCell.StylePriority.UseTextAlignment = False
        Me.DetailUnitCell.Text = "XrTableCell6"
        Me.DetailUnitCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailUnitCell.Weight = 0.2658852437310338R
        '
        'GroupFooter7
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupNameLabel, Me.PageTotalLabel, Me.GroupTotalLabel, Me.AmountTotalLabel, Me.GroupCountLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 97.89584!
        Me.GroupFooter.Name = "GroupFooter7"
        '
        'XrTableRow1
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCodeCell, Me.CountCell, Me.GroupCountCell, Me.DetailNameCell, Me.DetailUnitCell, Me.DetailPriceCell, Me.QuantityCell, Me.DetailDateCell, Me.DetailAmountCell, Me.DetailTotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'SalesListReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageFooter, Me.PageHeader, Me.GroupFooter})
        Me.DataMember = "factureEE"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Etat EE journalier"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 40, 43)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.HiddenParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "20.2"
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HiddenParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents AmountTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents CodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents UnitCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReferenceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DiscountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TaxCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RemarksCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailUnitCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
End Class
