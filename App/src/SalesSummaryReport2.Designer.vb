<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SalesSummaryReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Peut être modifiée à l'aide du Concepteur de rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesSummaryReport2))
        Me.ColumnCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.ColumnCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ColumnCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.FooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ComputedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.RowBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.BodyStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.FooterValue1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterValue2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLine = New DevExpress.XtraReports.UI.XRLine()
        Me.HeaderLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ColumnCell8
        '
        Me.ColumnCell8.CanGrow = False
        Me.ColumnCell8.Dpi = 254.0!
        Me.ColumnCell8.Name = "XrTableCell7"
        Me.ColumnCell8.Text = "Solbetor Chiller"
        Me.ColumnCell8.Weight = 0.19591664098138079R
        '
        'SummaryLabel
        '
        Me.SummaryLabel.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel.Dpi = 254.0!
        Me.SummaryLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_supp_name]")})
        Me.SummaryLabel.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SummaryLabel.LocationFloat = New DevExpress.Utils.PointFloat(2198.621!, 44.97917!)
        Me.SummaryLabel.Name = "xraLabel10"
        Me.SummaryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel.SizeF = New System.Drawing.SizeF(236.7549!, 62.31249!)
        Me.SummaryLabel.StylePriority.UseBackColor = False
        Me.SummaryLabel.StylePriority.UseBorders = False
        Me.SummaryLabel.StylePriority.UseFont = False
        Me.SummaryLabel.StylePriority.UseTextAlignment = False
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel.Summary = XrSummary1
        Me.SummaryLabel.Text = "xraLabel10"
        Me.SummaryLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryLabel.TextFormatString = "{0:0.00}"
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(10.5835!, 140.2292!)
        Me.HeaderTable.Name = "xraTable3"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2775.093!, 113.7708!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.ColumnCell1, Me.ColumnCell2, Me.ColumnCell3, Me.GroupCell1, Me.ColumnCell8, Me.GroupCell3, Me.ColumnCell4, Me.ColumnCell5, Me.ColumnCell6, Me.ColumnCell7})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow5"
        Me.HeaderRow.Weight = 1.0R
        '
        'ColumnCell1
        '
        Me.ColumnCell1.CanGrow = False
        Me.ColumnCell1.Dpi = 254.0!
        Me.ColumnCell1.Name = "xrTableCell1_4"
        Me.ColumnCell1.Text = "No."
        Me.ColumnCell1.Weight = 0.10892779962988045R
        '
        'ColumnCell2
        '
        Me.ColumnCell2.CanGrow = False
        Me.ColumnCell2.Dpi = 254.0!
        Me.ColumnCell2.Name = "xrTableCell1_3"
        Me.ColumnCell2.Text = "Brand"
        Me.ColumnCell2.Weight = 0.1917511620126303R
        '
        'ColumnCell3
        '
        Me.ColumnCell3.CanGrow = False
        Me.ColumnCell3.Dpi = 254.0!
        Me.ColumnCell3.Name = "xrTableCell1_2"
        Me.ColumnCell3.Text = "Item Code"
        Me.ColumnCell3.Weight = 0.6564198026244215R
        '
        'GroupCell1
        '
        Me.GroupCell1.CanGrow = False
        Me.GroupCell1.Dpi = 254.0!
        Me.GroupCell1.Name = "xrTableCell1_1"
        Me.GroupCell1.Text = "Description"
        Me.GroupCell1.Weight = 0.41517981021837536R
        '
        'GroupCell3
        '
        Me.GroupCell3.CanGrow = False
        Me.GroupCell3.Dpi = 254.0!
        Me.GroupCell3.Name = "xrTableCell1_5"
        Me.GroupCell3.Text = "Code"
        Me.GroupCell3.Weight = 0.19692739651513638R
        '
        'ColumnCell4
        '
        Me.ColumnCell4.CanGrow = False
        Me.ColumnCell4.Dpi = 254.0!
        Me.ColumnCell4.Name = "xrTableCell1_6"
        Me.ColumnCell4.Text = "Quantity"
        Me.ColumnCell4.Weight = 0.18852330082789426R
        '
        'ColumnCell5
        '
        Me.ColumnCell5.CanGrow = False
        Me.ColumnCell5.Dpi = 254.0!
        Me.ColumnCell5.Name = "xrTableCell1_7"
        Me.ColumnCell5.StylePriority.UseTextAlignment = False
        Me.ColumnCell5.Text = "Unit Price"
        Me.ColumnCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ColumnCell5.Weight = 0.21395337198800762R
        '
        'ColumnCell6
        '
        Me.ColumnCell6.CanGrow = False
        Me.ColumnCell6.Dpi = 254.0!
        Me.ColumnCell6.Name = "xrTableCell1_9"
        Me.ColumnCell6.StylePriority.UseTextAlignment = False
        Me.ColumnCell6.Text = "TTC Price"
        Me.ColumnCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ColumnCell6.Weight = 0.22167634308540954R
        '
        'ColumnCell7
        '
        Me.ColumnCell7.CanGrow = False
        Me.ColumnCell7.Dpi = 254.0!
        Me.ColumnCell7.Name = "xrTableCell1_10"
        Me.ColumnCell7.StylePriority.UseTextAlignment = False
        Me.ColumnCell7.Text = "[site_order_currency]"
        Me.ColumnCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ColumnCell7.Weight = 0.2090785516495494R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = "xraTopMarginBand1"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailCell7
        '
        Me.DetailCell7.CanGrow = False
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_date_validity]")})
        Me.DetailCell7.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DetailCell7.Name = "XrTableCell2"
        Me.DetailCell7.StylePriority.UseFont = False
        Me.DetailCell7.StylePriority.UseTextAlignment = False
        Me.DetailCell7.Text = "XrTableCell2"
        Me.DetailCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell7.Weight = 0.18331041394834585R
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(1598.676!, 28.37496!)
        Me.FooterLine.Name = "xraLine2"
        Me.FooterLine.SizeF = New System.Drawing.SizeF(1060.0!, 5.291664!)
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterLabel1, Me.FooterLabel2, Me.FooterLine, Me.SummaryLabel, Me.FooterLabel3})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 132.2917!
        Me.ReportFooter.Name = "xraReportFooterBand1"
        '
        'FooterLabel1
        '
        Me.FooterLabel1.Dpi = 254.0!
        Me.FooterLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1620.885!, 44.97917!)
        Me.FooterLabel1.Name = "lbl_Site_Order_Currency_4"
        Me.FooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel1.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.FooterLabel1.StylePriority.UseFont = False
        Me.FooterLabel1.Text = "AMOUNT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PRICE"
        '
        'FooterLabel2
        '
        Me.FooterLabel2.BackColor = System.Drawing.Color.LightGray
        Me.FooterLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabel2.Dpi = 254.0!
        Me.FooterLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[st_project_currency]")})
        Me.FooterLabel2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2435.376!, 44.97917!)
        Me.FooterLabel2.Name = "lbl_Site_Order_Currency_3"
        Me.FooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel2.SizeF = New System.Drawing.SizeF(223.3!, 62.31249!)
        Me.FooterLabel2.StylePriority.UseBackColor = False
        Me.FooterLabel2.StylePriority.UseBorders = False
        Me.FooterLabel2.StylePriority.UseFont = False
        Me.FooterLabel2.StylePriority.UseTextAlignment = False
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterLabel2.Summary = XrSummary2
        Me.FooterLabel2.Text = "lbl_Site_Order_Currency_3"
        Me.FooterLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterLabel2.TextFormatString = "{0:0.00}"
        '
        'FooterLabel3
        '
        Me.FooterLabel3.BackColor = System.Drawing.Color.LightGray
        Me.FooterLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabel3.Dpi = 254.0!
        Me.FooterLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_currency]")})
        Me.FooterLabel3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1970.115!, 44.97917!)
        Me.FooterLabel3.Name = "lbl_Site_Order_Currency_2"
        Me.FooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel3.SizeF = New System.Drawing.SizeF(228.5061!, 62.31249!)
        Me.FooterLabel3.StylePriority.UseBackColor = False
        Me.FooterLabel3.StylePriority.UseBorders = False
        Me.FooterLabel3.StylePriority.UseFont = False
        Me.FooterLabel3.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.FooterLabel3.Summary = XrSummary3
        Me.FooterLabel3.Text = "lbl_Site_Order_Currency_2"
        Me.FooterLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterLabel3.TextFormatString = "{0:0.00}"
        '
        'PageTotalCell
        '
        Me.PageTotalCell.CanGrow = False
        Me.PageTotalCell.Dpi = 254.0!
        Me.PageTotalCell.Name = "xrTableCell74"
        Me.PageTotalCell.StylePriority.UseTextAlignment = False
        XrSummary4.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.PageTotalCell.Summary = XrSummary4
        Me.PageTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageTotalCell.Weight = 0.1039919797114225R
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Top), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(10.5835!, 0!)
        Me.DetailTable.Name = "xrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2775.093!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.PageTotalCell, Me.DetailCell1, Me.DetailCell2, Me.GroupCell2, Me.DetailCell3, Me.GroupCell4, Me.DetailCell7, Me.DetailCell4, Me.DetailCell5, Me.DetailCell6})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "xrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailCell1
        '
        Me.DetailCell1.CanGrow = False
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_ref_supp2]")})
        Me.DetailCell1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DetailCell1.Name = "xrTableCell1_17"
        Me.DetailCell1.StylePriority.UseFont = False
        Me.DetailCell1.StylePriority.UseTextAlignment = False
        Me.DetailCell1.Text = "XrTableCell2"
        Me.DetailCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell1.Weight = 0.18837281502692932R
        '
        'DetailCell2
        '
        Me.DetailCell2.CanGrow = False
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_ref_supp1]")})
        Me.DetailCell2.Name = "xrTableCell1_16"
        Me.DetailCell2.Text = "xrTableCell1_11"
        Me.DetailCell2.Weight = 0.6382690004504646R
        '
        'GroupCell2
        '
        Me.GroupCell2.CanGrow = False
        Me.GroupCell2.Dpi = 254.0!
        Me.GroupCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_ref_solbetor]")})
        Me.GroupCell2.Name = "xrTableCell1_14"
        Me.GroupCell2.Text = "xrTableCell1_14"
        Me.GroupCell2.Weight = 0.4036996222934637R
        '
        'DetailCell3
        '
        Me.DetailCell3.CanGrow = False
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[solbetor_code_fixe]")})
        Me.DetailCell3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.DetailCell3.Name = "xrTableCell1_13"
        Me.DetailCell3.StylePriority.UseFont = False
        Me.DetailCell3.StylePriority.UseTextAlignment = False
        Me.DetailCell3.Text = "xrTableCell1_13"
        Me.DetailCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell3.Weight = 0.19049920512501994R
        '
        'GroupCell4
        '
        Me.GroupCell4.CanGrow = False
        Me.GroupCell4.Dpi = 254.0!
        Me.GroupCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[solbetor_brand]")})
        Me.GroupCell4.Name = "xrTableCell1_11"
        Me.GroupCell4.Text = "xrTableCell1_11"
        Me.GroupCell4.Weight = 0.19148209436296892R
        '
        'DetailCell4
        '
        Me.DetailCell4.CanGrow = False
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_qty]")})
        Me.DetailCell4.Name = "xrTableCell1_15"
        Me.DetailCell4.StylePriority.UseTextAlignment = False
        Me.DetailCell4.Text = "[co_qty]"
        Me.DetailCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell4.TextFormatString = "{0:0.00}"
        Me.DetailCell4.Weight = 0.20803730731035158R
        '
        'DetailCell5
        '
        Me.DetailCell5.CanGrow = False
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.DetailCell5.Name = "xrTableCell1_19"
        Me.DetailCell5.StylePriority.UseTextAlignment = False
        Me.DetailCell5.Text = "Item Code"
        Me.DetailCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell5.TextFormatString = "{0:0.00}"
        Me.DetailCell5.Weight = 0.21554672175613632R
        '
        'DetailCell6
        '
        Me.DetailCell6.CanGrow = False
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.DetailCell6.Name = "xrTableCell1_20"
        Me.DetailCell6.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:0.00}"
        XrSummary5.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.DetailCell6.Summary = XrSummary5
        Me.DetailCell6.Text = "xrTableCell1_20"
        Me.DetailCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell6.TextFormatString = "{0:0.00}"
        Me.DetailCell6.Weight = 0.20329742853319135R
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Tahoma", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(755.3553!, 64.68751!)
        Me.TitleLabel.Name = "XrTitle"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(993.5407!, 66.14587!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "COMMERCIAL ORDER FORM"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "User_Name"
        Me.StartDateParameter.Name = "User_Name"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "01/01/2007"
        Me.StartDateParameter.Visible = False
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "User Name Label"
        Me.EndDateParameter.Name = "User Name Label"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "01/01/2007"
        Me.EndDateParameter.Visible = False
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2435.376!, 11.83003!)
        Me.PageInfo.Name = "XrPageInfo11"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = "{0} / {1}"
        '
        'ComputedField
        '
        Me.ComputedField.Expression = "AddDays(Today(),-21)"
        Me.ComputedField.Name = "DateUpperLimit"
        '
        'RowBand
        '
        Me.RowBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.RowBand.Dpi = 254.0!
        Me.RowBand.HeightF = 51.72908!
        Me.RowBand.Name = "Detail"
        Me.RowBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.RowBand.StylePriority.UseBorders = False
        Me.RowBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BodyStyle
        '
        Me.BodyStyle.Name = "xrControlStyle1"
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo, Me.PageHeaderLabel1, Me.PageHeaderLabel2, Me.TitleLabel, Me.PageInfo})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 166.6876!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageHeaderLabel1
        '
        Me.PageHeaderLabel1.Dpi = 254.0!
        Me.PageHeaderLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Parameters.label_filter]")})
        Me.PageHeaderLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 11.83003!)
        Me.PageHeaderLabel1.Name = "lblProjectName"
        Me.PageHeaderLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabel1.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.PageHeaderLabel1.Text = "lblProjectName"
        Me.PageHeaderLabel1.TextFormatString = ""
        '
        'PageHeaderLabel2
        '
        Me.PageHeaderLabel2.Dpi = 254.0!
        Me.PageHeaderLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[st_domain]")})
        Me.PageHeaderLabel2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderLabel2.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 11.83003!)
        Me.PageHeaderLabel2.Name = "lbl_domain"
        Me.PageHeaderLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabel2.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.PageHeaderLabel2.StylePriority.UseFont = False
        Me.PageHeaderLabel2.Text = "lbl_domain"
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 63.4375!
        Me.BottomMargin.Name = "PageFooter"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel1, Me.GroupLabel2, Me.HeaderTable})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("co_supplier", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.HeightF = 254.0!
        Me.GroupHeader.Name = "GroupHeader2"
        '
        'GroupLabel1
        '
        Me.GroupLabel1.Dpi = 254.0!
        Me.GroupLabel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupLabel1.LocationFloat = New DevExpress.Utils.PointFloat(75.0687!, 25.00001!)
        Me.GroupLabel1.Name = "lblReportTitle"
        Me.GroupLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel1.SizeF = New System.Drawing.SizeF(148.1666!, 52.91667!)
        Me.GroupLabel1.StylePriority.UseFont = False
        Me.GroupLabel1.Text = "lblReportTitle"
        '
        'GroupLabel2
        '
        Me.GroupLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupLabel2.Dpi = 254.0!
        Me.GroupLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_supplier]")})
        Me.GroupLabel2.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupLabel2.LocationFloat = New DevExpress.Utils.PointFloat(233.742!, 25.00001!)
        Me.GroupLabel2.Name = "xrLabel1"
        Me.GroupLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel2.SizeF = New System.Drawing.SizeF(1074.208!, 52.91666!)
        Me.GroupLabel2.StylePriority.UseBorders = False
        Me.GroupLabel2.StylePriority.UseFont = False
        Me.GroupLabel2.Text = "xrLabel1"
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterValue1, Me.FooterValue2, Me.PageLine, Me.HeaderLabel3, Me.HeaderLabel4})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 129.6458!
        Me.GroupFooter.Name = "GroupFooter1"
        '
        'FooterValue1
        '
        Me.FooterValue1.BackColor = System.Drawing.Color.LightGray
        Me.FooterValue1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterValue1.Dpi = 254.0!
        Me.FooterValue1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_currency]")})
        Me.FooterValue1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.FooterValue1.LocationFloat = New DevExpress.Utils.PointFloat(2097.115!, 25.00001!)
        Me.FooterValue1.Name = "lblTotal_Amount_VAT_Excl_6"
        Me.FooterValue1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterValue1.SizeF = New System.Drawing.SizeF(228.5061!, 62.31249!)
        Me.FooterValue1.StylePriority.UseBackColor = False
        Me.FooterValue1.StylePriority.UseBorders = False
        Me.FooterValue1.StylePriority.UseFont = False
        Me.FooterValue1.StylePriority.UseTextAlignment = False
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterValue1.Summary = XrSummary6
        Me.FooterValue1.Text = "lblTotal_Amount_VAT_Excl_6"
        Me.FooterValue1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterValue1.TextFormatString = "{0:0.00}"
        '
        'FooterValue2
        '
        Me.FooterValue2.Dpi = 254.0!
        Me.FooterValue2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterValue2.LocationFloat = New DevExpress.Utils.PointFloat(1747.885!, 25.00001!)
        Me.FooterValue2.Name = "xrLabel14"
        Me.FooterValue2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterValue2.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.FooterValue2.StylePriority.UseFont = False
        Me.FooterValue2.Text = "AMOUNT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "EXCL VAT"
        '
        'PageLine
        '
        Me.PageLine.Dpi = 254.0!
        Me.PageLine.LocationFloat = New DevExpress.Utils.PointFloat(1725.677!, 8.395805!)
        Me.PageLine.Name = "xrLine1"
        Me.PageLine.SizeF = New System.Drawing.SizeF(1060.0!, 5.291664!)
        '
        'HeaderLabel3
        '
        Me.HeaderLabel3.BackColor = System.Drawing.Color.LightGray
        Me.HeaderLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLabel3.Dpi = 254.0!
        Me.HeaderLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[st_project_currency]")})
        Me.HeaderLabel3.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.HeaderLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2562.377!, 25.00001!)
        Me.HeaderLabel3.Name = "xrLabel2"
        Me.HeaderLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel3.SizeF = New System.Drawing.SizeF(223.3!, 62.31249!)
        Me.HeaderLabel3.StylePriority.UseBackColor = False
        Me.HeaderLabel3.StylePriority.UseBorders = False
        Me.HeaderLabel3.StylePriority.UseFont = False
        Me.HeaderLabel3.StylePriority.UseTextAlignment = False
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.HeaderLabel3.Summary = XrSummary7
        Me.HeaderLabel3.Text = "xrLabel2"
        Me.HeaderLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderLabel3.TextFormatString = "{0:0.00}"
        '
        'HeaderLabel4
        '
        Me.HeaderLabel4.BackColor = System.Drawing.Color.LightGray
        Me.HeaderLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLabel4.Dpi = 254.0!
        Me.HeaderLabel4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[co_supp_name]")})
        Me.HeaderLabel4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.HeaderLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2325.622!, 25.00001!)
        Me.HeaderLabel4.Name = "xrLabel3"
        Me.HeaderLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel4.SizeF = New System.Drawing.SizeF(236.7549!, 62.31249!)
        Me.HeaderLabel4.StylePriority.UseBackColor = False
        Me.HeaderLabel4.StylePriority.UseBorders = False
        Me.HeaderLabel4.StylePriority.UseFont = False
        Me.HeaderLabel4.StylePriority.UseTextAlignment = False
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.HeaderLabel4.Summary = XrSummary8
        Me.HeaderLabel4.Text = "xrLabel3"
        Me.HeaderLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderLabel4.TextFormatString = "{0:0.00}"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2146.224!, 11.83003!)
        Me.PageNumberInfo.Name = "xraPrintDateText"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(203.7294!, 51.72916!)
        Me.PageNumberInfo.TextFormatString = "{0:dd/MM/yyyy HH:mm}"
        '
        'SalesSummaryReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.RowBand, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageHeader, Me.GroupHeader, Me.GroupFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.ComputedField})
        Me.DataMember = "CALL__RPT_SUPPLIER_Four_Options"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Invoice Detail"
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
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.BodyStyle})
        Me.Version = "14.1"
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ColumnCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents ColumnCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ColumnCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ComputedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents RowBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents BodyStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents GroupCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents FooterValue1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterValue2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents HeaderLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
