<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReport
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
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.SummaryCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AccentCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AccentCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AccentCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderTotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.WhiteCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TransparentCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TransparentCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FirstRangePanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.FromValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FromCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ToCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.TitleRightLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleMiddleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondRangePanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.SecondFromValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondStartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SecondFromCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondToValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SecondEndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SecondToCaptionLabel = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.DetailTable.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailTable.Name = "XrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2769.072!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.SummaryCell, Me.DateCell, Me.CodeCell, Me.NameCell, Me.QuantityCell, Me.TotalCell, Me.AccentCellOne, Me.AccentCellTwo, Me.AccentCellThree})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'SummaryCell
        '
        Me.SummaryCell.CanGrow = False
        Me.SummaryCell.Dpi = 254.0!
        Me.SummaryCell.Name = "XrTableCell1"
        Me.SummaryCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.SummaryCell.Summary = XrSummary1
        Me.SummaryCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell.Weight = 0.1039919797114225R
        '
        'DateCell
        '
        Me.DateCell.CanGrow = False
        Me.DateCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Custumer.[Name]")})
        Me.DateCell.Dpi = 254.0!
        Me.DateCell.Name = "XrTableCell2"
        Me.DateCell.StylePriority.UseTextAlignment = False
        Me.DateCell.Text = "XrTableCell10"
        Me.DateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DateCell.Weight = 0.28646152327923735R
        '
        'CodeCell
        '
        Me.CodeCell.CanGrow = False
        Me.CodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.DetSer")})
        Me.CodeCell.Dpi = 254.0!
        Me.CodeCell.Name = "XrTableCell3"
        Me.CodeCell.Text = "XrTableCell3"
        Me.CodeCell.Weight = 0.8190015891009839R
        '
        'NameCell
        '
        Me.NameCell.CanGrow = False
        Me.NameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.Miktar", ChrW(48) & "{0:n2}")})
        Me.NameCell.Dpi = 254.0!
        Me.NameCell.Name = "XrTableCell5"
        Me.NameCell.StylePriority.UseTextAlignment = False
        Me.NameCell.Text = "XrTableCell5"
        Me.NameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NameCell.Weight = 0.3125827290575968R
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.BirimFiy", ChrW(48) & "{0:n2}")})
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = "XrTableCell8"
        Me.QuantityCell.StylePriority.UseTextAlignment = False
        Me.QuantityCell.Text = "XrTableCell8"
        Me.QuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.QuantityCell.Weight = 0.3068884573106288R
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.Toplam", ChrW(48) & "{0:n2}")})
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = "XrTableCell9"
        Me.TotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = ChrW(48) & "{0:n2}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        Me.TotalCell.Summary = XrSummary2
        Me.TotalCell.Text = "XrTableCell9"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.3133801229522269R
        '
        'AccentCellOne
        '
        Me.AccentCellOne.BackColor = System.Drawing.Color.LightGray
        Me.AccentCellOne.CanGrow = False
        Me.AccentCellOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.KdvOran", ChrW(48) & "{0:n2}")})
        Me.AccentCellOne.Dpi = 254.0!
        Me.AccentCellOne.Name = "XrTableCell14"
        Me.AccentCellOne.StylePriority.UseBackColor = False
        Me.AccentCellOne.StylePriority.UseTextAlignment = False
        Me.AccentCellOne.Text = "XrTableCell14"
        Me.AccentCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.AccentCellOne.Weight = 0.3109505531800836R
        '
        'AccentCellTwo
        '
        Me.AccentCellTwo.BackColor = System.Drawing.Color.LightGray
        Me.AccentCellTwo.CanGrow = False
        Me.AccentCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.Birim", ChrW(48) & "{0:n2}")})
        Me.AccentCellTwo.Dpi = 254.0!
        Me.AccentCellTwo.Name = "XrTableCell10"
        Me.AccentCellTwo.StylePriority.UseBackColor = False
        Me.AccentCellTwo.StylePriority.UseTextAlignment = False
        Me.AccentCellTwo.Text = "XrTableCell10"
        Me.AccentCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.AccentCellTwo.Weight = 0.31095068949595184R
        '
        'AccentCellThree
        '
        Me.AccentCellThree.BackColor = System.Drawing.Color.LightGray
        Me.AccentCellThree.CanGrow = False
        Me.AccentCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Fatura.KdvTuru", ChrW(48) & "{0:n2}")})
        Me.AccentCellThree.Dpi = 254.0!
        Me.AccentCellThree.Name = "XrTableCell11"
        Me.AccentCellThree.StylePriority.UseBackColor = False
        Me.AccentCellThree.StylePriority.UseTextAlignment = False
        Me.AccentCellThree.Text = "XrTableCell11"
        Me.AccentCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.AccentCellThree.Weight = 0.3109501472414542R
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
        Me.ReportHeaderBand.StylePriority.UseTextAlignment = False
        Me.ReportHeaderBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 0.0!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 25.00001!)
        Me.TitleLabel.Name = "XrLabel2"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1169.458!, 66.14585!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "ÖDEME PLANI"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 121.7084!)
        Me.HeaderTable.Name = "XrTable2"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2769.072!, 108.4791!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCodeCell, Me.HeaderNameCell, Me.HeaderQuantityCell, Me.HeaderPriceCell, Me.HeaderAmountCell, Me.HeaderTotalCell, Me.WhiteCell, Me.TransparentCellOne, Me.TransparentCellTwo})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow2"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCodeCell
        '
        Me.HeaderCodeCell.CanGrow = False
        Me.HeaderCodeCell.Dpi = 254.0!
        Me.HeaderCodeCell.Name = "XrTableCell19"
        Me.HeaderCodeCell.StylePriority.UseTextAlignment = False
        Me.HeaderCodeCell.Text = "Sira"
        Me.HeaderCodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCodeCell.Weight = 0.10892779962988045R
        '
        'HeaderNameCell
        '
        Me.HeaderNameCell.CanGrow = False
        Me.HeaderNameCell.Dpi = 254.0!
        Me.HeaderNameCell.Multiline = True
        Me.HeaderNameCell.Name = "XrTableCell20"
        Me.HeaderNameCell.Text = "Müsteri Adi"
        Me.HeaderNameCell.Weight = 0.29262925763484815R
        '
        'HeaderQuantityCell
        '
        Me.HeaderQuantityCell.CanGrow = False
        Me.HeaderQuantityCell.Dpi = 254.0!
        Me.HeaderQuantityCell.Name = "XrTableCell21"
        Me.HeaderQuantityCell.Text = "Açiklama"
        Me.HeaderQuantityCell.Weight = 0.8422920007017525R
        '
        'HeaderPriceCell
        '
        Me.HeaderPriceCell.CanGrow = False
        Me.HeaderPriceCell.Dpi = 254.0!
        Me.HeaderPriceCell.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderPriceCell.Name = "XrTableCell25"
        Me.HeaderPriceCell.StylePriority.UseFont = False
        Me.HeaderPriceCell.StylePriority.UseTextAlignment = False
        Me.HeaderPriceCell.Text = "Miktar"
        Me.HeaderPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderPriceCell.Weight = 0.319793065859224R
        '
        'HeaderAmountCell
        '
        Me.HeaderAmountCell.CanGrow = False
        Me.HeaderAmountCell.Dpi = 254.0!
        Me.HeaderAmountCell.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderAmountCell.Name = "XrTableCell26"
        Me.HeaderAmountCell.StylePriority.UseFont = False
        Me.HeaderAmountCell.StylePriority.UseTextAlignment = False
        Me.HeaderAmountCell.Text = "Fiyat"
        Me.HeaderAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderAmountCell.Weight = 0.31979309427265734R
        '
        'HeaderTotalCell
        '
        Me.HeaderTotalCell.CanGrow = False
        Me.HeaderTotalCell.Dpi = 254.0!
        Me.HeaderTotalCell.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTotalCell.Name = "XrTableCell27"
        Me.HeaderTotalCell.StylePriority.UseFont = False
        Me.HeaderTotalCell.StylePriority.UseTextAlignment = False
        Me.HeaderTotalCell.Text = "Tutar"
        Me.HeaderTotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderTotalCell.Weight = 0.319793074170349R
        '
        'WhiteCell
        '
        Me.WhiteCell.BackColor = System.Drawing.Color.White
        Me.WhiteCell.CanGrow = False
        Me.WhiteCell.Dpi = 254.0!
        Me.WhiteCell.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.WhiteCell.Name = "XrTableCell28"
        Me.WhiteCell.StylePriority.UseBackColor = False
        Me.WhiteCell.StylePriority.UseFont = False
        Me.WhiteCell.StylePriority.UseTextAlignment = False
        Me.WhiteCell.Text = "KDV %"
        Me.WhiteCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.WhiteCell.Weight = 0.31979308531750683R
        '
        'TransparentCellOne
        '
        Me.TransparentCellOne.BackColor = System.Drawing.Color.Transparent
        Me.TransparentCellOne.CanGrow = False
        Me.TransparentCellOne.Dpi = 254.0!
        Me.TransparentCellOne.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TransparentCellOne.Name = "XrTableCell29"
        Me.TransparentCellOne.StylePriority.UseBackColor = False
        Me.TransparentCellOne.StylePriority.UseFont = False
        Me.TransparentCellOne.StylePriority.UseTextAlignment = False
        Me.TransparentCellOne.Text = "KDV"
        Me.TransparentCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TransparentCellOne.Weight = 0.31979308217741576R
        '
        'TransparentCellTwo
        '
        Me.TransparentCellTwo.BackColor = System.Drawing.Color.Transparent
        Me.TransparentCellTwo.CanGrow = False
        Me.TransparentCellTwo.Dpi = 254.0!
        Me.TransparentCellTwo.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TransparentCellTwo.Name = "XrTableCell30"
        Me.TransparentCellTwo.StylePriority.UseBackColor = False
        Me.TransparentCellTwo.StylePriority.UseFont = False
        Me.TransparentCellTwo.StylePriority.UseTextAlignment = False
        Me.TransparentCellTwo.Text = "Toplam"
        Me.TransparentCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TransparentCellTwo.Weight = 0.3197932041687943R
        '
        'FirstRangePanel
        '
        Me.FirstRangePanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FirstRangePanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FromValueLabel, Me.FromCaptionLabel, Me.ToValueLabel, Me.ToCaptionLabel})
        Me.FirstRangePanel.Dpi = 254.0!
        Me.FirstRangePanel.LocationFloat = New DevExpress.Utils.PointFloat(1169.458!, 50.27087!)
        Me.FirstRangePanel.Name = "XrPanel1"
        Me.FirstRangePanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.FirstRangePanel.StylePriority.UseBorders = False
        '
        'FromValueLabel
        '
        Me.FromValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromValueLabel.CanGrow = False
        Me.FromValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "{0:D}")})
        Me.FromValueLabel.Dpi = 254.0!
        Me.FromValueLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.FromValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.FromValueLabel.Name = "XrLabel7"
        Me.FromValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromValueLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.FromValueLabel.StylePriority.UseBorders = False
        Me.FromValueLabel.StylePriority.UseFont = False
        Me.FromValueLabel.Text = "XrLabel2"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "Parameter1"
        Me.StartDateParameter.Name = "Tarih3"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = ""
        Me.StartDateParameter.Visible = False
        '
        'FromCaptionLabel
        '
        Me.FromCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromCaptionLabel.Dpi = 254.0!
        Me.FromCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.FromCaptionLabel.Name = "XrLabel6"
        Me.FromCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FromCaptionLabel.StylePriority.UseBorders = False
        Me.FromCaptionLabel.Text = "Tarih"
        '
        'ToValueLabel
        '
        Me.ToValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToValueLabel.CanGrow = False
        Me.ToValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "{0:D}")})
        Me.ToValueLabel.Dpi = 254.0!
        Me.ToValueLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.ToValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ToValueLabel.Name = "XrLabel4"
        Me.ToValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToValueLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ToValueLabel.StylePriority.UseBorders = False
        Me.ToValueLabel.StylePriority.UseFont = False
        Me.ToValueLabel.Text = "XrLabel4"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "Parameter2"
        Me.EndDateParameter.Name = "Tarih4"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = ""
        Me.EndDateParameter.Visible = False
        '
        'ToCaptionLabel
        '
        Me.ToCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToCaptionLabel.Dpi = 254.0!
        Me.ToCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ToCaptionLabel.Name = "XrLabel3"
        Me.ToCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ToCaptionLabel.StylePriority.UseBorders = False
        Me.ToCaptionLabel.Text = "Vade"
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 80.83333!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Format = "Sayfa {0} / {1}"
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageNumberInfo.Name = "XrPageInfo1"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = "Style1"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleRightLabel, Me.TitleMiddleLabel, Me.SecondRangePanel, Me.TitleLabel, Me.FirstRangePanel, Me.HeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 230.1875!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'TitleRightLabel
        '
        Me.TitleRightLabel.Dpi = 254.0!
        Me.TitleRightLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TitleRightLabel.LocationFloat = New DevExpress.Utils.PointFloat(2182.156!, 5.291667!)
        Me.TitleRightLabel.Name = "XrLabel10"
        Me.TitleRightLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleRightLabel.SizeF = New System.Drawing.SizeF(351.8958!, 44.97921!)
        Me.TitleRightLabel.StylePriority.UseFont = False
        Me.TitleRightLabel.Text = "Cari No : CR17"
        '
        'TitleMiddleLabel
        '
        Me.TitleMiddleLabel.Dpi = 254.0!
        Me.TitleMiddleLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.TitleMiddleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1370.542!, 5.291667!)
        Me.TitleMiddleLabel.Name = "XrLabel1"
        Me.TitleMiddleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleMiddleLabel.SizeF = New System.Drawing.SizeF(278.5302!, 44.97921!)
        Me.TitleMiddleLabel.StylePriority.UseFont = False
        Me.TitleMiddleLabel.Text = "Vade Tarihi : 01.01.2021"
        '
        'SecondRangePanel
        '
        Me.SecondRangePanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SecondRangePanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SecondFromValueLabel, Me.SecondFromCaptionLabel, Me.SecondToValueLabel, Me.SecondToCaptionLabel})
        Me.SecondRangePanel.Dpi = 254.0!
        Me.SecondRangePanel.LocationFloat = New DevExpress.Utils.PointFloat(2023.188!, 50.27087!)
        Me.SecondRangePanel.Name = "XrPanel2"
        Me.SecondRangePanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.SecondRangePanel.StylePriority.UseBorders = False
        '
        'SecondFromValueLabel
        '
        Me.SecondFromValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SecondFromValueLabel.CanGrow = False
        Me.SecondFromValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.SecondStartDateParameter, "Text", "{0:D}")})
        Me.SecondFromValueLabel.Dpi = 254.0!
        Me.SecondFromValueLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.SecondFromValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.SecondFromValueLabel.Name = "XrLabel8"
        Me.SecondFromValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondFromValueLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.SecondFromValueLabel.StylePriority.UseBorders = False
        Me.SecondFromValueLabel.StylePriority.UseFont = False
        Me.SecondFromValueLabel.Text = "XrLabel8"
        '
        'SecondStartDateParameter
        '
        Me.SecondStartDateParameter.Description = "Parameter1"
        Me.SecondStartDateParameter.Name = "Tarih1"
        Me.SecondStartDateParameter.Type = GetType(Date)
        Me.SecondStartDateParameter.ValueInfo = "2021-02-05"
        Me.SecondStartDateParameter.Visible = False
        '
        'SecondFromCaptionLabel
        '
        Me.SecondFromCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SecondFromCaptionLabel.Dpi = 254.0!
        Me.SecondFromCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.SecondFromCaptionLabel.Name = "XrLabel9"
        Me.SecondFromCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondFromCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.SecondFromCaptionLabel.StylePriority.UseBorders = False
        Me.SecondFromCaptionLabel.Text = "Tarih"
        '
        'SecondToValueLabel
        '
        Me.SecondToValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SecondToValueLabel.CanGrow = False
        Me.SecondToValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.SecondEndDateParameter, "Text", "{0:D}")})
        Me.SecondToValueLabel.Dpi = 254.0!
        Me.SecondToValueLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.SecondToValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.SecondToValueLabel.Name = "XrLabel11"
        Me.SecondToValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondToValueLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.SecondToValueLabel.StylePriority.UseBorders = False
        Me.SecondToValueLabel.StylePriority.UseFont = False
        Me.SecondToValueLabel.Text = "XrLabel11"
        '
        'SecondEndDateParameter
        '
        Me.SecondEndDateParameter.Description = "Parameter2"
        Me.SecondEndDateParameter.Name = "Tarih2"
        Me.SecondEndDateParameter.Type = GetType(Date)
        Me.SecondEndDateParameter.ValueInfo = "2021-02-05"
        Me.SecondEndDateParameter.Visible = False
        '
        'SecondToCaptionLabel
        '
        Me.SecondToCaptionLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.SecondToCaptionLabel.Dpi = 254.0!
        Me.SecondToCaptionLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.SecondToCaptionLabel.Name = "XrLabel5"
        Me.SecondToCaptionLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SecondToCaptionLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.SecondToCaptionLabel.StylePriority.UseBorders = False
        Me.SecondToCaptionLabel.Text = "Vade"
        '
        'DateRangeReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Ödeme Planı"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter, Me.SecondStartDateParameter, Me.SecondEndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "20.2"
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
    Friend WithEvents SummaryCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderPriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents ToCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents FromCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FromValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents FirstRangePanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents AccentCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents AccentCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents AccentCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents WhiteCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TransparentCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TransparentCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SecondRangePanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents SecondFromValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondStartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SecondFromCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondToValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SecondEndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SecondToCaptionLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleRightLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleMiddleLabel As DevExpress.XtraReports.UI.XRLabel
End Class
