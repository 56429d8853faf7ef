''' <summary>
''' Items are grouped by DBT_IDEsterno in ascending order. Every group-footer summary runs per
''' group, so the totals, the discount average and the row numbers restart with each record. The
''' page is 2970 by 2100 in tenths of a millimetre, which is landscape A4.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class GroupedReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing unless the designer added a component that needs a container,
        ' hence the check.
        If disposing AndAlso (components IsNot Nothing) Then
            ' Runs only when disposing is True, because during finalization the contained
            ' components may already have been collected.
            components.Dispose()
        End If
        ' The base call runs for both disposing and finalizing, so the report's own cleanup is
        ' never skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the report Designer
    'You can modify it using the report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary9 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary19 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedReport3))
        Me.TitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ExpressionField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupTitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowCodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.HeaderDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.RowPriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AddressLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.AddressPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.CityLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ZipLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.FooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.TotalAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.GroupNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.NameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PriceLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.RowAmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SeparatorLine = New DevExpress.XtraReports.UI.XRLine()
        Me.DisplayNameField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit
        '
        'TitleCell
        '
        Me.TitleCell.CanGrow = false
        Me.TitleCell.Dpi = 254!
        Me.TitleCell.Font = New System.Drawing.Font("Times New Roman", 10!, System.Drawing.FontStyle.Bold)
        Me.TitleCell.Name = "XrTableCell1"
        Me.TitleCell.StylePriority.UseFont = false
        Me.TitleCell.StylePriority.UseTextAlignment = false
        Me.TitleCell.Text = "Sec"
        Me.TitleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TitleCell.Weight = 0.19680131794813902R
        '
        'ExpressionField
        '
        Me.ExpressionField.Expression = "[DBB_AllowNeg] "
        Me.ExpressionField.Name = "CalculatedField1"
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254!
        Me.DetailBand.HeightF = 54.37491!
        Me.DetailBand.KeepTogether = true
        Me.DetailBand.Name = "DetailBand1"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom),DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(23.02322!, 0!)
        Me.DetailTable.Name = "XrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2736.417!, 54.37491!)
        Me.DetailTable.StylePriority.UseBorders = false
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupTitleCell, Me.NameCell, Me.RowCodeCell, Me.CodeCell, Me.QuantityCell, Me.PriceCell, Me.RowQuantityCell, Me.AmountCell, Me.TotalCell})
        Me.DetailRow.Dpi = 254!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1R
        '
        'GroupTitleCell
        '
        Me.GroupTitleCell.CanGrow = false
        Me.GroupTitleCell.Dpi = 254!
        Me.GroupTitleCell.Name = "XrTableCell17"
        Me.GroupTitleCell.StylePriority.UseTextAlignment = false
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupTitleCell.Summary = XrSummary3
        Me.GroupTitleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupTitleCell.Weight = 0.1039919797114225R
        '
        'NameCell
        '
        Me.NameCell.CanGrow = false
        Me.NameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Codice")})
        Me.NameCell.Dpi = 254!
        Me.NameCell.Name = "XrTableCell8"
        Me.NameCell.StylePriority.UseTextAlignment = false
        Me.NameCell.Text = "XrTableCell21"
        Me.NameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.NameCell.Weight = 0.8323203215230426R
        '
        'RowCodeCell
        '
        Me.RowCodeCell.CanGrow = false
        Me.RowCodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Unita")})
        Me.RowCodeCell.Dpi = 254!
        Me.RowCodeCell.Name = "XrTableCell21"
        Me.RowCodeCell.StylePriority.UseTextAlignment = false
        Me.RowCodeCell.Text = "XrTableCell21"
        Me.RowCodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowCodeCell.Weight = 0.21350814250867378R
        '
        'CodeCell
        '
        Me.CodeCell.CanGrow = false
        Me.CodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Descrizione", "{0:#,##0.#}")})
        Me.CodeCell.Dpi = 254!
        Me.CodeCell.Name = "XrTableCell5"
        Me.CodeCell.StylePriority.UseTextAlignment = false
        Me.CodeCell.Text = "XrTableCell5"
        Me.CodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.CodeCell.Weight = 0.2022724949846158R
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = false
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Quantita", "{0:#,##0.#}")})
        Me.QuantityCell.Dpi = 254!
        Me.QuantityCell.Name = "XrTableCell19"
        Me.QuantityCell.StylePriority.UseTextAlignment = false
        Me.QuantityCell.Text = "0"
        Me.QuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.QuantityCell.Weight = 0.1759020908011273R
        '
        'PriceCell
        '
        Me.PriceCell.CanGrow = false
        Me.PriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Unitario", "{0:#,##0.00}")})
        Me.PriceCell.Dpi = 254!
        Me.PriceCell.Name = "XrTableCell18"
        Me.PriceCell.StylePriority.UseTextAlignment = false
        Me.PriceCell.Text = "XrTableCell12"
        Me.PriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PriceCell.Weight = 0.18788369281990894R
        '
        'RowQuantityCell
        '
        Me.RowQuantityCell.CanGrow = false
        Me.RowQuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Sconto", "{0:#,##0.00}")})
        Me.RowQuantityCell.Dpi = 254!
        Me.RowQuantityCell.Name = "XrTableCell26"
        Me.RowQuantityCell.StylePriority.UseTextAlignment = false
        Me.RowQuantityCell.Text = "XrTableCell26"
        Me.RowQuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.RowQuantityCell.Weight = 0.3001697346128184R
        '
        'AmountCell
        '
        Me.AmountCell.CanGrow = false
        Me.AmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Importo", "{0:#,##0.00}")})
        Me.AmountCell.Dpi = 254!
        Me.AmountCell.Name = "XrTableCell64"
        Me.AmountCell.StylePriority.UseTextAlignment = false
        Me.AmountCell.Text = "0,00"
        Me.AmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.AmountCell.Weight = 0.2426053014369151R
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = false
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_IvaValore", "{0:#,##0.00}")})
        Me.TotalCell.Dpi = 254!
        Me.TotalCell.Name = "XrTableCell2"
        Me.TotalCell.StylePriority.UseTextAlignment = false
        Me.TotalCell.Text = "0,00"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.22196170380879632R
        '
        'HeaderLabel
        '
        Me.HeaderLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.HeaderLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.HeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_IvaValore")})
        Me.HeaderLabel.Dpi = 254!
        Me.HeaderLabel.Font = New System.Drawing.Font("Times New Roman", 10!)
        Me.HeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(2517.505!, 0!)
        Me.HeaderLabel.Name = "XrLabel1"
        Me.HeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.HeaderLabel.SizeF = New System.Drawing.SizeF(241.3716!, 62.31249!)
        Me.HeaderLabel.StylePriority.UseBackColor = false
        Me.HeaderLabel.StylePriority.UseBorders = false
        Me.HeaderLabel.StylePriority.UseFont = false
        Me.HeaderLabel.StylePriority.UseTextAlignment = false
        XrSummary4.FormatString = "{0:#,##0.00}"
        XrSummary4.IgnoreNullValues = true
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.HeaderLabel.Summary = XrSummary4
        Me.HeaderLabel.Text = "XrLabel1"
        Me.HeaderLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254!
        Me.ReportHeaderBand.Expanded = false
        Me.ReportHeaderBand.HeightF = 0!
        Me.ReportHeaderBand.Name = "ReportHeaderBand1"
        '
        'HeaderDateCell
        '
        Me.HeaderDateCell.CanGrow = false
        Me.HeaderDateCell.Dpi = 254!
        Me.HeaderDateCell.Font = New System.Drawing.Font("Times New Roman", 10!, System.Drawing.FontStyle.Bold)
        Me.HeaderDateCell.Name = "XrTableCell20"
        Me.HeaderDateCell.StylePriority.UseFont = false
        Me.HeaderDateCell.StylePriority.UseTextAlignment = false
        Me.HeaderDateCell.Text = "Pagina"
        Me.HeaderDateCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderDateCell.Weight = 0.21187327431284247R
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254!
        Me.PageInfo.Format = "{0} / {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2425.503!, 11.99999!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(333.3735!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = false
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'PageNumberCell
        '
        Me.PageNumberCell.CanGrow = false
        Me.PageNumberCell.Dpi = 254!
        Me.PageNumberCell.Font = New System.Drawing.Font("Times New Roman", 10!, System.Drawing.FontStyle.Bold)
        Me.PageNumberCell.Name = "XrTableCell6"
        Me.PageNumberCell.StylePriority.UseFont = false
        Me.PageNumberCell.StylePriority.UseTextAlignment = false
        Me.PageNumberCell.Text = "Totale"
        Me.PageNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageNumberCell.Weight = 0.2324963269068969R
        '
        'SummaryLabel
        '
        Me.SummaryLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.SummaryLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Importo")})
        Me.SummaryLabel.Dpi = 254!
        Me.SummaryLabel.Font = New System.Drawing.Font("Times New Roman", 10!)
        Me.SummaryLabel.LocationFloat = New DevExpress.Utils.PointFloat(2249.882!, 0!)
        Me.SummaryLabel.Name = "XrLabel3"
        Me.SummaryLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.SummaryLabel.SizeF = New System.Drawing.SizeF(267.6228!, 62.31249!)
        Me.SummaryLabel.StylePriority.UseBackColor = false
        Me.SummaryLabel.StylePriority.UseBorders = false
        Me.SummaryLabel.StylePriority.UseFont = false
        Me.SummaryLabel.StylePriority.UseTextAlignment = false
        XrSummary9.FormatString = "{0:#,##0.00}"
        XrSummary9.IgnoreNullValues = true
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.SummaryLabel.Summary = XrSummary9
        Me.SummaryLabel.Text = "XrLabel3"
        Me.SummaryLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterRow
        '
        Me.FooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterCellOne, Me.FooterCellTwo, Me.RowNameCell, Me.HeaderDateCell, Me.FooterCellThree, Me.TitleCell, Me.RowPriceCell, Me.FooterCellFour, Me.PageNumberCell})
        Me.FooterRow.Dpi = 254!
        Me.FooterRow.Name = "XrTableRow2"
        Me.FooterRow.Weight = 0.7872338872146901R
        '
        'FooterCellOne
        '
        Me.FooterCellOne.CanGrow = false
        Me.FooterCellOne.Dpi = 254!
        Me.FooterCellOne.Name = "XrTableCell7"
        Me.FooterCellOne.StylePriority.UseTextAlignment = false
        Me.FooterCellOne.Text = "Nr"
        Me.FooterCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCellOne.Weight = 0.10892779962988045R
        '
        'FooterCellTwo
        '
        Me.FooterCellTwo.CanGrow = false
        Me.FooterCellTwo.Dpi = 254!
        Me.FooterCellTwo.Name = "XrTableCell23"
        Me.FooterCellTwo.Text = "Codice"
        Me.FooterCellTwo.Weight = 0.8718253108904945R
        '
        'RowNameCell
        '
        Me.RowNameCell.CanGrow = false
        Me.RowNameCell.Dpi = 254!
        Me.RowNameCell.Name = "XrTableCell10"
        Me.RowNameCell.StylePriority.UseTextAlignment = false
        Me.RowNameCell.Text = "Pezzi"
        Me.RowNameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNameCell.Weight = 0.22364152516264246R
        '
        'FooterCellThree
        '
        Me.FooterCellThree.CanGrow = false
        Me.FooterCellThree.Dpi = 254!
        Me.FooterCellThree.Font = New System.Drawing.Font("Times New Roman", 10!, System.Drawing.FontStyle.Bold)
        Me.FooterCellThree.Name = "XrTableCell11"
        Me.FooterCellThree.StylePriority.UseFont = false
        Me.FooterCellThree.StylePriority.UseTextAlignment = false
        Me.FooterCellThree.Text = "Prezzo"
        Me.FooterCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCellThree.Weight = 0.18425089444682685R
        '
        'RowPriceCell
        '
        Me.RowPriceCell.CanGrow = false
        Me.RowPriceCell.Dpi = 254!
        Me.RowPriceCell.Font = New System.Drawing.Font("Times New Roman", 10!, System.Drawing.FontStyle.Bold)
        Me.RowPriceCell.Name = "XrTableCell12"
        Me.RowPriceCell.StylePriority.UseFont = false
        Me.RowPriceCell.StylePriority.UseTextAlignment = false
        Me.RowPriceCell.Text = "Sconto"
        Me.RowPriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowPriceCell.Weight = 0.3144168390022317R
        '
        'FooterCellFour
        '
        Me.FooterCellFour.CanGrow = false
        Me.FooterCellFour.Dpi = 254!
        Me.FooterCellFour.Font = New System.Drawing.Font("Times New Roman", 10!, System.Drawing.FontStyle.Bold)
        Me.FooterCellFour.Name = "XrTableCell27"
        Me.FooterCellFour.StylePriority.UseFont = false
        Me.FooterCellFour.StylePriority.UseTextAlignment = false
        Me.FooterCellFour.Text = "Importo"
        Me.FooterCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCellFour.Weight = 0.25412089123273096R
        '
        'GroupLabel
        '
        Me.GroupLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBT_Descrizione")})
        Me.GroupLabel.Dpi = 254!
        Me.GroupLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161,Byte))
        Me.GroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00013!, 12!)
        Me.GroupLabel.Name = "XrLabel17"
        Me.GroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.GroupLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.GroupLabel.StylePriority.UseFont = false
        Me.GroupLabel.Text = "XrLabel17"
        '
        'AddressLabel
        '
        Me.AddressLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.AddressLabel.CanGrow = false
        Me.AddressLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "{0:dd/MM/yyyy}")})
        Me.AddressLabel.Dpi = 254!
        Me.AddressLabel.Font = New System.Drawing.Font("Times New Roman", 10!)
        Me.AddressLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.AddressLabel.Name = "XrLabel18"
        Me.AddressLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.AddressLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.AddressLabel.StylePriority.UseBorders = false
        Me.AddressLabel.StylePriority.UseFont = false
        Me.AddressLabel.Text = "XrLabel18"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "data"
        Me.StartDateParameter.Name = "data"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "25/09/2016"
        Me.StartDateParameter.Visible = false
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254!
        Me.TopMarginBand.HeightF = 48!
        Me.TopMarginBand.Name = "TopMarginBand1"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'AddressPanel
        '
        Me.AddressPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.AddressPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.AddressLabel, Me.CityLabel, Me.DateLabel, Me.ZipLabel})
        Me.AddressPanel.Dpi = 254!
        Me.AddressPanel.LocationFloat = New DevExpress.Utils.PointFloat(1553.104!, 67.50006!)
        Me.AddressPanel.Name = "XrPanel1"
        Me.AddressPanel.SizeF = New System.Drawing.SizeF(675.561!, 66.14584!)
        Me.AddressPanel.StylePriority.UseBorders = false
        '
        'CityLabel
        '
        Me.CityLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.CityLabel.Dpi = 254!
        Me.CityLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.CityLabel.Name = "XrLabel10"
        Me.CityLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.CityLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.CityLabel.StylePriority.UseBorders = false
        Me.CityLabel.Text = "Data Ins.:"
        '
        'DateLabel
        '
        Me.DateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateLabel.CanGrow = false
        Me.DateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "{0:dd/MM/yyyy}")})
        Me.DateLabel.Dpi = 254!
        Me.DateLabel.Font = New System.Drawing.Font("Times New Roman", 10!)
        Me.DateLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.DateLabel.Name = "XrLabel20"
        Me.DateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.DateLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.DateLabel.StylePriority.UseBorders = false
        Me.DateLabel.StylePriority.UseFont = false
        Me.DateLabel.Text = "XrLabel20"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "datadal"
        Me.EndDateParameter.Name = "datadal"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "25/09/2016"
        Me.EndDateParameter.Visible = false
        '
        'ZipLabel
        '
        Me.ZipLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ZipLabel.Dpi = 254!
        Me.ZipLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ZipLabel.Name = "XrLabel34"
        Me.ZipLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.ZipLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ZipLabel.StylePriority.UseBorders = false
        Me.ZipLabel.Text = "Ora:"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254!
        Me.ReportFooterBand.Expanded = false
        Me.ReportFooterBand.HeightF = 66.14584!
        Me.ReportFooterBand.Name = "ReportFooterBand1"
        '
        'FooterTotalLabel
        '
        Me.FooterTotalLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.FooterTotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.FooterTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Unitario")})
        Me.FooterTotalLabel.Dpi = 254!
        Me.FooterTotalLabel.Font = New System.Drawing.Font("Times New Roman", 10!)
        Me.FooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1705.022!, 0!)
        Me.FooterTotalLabel.Name = "XrLabel30"
        Me.FooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.FooterTotalLabel.SizeF = New System.Drawing.SizeF(207.2582!, 62.31249!)
        Me.FooterTotalLabel.StylePriority.UseBackColor = false
        Me.FooterTotalLabel.StylePriority.UseBorders = false
        Me.FooterTotalLabel.StylePriority.UseFont = false
        Me.FooterTotalLabel.StylePriority.UseTextAlignment = false
        XrSummary2.FormatString = "{0:#,##0.00}"
        XrSummary2.IgnoreNullValues = true
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterTotalLabel.Summary = XrSummary2
        Me.FooterTotalLabel.Text = "XrLabel30"
        Me.FooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageTitleLabel
        '
        Me.PageTitleLabel.Dpi = 254!
        Me.PageTitleLabel.Font = New System.Drawing.Font("Times New Roman", 12!, System.Drawing.FontStyle.Bold)
        Me.PageTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1386.356!, 0!)
        Me.PageTitleLabel.Name = "XrLabel11"
        Me.PageTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.PageTitleLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.PageTitleLabel.StylePriority.UseFont = false
        Me.PageTitleLabel.Text = "Documento"
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.Gainsboro
        Me.HeaderTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254!
        Me.HeaderTable.Font = New System.Drawing.Font("Times New Roman", 12!)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(23.02322!, 119.0623!)
        Me.HeaderTable.Name = "XrTable2"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FooterRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2736.417!, 95.24996!)
        Me.HeaderTable.StylePriority.UseBackColor = false
        Me.HeaderTable.StylePriority.UseBorders = false
        Me.HeaderTable.StylePriority.UseFont = false
        Me.HeaderTable.StylePriority.UseTextAlignment = false
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254!
        Me.BottomMarginBand.HeightF = 50!
        Me.BottomMarginBand.Name = "BottomMarginBand1"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TotalAmountLabel
        '
        Me.TotalAmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField1", "")})
        Me.TotalAmountLabel.Dpi = 254!
        Me.TotalAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 12!)
        Me.TotalAmountLabel.Name = "XrLabel53"
        Me.TotalAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.TotalAmountLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.TotalAmountLabel.Text = "XrLabel53"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 16!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(885.0012!, 67.50008!)
        Me.TitleLabel.Name = "XrLabel12"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(617.8323!, 66.14584!)
        Me.TitleLabel.StylePriority.UseFont = false
        Me.TitleLabel.StylePriority.UseTextAlignment = false
        Me.TitleLabel.Text = "STAMPA LISTINI"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "XrControlStyle1"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupLabel, Me.TotalAmountLabel, Me.TitleLabel, Me.AddressPanel, Me.PageInfo})
        Me.PageHeaderBand.Dpi = 254!
        Me.PageHeaderBand.HeightF = 158.75!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'GroupNameLabel
        '
        Me.GroupNameLabel.Dpi = 254!
        Me.GroupNameLabel.Font = New System.Drawing.Font("Times New Roman", 12!, System.Drawing.FontStyle.Bold)
        Me.GroupNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.10518!, 25.00001!)
        Me.GroupNameLabel.Name = "XrLabel55"
        Me.GroupNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.GroupNameLabel.SizeF = New System.Drawing.SizeF(158.75!, 62.31248!)
        Me.GroupNameLabel.StylePriority.UseFont = false
        Me.GroupNameLabel.Text = "Anagrafica"
        '
        'NameLabel
        '
        Me.NameLabel.BackColor = System.Drawing.Color.LightGray
        Me.NameLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.NameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBT_Nominativo")})
        Me.NameLabel.Dpi = 254!
        Me.NameLabel.Font = New System.Drawing.Font("Times New Roman", 12!, System.Drawing.FontStyle.Bold)
        Me.NameLabel.LocationFloat = New DevExpress.Utils.PointFloat(197.0844!, 25.00001!)
        Me.NameLabel.Name = "XrLabel32"
        Me.NameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.NameLabel.SizeF = New System.Drawing.SizeF(378.3542!, 62.31247!)
        Me.NameLabel.StylePriority.UseBackColor = false
        Me.NameLabel.StylePriority.UseBorders = false
        Me.NameLabel.StylePriority.UseFont = false
        Me.NameLabel.Text = "XrLabel32"
        '
        'PriceLabel
        '
        Me.PriceLabel.BackColor = System.Drawing.Color.LightGray
        Me.PriceLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.PriceLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBT_Anagrafica")})
        Me.PriceLabel.Dpi = 254!
        Me.PriceLabel.Font = New System.Drawing.Font("Times New Roman", 12!)
        Me.PriceLabel.LocationFloat = New DevExpress.Utils.PointFloat(629.5444!, 25.00001!)
        Me.PriceLabel.Name = "XrLabel31"
        Me.PriceLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.PriceLabel.SizeF = New System.Drawing.SizeF(2092.854!, 62.31247!)
        Me.PriceLabel.StylePriority.UseBackColor = false
        Me.PriceLabel.StylePriority.UseBorders = false
        Me.PriceLabel.StylePriority.UseFont = false
        Me.PriceLabel.Text = "XrLabel31"
        '
        'RowAmountLabel
        '
        Me.RowAmountLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.RowAmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom),DevExpress.XtraPrinting.BorderSide)
        Me.RowAmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "DBB_Sconto")})
        Me.RowAmountLabel.Dpi = 254!
        Me.RowAmountLabel.Font = New System.Drawing.Font("Times New Roman", 10!)
        Me.RowAmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1912.28!, 0!)
        Me.RowAmountLabel.Name = "XrtabCell28"
        Me.RowAmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254!)
        Me.RowAmountLabel.SizeF = New System.Drawing.SizeF(337.6022!, 62.31249!)
        Me.RowAmountLabel.StylePriority.UseBackColor = false
        Me.RowAmountLabel.StylePriority.UseBorders = false
        Me.RowAmountLabel.StylePriority.UseFont = false
        Me.RowAmountLabel.StylePriority.UseTextAlignment = false
        XrSummary19.FormatString = "{0:#,##0.00}"
        XrSummary19.Func = DevExpress.XtraReports.UI.SummaryFunc.Avg
        XrSummary19.IgnoreNullValues = true
        XrSummary19.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.RowAmountLabel.Summary = XrSummary19
        Me.RowAmountLabel.Text = "XrtabCell28"
        Me.RowAmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SeparatorLine
        '
        Me.SeparatorLine.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.SeparatorLine.Dpi = 254!
        Me.SeparatorLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
        Me.SeparatorLine.LineWidth = 3!
        Me.SeparatorLine.LocationFloat = New DevExpress.Utils.PointFloat(15.91784!, 0!)
        Me.SeparatorLine.Name = "XrLabel40"
        Me.SeparatorLine.SizeF = New System.Drawing.SizeF(2754.313!, 5.291667!)
        Me.SeparatorLine.StylePriority.UseBorderDashStyle = false
        '
        'DisplayNameField
        '
        Me.DisplayNameField.DataMember = "QueryDettaglio"
        Me.DisplayNameField.DisplayName = "DBB_Sconto"
        Me.DisplayNameField.Expression = "[DBB_Sconto] "
        Me.DisplayNameField.Name = "DBB_Sconto"
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NameLabel, Me.PriceLabel, Me.SeparatorLine, Me.HeaderTable, Me.GroupNameLabel})
        Me.GroupHeaderBand.Dpi = 254!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DBT_IDEsterno", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 214.3123!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderLabel, Me.PageTitleLabel, Me.SummaryLabel, Me.FooterTotalLabel, Me.RowAmountLabel})
        Me.GroupFooterBand.Dpi = 254!
        Me.GroupFooterBand.HeightF = 74.08334!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'GroupedReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageHeaderBand, Me.GroupHeaderBand, Me.GroupFooterBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.ExpressionField, Me.DisplayNameField})
        Me.DataMember = "QueryDocumento"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Report1"
        Me.Dpi = 254!
        Me.Landscape = true
        Me.Margins = New System.Drawing.Printing.Margins(108, 69, 48, 50)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = false
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "14.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit

    End Sub

    Friend WithEvents TitleCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' TotalAmountLabel binds to this field by its Name string "CalculatedField1", so renaming one
    ''' without the other breaks that binding.
    ''' </summary>
    Friend WithEvents ExpressionField As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' KeepTogether keeps the band's content from being split across a page break.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' This table shares its left offset and width of 2736.417 with HeaderTable, so both tables
    ''' must move together to keep the columns under their headings.
    ''' </summary>
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' All nine cells have CanGrow off, and the table is exactly the band height of 54.37491. Each
    ''' record therefore stays one line tall, and longer text is cut rather than wrapped.
    ''' </summary>
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' With Running set to Group, RecordNumber counts records within the current DBT_IDEsterno
    ''' group. A group of three records numbers them 1, 2, 3, and the next group restarts at 1.
    ''' </summary>
    Friend WithEvents GroupTitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CodeCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' The pattern keeps at most one decimal and drops a zero one, so 1234.56 prints as 1,234.6 and
    ''' 5 prints as 5. The separators come from the current culture.
    ''' </summary>
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Unlike the quantity pattern, #,##0.00 always shows two decimals, so 5 prints as 5.00.
    ''' </summary>
    Friend WithEvents PriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents AmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' No Func is set, so this summary sums DBB_IvaValore over the group. Its left edge at 2517.505
    ''' is where SummaryLabel ends (2249.882 + 267.6228).
    ''' </summary>
    Friend WithEvents HeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents HeaderDateCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' "{0} / {1}" prints the current page and the page count, for example 2 / 5.
    ''' </summary>
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Though named as a footer row, this row sits in HeaderTable in the group header and supplies
    ''' the nine column headings, matched by position to DetailRow's nine cells. Each column's width
    ''' is its Weight divided by the row's total weight, so changing one weight resizes its
    ''' neighbours.
    ''' </summary>
    Friend WithEvents FooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Shows StartDateParameter day first, with the day and month padded to two digits.
    ''' </summary>
    Friend WithEvents AddressLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Both parameters are hidden and RequestParameters is false, so the user is never prompted.
    ''' Callers must set the values before the document is created.
    ''' </summary>
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents AddressPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents CityLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ZipLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This band holds no controls, so it only adds 66.14584 of blank space after the last group.
    ''' </summary>
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' The five footer labels sit edge to edge: this one ends at 1705.022 + 207.2582 = 1912.28,
    ''' exactly where RowAmountLabel starts. Widening one label means shifting the labels to its
    ''' right.
    ''' </summary>
    Friend WithEvents FooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageTitleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' The top at 119.0623 plus the height of 95.24996 equals the group header height of 214.3123.
    ''' The bottom anchor keeps the headings on the band's lower edge if the band's height changes.
    ''' </summary>
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' Its empty format string leaves CalculatedField1's value unformatted.
    ''' </summary>
    Friend WithEvents TotalAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents NameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PriceLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowCodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RowQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RowPriceCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' This footer total is the average of DBB_Sconto with nulls ignored, not a sum like the other
    ''' group totals.
    ''' </summary>
    Friend WithEvents RowAmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SeparatorLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DisplayNameField As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Rows are grouped on DBT_IDEsterno ascending, so the separator, the column headings and the
    ''' DBT_Nominativo and DBT_Anagrafica labels repeat above every group.
    ''' </summary>
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
End Class
