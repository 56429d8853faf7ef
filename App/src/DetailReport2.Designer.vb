<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DetailReport2
	Inherits DevExpress.XtraReports.UI.XtraReport

	'XtraReport overrides dispose method to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso (Not components Is Nothing) Then
			components.Dispose
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Report Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Report Designer
	'It can be modified using the Report Designer.  
	'Do not modify it using the Code Editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetailReport2))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.CaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SeparatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me.CountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.TitleParameter = New DevExpress.XtraReports.Parameters.Parameter()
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
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(66.146!, 0!)
        Me.DetailTable.Name = "XrTable2"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2671.906!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.DateCell, Me.CodeCell, Me.NameCell, Me.DescriptionCell, Me.QuantityCell, Me.TotalCell})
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
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.RowNumberCell.Summary = XrSummary1
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.1039919797114225R
        '
        'DateCell
        '
        Me.DateCell.CanGrow = False
        Me.DateCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "qcraxamle.sku")})
        Me.DateCell.Dpi = 254.0!
        Me.DateCell.Name = "XrTableCell2"
        Me.DateCell.StylePriority.UseTextAlignment = False
        Me.DateCell.Text = "XrTableCell2"
        Me.DateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.DateCell.Weight = 0.2819877931324245R
        '
        'CodeCell
        '
        Me.CodeCell.CanGrow = False
        Me.CodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "qcraxamle.Qty")})
        Me.CodeCell.Dpi = 254.0!
        Me.CodeCell.Name = "XrTableCell3"
        Me.CodeCell.Text = "XrTableCell3"
        Me.CodeCell.Weight = 0.9846705819144227R
        '
        'NameCell
        '
        Me.NameCell.CanGrow = False
        Me.NameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Category", " ${0}")})
        Me.NameCell.Dpi = 254.0!
        Me.NameCell.Name = "XrTableCell4"
        Me.NameCell.StylePriority.UseTextAlignment = False
        Me.NameCell.Text = "XrTableCell4"
        Me.NameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NameCell.Weight = 0.26338324043900885R
        '
        'DescriptionCell
        '
        Me.DescriptionCell.CanGrow = False
        Me.DescriptionCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "QtyminMode", " {0}")})
        Me.DescriptionCell.Dpi = 254.0!
        Me.DescriptionCell.Name = "XrTableCell5"
        Me.DescriptionCell.StylePriority.UseTextAlignment = False
        Me.DescriptionCell.Text = "XrTableCell5"
        Me.DescriptionCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DescriptionCell.Weight = 0.29258754431404393R
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "QtyMaxMode", " {0}")})
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = "XrTableCell6"
        Me.QuantityCell.StylePriority.UseTextAlignment = False
        Me.QuantityCell.Text = "XrTableCell6"
        Me.QuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.QuantityCell.Weight = 0.2886310582777693R
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "QtyLastMode", " {0}")})
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = "XrTableCell7"
        Me.TotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = " {0}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.TotalCell.Summary = XrSummary2
        Me.TotalCell.Text = "XrTableCell7"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.3112543907292022R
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
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CaptionLabel, Me.ValueLabel, Me.SeparatorLine, Me.CountLabel, Me.TotalLabel})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 156.1042!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Dpi = 254.0!
        Me.CaptionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(1443.615!, 41.60421!)
        Me.CaptionLabel.Name = "XrLabel2"
        Me.CaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CaptionLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.CaptionLabel.StylePriority.UseFont = False
        Me.CaptionLabel.Text = "XrLabel2"
        '
        'ValueLabel
        '
        Me.ValueLabel.BackColor = System.Drawing.Color.LightGray
        Me.ValueLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "QtyLastMode")})
        Me.ValueLabel.Dpi = 254.0!
        Me.ValueLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(2408.885!, 41.60421!)
        Me.ValueLabel.Name = "XrLabel10"
        Me.ValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel.SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.ValueLabel.StylePriority.UseBackColor = False
        Me.ValueLabel.StylePriority.UseBorders = False
        Me.ValueLabel.StylePriority.UseFont = False
        Me.ValueLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = " {0}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ValueLabel.Summary = XrSummary3
        Me.ValueLabel.Text = "XrLabel10"
        Me.ValueLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SeparatorLine
        '
        Me.SeparatorLine.Dpi = 254.0!
        Me.SeparatorLine.LineWidth = 3
        Me.SeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(1774.344!, 23.08338!)
        Me.SeparatorLine.Name = "XrLine1"
        Me.SeparatorLine.SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.LightGray
        Me.CountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "QtyMaxMode")})
        Me.CountLabel.Dpi = 254.0!
        Me.CountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2103.644!, 41.60421!)
        Me.CountLabel.Name = "XrLabel7"
        Me.CountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CountLabel.SizeF = New System.Drawing.SizeF(304.5!, 62.31249!)
        Me.CountLabel.StylePriority.UseBackColor = False
        Me.CountLabel.StylePriority.UseBorders = False
        Me.CountLabel.StylePriority.UseFont = False
        Me.CountLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = " {0}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.CountLabel.Summary = XrSummary4
        Me.CountLabel.Text = "XrLabel7"
        Me.CountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "QtyminMode")})
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1794.218!, 41.60421!)
        Me.TotalLabel.Name = "XrLabel3"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.TotalLabel.StylePriority.UseBackColor = False
        Me.TotalLabel.StylePriority.UseBorders = False
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = " {0}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabel.Summary = XrSummary5
        Me.TotalLabel.Text = "XrLabel3"
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TitleLabel
        '
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.TitleParameter, "Text", String.Empty)})
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(902.2732!, 25.00001!)
        Me.TitleLabel.Name = "XrLabel1"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(891.9442!, 66.14585!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "XrLabel10"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(66.146!, 174.6251!)
        Me.HeaderTable.Name = "XrTable3"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2671.906!, 60.8541!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell7, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow2"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "XrTableCell20"
        Me.HeaderCell1.Text = "XrTableCell20"
        Me.HeaderCell1.Weight = 0.10892779962988045R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "XrTableCell21"
        Me.HeaderCell2.Text = "panikleme"
        Me.HeaderCell2.Weight = 0.2985185152919542R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = "XrTableCell22"
        Me.HeaderCell3.Text = "panikleme"
        Me.HeaderCell3.Weight = 1.039433884843113R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Name = "XrTableCell23"
        Me.HeaderCell7.StylePriority.UseTextAlignment = False
        Me.HeaderCell7.Text = "XrTableCell21"
        Me.HeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell7.Weight = 0.2780312774432954R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "XrTableCell24"
        Me.HeaderCell4.StylePriority.UseTextAlignment = False
        Me.HeaderCell4.Text = "{0.}"
        Me.HeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell4.Weight = 0.30886031388726287R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = "XrTableCell25"
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = "{0}"
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell5.Weight = 0.3046835112604364R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Name = "XrTableCell26"
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.Text = "$.0"
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell6.Weight = 0.32856482557080835R
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "ModelKarlariAvg"
        Me.StartDateParameter.Name = "ModelKarlariAvg"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.Visible = False
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "ModelQtyAvg"
        Me.EndDateParameter.Name = "ModelQtyAvg"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.Visible = False
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 78.18749!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "{0:dd/MM/yyyy HH:mm:ss}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "XrControlStyle1"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.HeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 235.4792!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'TitleParameter
        '
        Me.TitleParameter.Name = "GetCurrentColumnValue1"
        Me.TitleParameter.Visible = False
        '
        'DetailReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "modelkarlari"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2101
        Me.PageWidth = 2969
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter, Me.TitleParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "15.1"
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
    Friend WithEvents DateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents NameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleParameter As DevExpress.XtraReports.Parameters.Parameter
End Class
