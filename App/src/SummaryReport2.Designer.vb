<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SummaryReport2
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

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim xrSummary11 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim xrSummary12 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim xrSummary13 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim xrSummary14 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim xrSummary15 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SummaryReport2))
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ItemNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.UnitCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CurrencyCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TaxCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageTopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.RowTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SeparatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.TotalCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTaxLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabelCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterTable = New DevExpress.XtraReports.UI.XRTable()
        Me.FooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterTaxCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageNumberLabel = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PeriodField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.DetailSection = New DevExpress.XtraReports.UI.DetailBand()
        Me.HeaderStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PrintDateLabel = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.CompanyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageBottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'RowNumberCell
        '
        Me.RowNumberCell.CanGrow = False
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "xrTableKeterangan"
        Me.RowNumberCell.Text = "Keterangan"
        Me.RowNumberCell.Weight = 0.16719945889894225R
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.AmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "--------------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "?")})
        Me.AmountLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2325.621!, 41.60421!)
        Me.AmountLabel.Name = "xrGrandTotal"
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(236.7549!, 62.31249!)
        Me.AmountLabel.StylePriority.UseBackColor = False
        Me.AmountLabel.StylePriority.UseBorders = False
        Me.AmountLabel.StylePriority.UseFont = False
        Me.AmountLabel.StylePriority.UseTextAlignment = False
        xrSummary11.IgnoreNullValues = True
        xrSummary11.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.AmountLabel.Summary = xrSummary11
        Me.AmountLabel.Text = "xrGrandTotal"
        Me.AmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.AmountLabel.TextFormatString = "{0:n2}"
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.DetailTable.BackColor = System.Drawing.Color.LightGray
        Me.DetailTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(10.5835!, 142.8751!)
        Me.DetailTable.Name = "xrTable3"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2775.093!, 113.7708!)
        Me.DetailTable.StylePriority.UseBackColor = False
        Me.DetailTable.StylePriority.UseBorders = False
        Me.DetailTable.StylePriority.UseFont = False
        Me.DetailTable.StylePriority.UseTextAlignment = False
        Me.DetailTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.ItemNameCell, Me.QuantityCell, Me.UnitCell, Me.PriceCell, Me.RowNumberCell, Me.CurrencyCell, Me.HeaderCell8, Me.AmountCell, Me.TaxCell, Me.HeaderCell11})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "xrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "xrTableCell2"
        Me.HeaderCell1.Text = "xrTableCell2"
        Me.HeaderCell1.Weight = 0.10892779962988045R
        '
        'ItemNameCell
        '
        Me.ItemNameCell.CanGrow = False
        Me.ItemNameCell.Dpi = 254.0!
        Me.ItemNameCell.Name = "xrTableCell32"
        Me.ItemNameCell.Text = "xrTableCell32"
        Me.ItemNameCell.Weight = 0.1917511620126303R
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = "xrTableCell16"
        Me.QuantityCell.Text = "xrTableCell16"
        Me.QuantityCell.Weight = 0.5275987176177108R
        '
        'UnitCell
        '
        Me.UnitCell.CanGrow = False
        Me.UnitCell.Dpi = 254.0!
        Me.UnitCell.Name = "xrTableCell1"
        Me.UnitCell.Text = "xrTableCell1"
        Me.UnitCell.Weight = 0.2962683559548255R
        '
        'PriceCell
        '
        Me.PriceCell.CanGrow = False
        Me.PriceCell.Dpi = 254.0!
        Me.PriceCell.Multiline = True
        Me.PriceCell.Name = "xrIDPOS"
        Me.PriceCell.Text = "xrIDPOS"
        Me.PriceCell.Weight = 0.276449721352699R
        '
        'CurrencyCell
        '
        Me.CurrencyCell.CanGrow = False
        Me.CurrencyCell.Dpi = 254.0!
        Me.CurrencyCell.Name = "xrTableCell17"
        Me.CurrencyCell.Text = "xrTableCell17"
        Me.CurrencyCell.Weight = 0.19692739651513638R
        '
        'HeaderCell8
        '
        Me.HeaderCell8.CanGrow = False
        Me.HeaderCell8.Dpi = 254.0!
        Me.HeaderCell8.Name = "xrLabelNama"
        Me.HeaderCell8.Text = "xrLabelNama"
        Me.HeaderCell8.Weight = 0.18852330082789426R
        '
        'AmountCell
        '
        Me.AmountCell.CanGrow = False
        Me.AmountCell.Dpi = 254.0!
        Me.AmountCell.Name = "xrTableCell35"
        Me.AmountCell.StylePriority.UseTextAlignment = False
        Me.AmountCell.Text = "xrTableCell35"
        Me.AmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.AmountCell.Weight = 0.21395337198800762R
        '
        'TaxCell
        '
        Me.TaxCell.CanGrow = False
        Me.TaxCell.Dpi = 254.0!
        Me.TaxCell.Name = "xrTableCell11"
        Me.TaxCell.StylePriority.UseTextAlignment = False
        Me.TaxCell.Text = "xrTableCell11"
        Me.TaxCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TaxCell.Weight = 0.22167634308540954R
        '
        'HeaderCell11
        '
        Me.HeaderCell11.CanGrow = False
        Me.HeaderCell11.Dpi = 254.0!
        Me.HeaderCell11.Name = "xrTableCell36"
        Me.HeaderCell11.StylePriority.UseTextAlignment = False
        Me.HeaderCell11.Text = "xrTableCell36"
        Me.HeaderCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell11.Weight = 0.2090785516495494R
        '
        'PageTopMargin
        '
        Me.PageTopMargin.Dpi = 254.0!
        Me.PageTopMargin.HeightF = 48.0!
        Me.PageTopMargin.Name = "TopMargin"
        Me.PageTopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.PageTopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RowTotalCell
        '
        Me.RowTotalCell.CanGrow = False
        Me.RowTotalCell.Dpi = 254.0!
        Me.RowTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "3,""")})
        Me.RowTotalCell.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.RowTotalCell.Name = "xrLabelIDMember"
        Me.RowTotalCell.StylePriority.UseFont = False
        Me.RowTotalCell.StylePriority.UseTextAlignment = False
        Me.RowTotalCell.Text = "xrLabelIDMember"
        Me.RowTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowTotalCell.Weight = 0.18331041394834585R
        '
        'SeparatorLine
        '
        Me.SeparatorLine.Dpi = 254.0!
        Me.SeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(1725.676!, 25.00001!)
        Me.SeparatorLine.Name = "TopLine"
        Me.SeparatorLine.SizeF = New System.Drawing.SizeF(1060.0!, 5.291664!)
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TotalCaptionLabel, Me.FooterAmountLabel, Me.SeparatorLine, Me.AmountLabel, Me.FooterTaxLabel})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 132.2917!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'TotalCaptionLabel
        '
        Me.TotalCaptionLabel.Dpi = 254.0!
        Me.TotalCaptionLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TotalCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1747.885!, 41.60421!)
        Me.TotalCaptionLabel.Name = "xrLabel4"
        Me.TotalCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalCaptionLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.TotalCaptionLabel.StylePriority.UseFont = False
        Me.TotalCaptionLabel.Text = "TOTAL"
        '
        'FooterAmountLabel
        '
        Me.FooterAmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterAmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterAmountLabel.Dpi = 254.0!
        Me.FooterAmountLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Sum([xrTableCell42])")})
        Me.FooterAmountLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.FooterAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2562.376!, 41.60421!)
        Me.FooterAmountLabel.Name = "xrTotalDiskon"
        Me.FooterAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterAmountLabel.SizeF = New System.Drawing.SizeF(223.3!, 62.31249!)
        Me.FooterAmountLabel.StylePriority.UseBackColor = False
        Me.FooterAmountLabel.StylePriority.UseBorders = False
        Me.FooterAmountLabel.StylePriority.UseFont = False
        Me.FooterAmountLabel.StylePriority.UseTextAlignment = False
        xrSummary12.IgnoreNullValues = True
        xrSummary12.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterAmountLabel.Summary = xrSummary12
        Me.FooterAmountLabel.Text = "xrTotalDiskon"
        Me.FooterAmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterAmountLabel.TextFormatString = "{0:n2}"
        '
        'FooterTaxLabel
        '
        Me.FooterTaxLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterTaxLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterTaxLabel.Dpi = 254.0!
        Me.FooterTaxLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "------------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "8,""")})
        Me.FooterTaxLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.FooterTaxLabel.LocationFloat = New DevExpress.Utils.PointFloat(2097.115!, 41.60421!)
        Me.FooterTaxLabel.Name = "xrTotalAmount"
        Me.FooterTaxLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterTaxLabel.SizeF = New System.Drawing.SizeF(228.5061!, 62.31249!)
        Me.FooterTaxLabel.StylePriority.UseBackColor = False
        Me.FooterTaxLabel.StylePriority.UseBorders = False
        Me.FooterTaxLabel.StylePriority.UseFont = False
        Me.FooterTaxLabel.StylePriority.UseTextAlignment = False
        xrSummary13.IgnoreNullValues = True
        xrSummary13.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterTaxLabel.Summary = xrSummary13
        Me.FooterTaxLabel.Text = "xrTotalAmount"
        Me.FooterTaxLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterTaxLabel.TextFormatString = "{0:n2}"
        '
        'TotalLabelCell
        '
        Me.TotalLabelCell.CanGrow = False
        Me.TotalLabelCell.Dpi = 254.0!
        Me.TotalLabelCell.Name = "xrTableCell34"
        Me.TotalLabelCell.StylePriority.UseTextAlignment = False
        xrSummary14.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        xrSummary14.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabelCell.Summary = xrSummary14
        Me.TotalLabelCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TotalLabelCell.Weight = 0.1039919797114225R
        '
        'FooterTable
        '
        Me.FooterTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.FooterTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterTable.Dpi = 254.0!
        Me.FooterTable.LocationFloat = New DevExpress.Utils.PointFloat(10.5835!, 0.0!)
        Me.FooterTable.Name = "xrTable1"
        Me.FooterTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FooterRow})
        Me.FooterTable.SizeF = New System.Drawing.SizeF(2775.093!, 51.72908!)
        Me.FooterTable.StylePriority.UseBorders = False
        '
        'FooterRow
        '
        Me.FooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TotalLabelCell, Me.FooterNameCell, Me.FooterQuantityCell, Me.DetailCell4, Me.DetailCell5, Me.DetailCell6, Me.DetailCell7, Me.RowTotalCell, Me.FooterAmountCell, Me.FooterTaxCell, Me.FooterTotalCell})
        Me.FooterRow.Dpi = 254.0!
        Me.FooterRow.Name = "xrTableRow1"
        Me.FooterRow.Weight = 1.0R
        '
        'FooterNameCell
        '
        Me.FooterNameCell.CanGrow = False
        Me.FooterNameCell.Dpi = 254.0!
        Me.FooterNameCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "----------------------------------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "QrCode""")})
        Me.FooterNameCell.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.FooterNameCell.Name = "xrLabelNoTrans"
        Me.FooterNameCell.StylePriority.UseFont = False
        Me.FooterNameCell.StylePriority.UseTextAlignment = False
        Me.FooterNameCell.Text = "xrLabelIDMember"
        Me.FooterNameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterNameCell.Weight = 0.18837281502692932R
        '
        'FooterQuantityCell
        '
        Me.FooterQuantityCell.CanGrow = False
        Me.FooterQuantityCell.Dpi = 254.0!
        Me.FooterQuantityCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Format([TGL],'dd-MM-yyyy')")})
        Me.FooterQuantityCell.Name = "xrLabelTgl"
        Me.FooterQuantityCell.Text = "xrTableCell2"
        Me.FooterQuantityCell.Weight = 0.5130100276019967R
        '
        'DetailCell4
        '
        Me.DetailCell4.CanGrow = False
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "-------------------------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "[ID_BRANCH]")})
        Me.DetailCell4.Name = "xrIdBranch"
        Me.DetailCell4.Text = "xrIdBranch"
        Me.DetailCell4.Weight = 0.28807619762340253R
        '
        'DetailCell5
        '
        Me.DetailCell5.CanGrow = False
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "------------------------------------------------------------------------------------------------" &
            "--------" & Global.Microsoft.VisualBasic.ChrW(13696) & "5.Value")})
        Me.DetailCell5.Name = "xrTableCell5"
        Me.DetailCell5.Text = "xrTableCell5"
        Me.DetailCell5.Weight = 0.26880571081670074R
        '
        'DetailCell6
        '
        Me.DetailCell6.CanGrow = False
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "------------------------------------------------------------------------------------------------" &
            "-----------" & Global.Microsoft.VisualBasic.ChrW(13696) & "4.Value")})
        Me.DetailCell6.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.DetailCell6.Name = "xrTableCell4"
        Me.DetailCell6.StylePriority.UseFont = False
        Me.DetailCell6.StylePriority.UseTextAlignment = False
        Me.DetailCell6.Text = "xrTableCell4"
        Me.DetailCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell6.Weight = 0.16257589182684834R
        '
        'DetailCell7
        '
        Me.DetailCell7.CanGrow = False
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "1,""")})
        Me.DetailCell7.Name = "xrTableCell2"
        Me.DetailCell7.Text = "xrTableCell2"
        Me.DetailCell7.Weight = 0.19148209436296892R
        '
        'FooterAmountCell
        '
        Me.FooterAmountCell.CanGrow = False
        Me.FooterAmountCell.Dpi = 254.0!
        Me.FooterAmountCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "----------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "2,""")})
        Me.FooterAmountCell.Name = "xrTableCell8"
        Me.FooterAmountCell.StylePriority.UseTextAlignment = False
        Me.FooterAmountCell.Text = "xrTableCell8"
        Me.FooterAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterAmountCell.TextFormatString = "{0:n2}"
        Me.FooterAmountCell.Weight = 0.20803730731035158R
        '
        'FooterTaxCell
        '
        Me.FooterTaxCell.CanGrow = False
        Me.FooterTaxCell.Dpi = 254.0!
        Me.FooterTaxCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "-------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "7,""")})
        Me.FooterTaxCell.Name = "xrTableCell1"
        Me.FooterTaxCell.StylePriority.UseTextAlignment = False
        Me.FooterTaxCell.Text = "xrTableCell10"
        Me.FooterTaxCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterTaxCell.TextFormatString = "{0:n2}"
        Me.FooterTaxCell.Weight = 0.21554672175613632R
        '
        'FooterTotalCell
        '
        Me.FooterTotalCell.CanGrow = False
        Me.FooterTotalCell.Dpi = 254.0!
        Me.FooterTotalCell.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "//---------------------------------------------------------------------------------" &
            "-------------------------------------------------------------------------------" &
            "------------------------------------------------------------" & Global.Microsoft.VisualBasic.ChrW(13696) & "8p9,""")})
        Me.FooterTotalCell.Name = "xrTotalRow"
        Me.FooterTotalCell.StylePriority.UseTextAlignment = False
        xrSummary15.FormatString = "{0:n2}"
        xrSummary15.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.FooterTotalCell.Summary = xrSummary15
        Me.FooterTotalCell.Text = "xrTotalRow"
        Me.FooterTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterTotalCell.TextFormatString = "{0:n2}"
        Me.FooterTotalCell.Weight = 0.20329742853319135R
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(903.522!, 64.68751!)
        Me.TitleLabel.Name = "lblHeader"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(734.249!, 66.14586!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "lblHeader"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "tanggal"
        Me.StartDateParameter.Name = "tanggal"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "01/01/2020"
        Me.StartDateParameter.Visible = False
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "tanggal2"
        Me.EndDateParameter.Name = "tanggal2"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "01/01/2020"
        Me.EndDateParameter.Visible = False
        '
        'PageNumberLabel
        '
        Me.PageNumberLabel.Dpi = 254.0!
        Me.PageNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(2441.667!, 11.83003!)
        Me.PageNumberLabel.Name = "xrPageInfo1"
        Me.PageNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberLabel.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberLabel.StylePriority.UseTextAlignment = False
        Me.PageNumberLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageNumberLabel.TextFormatString = "{0} / {1}"
        '
        'PeriodField
        '
        Me.PeriodField.Expression = "[Parameters.nofaktur]"
        Me.PeriodField.Name = "nofaktur"
        '
        'DetailSection
        '
        Me.DetailSection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterTable})
        Me.DetailSection.Dpi = 254.0!
        Me.DetailSection.HeightF = 51.72908!
        Me.DetailSection.Name = "Detail"
        Me.DetailSection.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailSection.StylePriority.UseBorders = False
        Me.DetailSection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderStyle
        '
        Me.HeaderStyle.Name = "Default"
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.Expanded = False
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PrintDateLabel, Me.CompanyLabel, Me.ReportNameLabel, Me.TitleLabel, Me.DetailTable, Me.PageNumberLabel})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 256.6459!
        Me.PageHeader.Name = "PageHeader"
        '
        'PrintDateLabel
        '
        Me.PrintDateLabel.Dpi = 254.0!
        Me.PrintDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(2171.417!, 11.83003!)
        Me.PrintDateLabel.Name = "xrPageInfo3"
        Me.PrintDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PrintDateLabel.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PrintDateLabel.SizeF = New System.Drawing.SizeF(203.7294!, 51.72916!)
        Me.PrintDateLabel.TextFormatString = "{0} {1}"
        '
        'CompanyLabel
        '
        Me.CompanyLabel.Dpi = 254.0!
        Me.CompanyLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Parameters.tanggal]")})
        Me.CompanyLabel.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 11.83003!)
        Me.CompanyLabel.Name = "xrPeriode"
        Me.CompanyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CompanyLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.CompanyLabel.Text = "xrPeriode"
        Me.CompanyLabel.TextFormatString = "{0:dd\/MM\/yyyy}"
        '
        'ReportNameLabel
        '
        Me.ReportNameLabel.Dpi = 254.0!
        Me.ReportNameLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Parameters.SelectedStore.StoreName]")})
        Me.ReportNameLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReportNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 11.83003!)
        Me.ReportNameLabel.Name = "xrStore"
        Me.ReportNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportNameLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.ReportNameLabel.StylePriority.UseFont = False
        Me.ReportNameLabel.Text = "xrStore"
        '
        'PageBottomMargin
        '
        Me.PageBottomMargin.Dpi = 254.0!
        Me.PageBottomMargin.HeightF = 63.4375!
        Me.PageBottomMargin.Name = "BottomMargin"
        Me.PageBottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.PageBottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'SummaryReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSection, Me.PageTopMargin, Me.PageBottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageHeader})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.PeriodField})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Nota Jual"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.EndDateParameter, Me.StartDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.HeaderStyle})
        Me.Version = "20.2"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ItemNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents AmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TaxCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageTopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents RowTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents TotalCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterTaxLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabelCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents FooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterTaxCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageNumberLabel As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PeriodField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents DetailSection As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents HeaderStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents CompanyLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageBottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents UnitCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CurrencyCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PrintDateLabel As DevExpress.XtraReports.UI.XRPageInfo
End Class
