''' <summary>
''' Lays out a DevExpress report on landscape A4, measured in tenths of a millimetre, over the
''' "CONTEOS" data member. Records are grouped by a calculated key. Each group prints a header with
''' a column-heading table, then one numbered row per record, then a footer of per-group summaries.
''' The page header shows two date parameters and the time the report is generated. Every band and
''' control is built and wired together in InitializeComponent, which the constructor runs.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class DetailedSalesReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    ''' <summary>
    ''' InitializeComponent must run before any control member is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components may be Nothing, and it is only released when disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs whether or not disposing is True, so the base class cleans up on
        ' both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de informes
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de informes necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de informes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DetailedSalesReport))
        Me.HeaderCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailExpression = New DevExpress.XtraReports.UI.CalculatedField()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ClientNameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.QuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TaxCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NetCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.SubtitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FooterCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.FooterTitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterDescriptionCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReferenceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterQuantityCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.CompanyLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateFromParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.DateFromLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateToLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DateToParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReportDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.GrandTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.GroupLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.RunningTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DividerLine = New DevExpress.XtraReports.UI.XRLine()
        Me.GroupExpression = New DevExpress.XtraReports.UI.CalculatedField()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'HeaderCell
        '
        Me.HeaderCell.CanGrow = False
        Me.HeaderCell.Dpi = 254.0!
        Me.HeaderCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell.Name = "XrTableCell55"
        Me.HeaderCell.StylePriority.UseFont = False
        Me.HeaderCell.StylePriority.UseTextAlignment = False
        Me.HeaderCell.Text = "XrTableCell55"
        Me.HeaderCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell.Weight = 0.19680131794813902R
        '
        'DetailExpression
        '
        Me.DetailExpression.Expression = "ToStr([NOMBRE_CLIENTE])+'\'+ToStr([NOMB_COMERCIAL])"
        Me.DetailExpression.Name = "CalculatedField1"
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 54.37491!
        Me.DetailBand.KeepTogether = True
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.DetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(23.02322!, 0.0!)
        Me.DetailTable.Name = "XrTable3"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2736.417!, 54.37491!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.CodeCell, Me.ClientNameCell, Me.QuantityCell, Me.PriceCell, Me.TotalCell, Me.GroupCellOne, Me.TaxCell, Me.NetCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow3"
        Me.DetailRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.CanGrow = False
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "XrTableCell24"
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.RowNumberCell.Summary = XrSummary1
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.1039919797114225R
        '
        'CodeCell
        '
        Me.CodeCell.CanGrow = False
        Me.CodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "employees.BARCODE")})
        Me.CodeCell.Dpi = 254.0!
        Me.CodeCell.Name = "XrTableCell36"
        Me.CodeCell.StylePriority.UseTextAlignment = False
        Me.CodeCell.Text = "XrTableCell36"
        Me.CodeCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.CodeCell.Weight = 0.8323203215230426R
        '
        'ClientNameCell
        '
        Me.ClientNameCell.CanGrow = False
        Me.ClientNameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NOMBRE_CLIENTE]")})
        Me.ClientNameCell.Dpi = 254.0!
        Me.ClientNameCell.Name = "XrTableCell37"
        Me.ClientNameCell.StylePriority.UseTextAlignment = False
        Me.ClientNameCell.Text = "XrTableCell37"
        Me.ClientNameCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ClientNameCell.Weight = 0.21350814250867378R
        '
        'QuantityCell
        '
        Me.QuantityCell.CanGrow = False
        Me.QuantityCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NOMB_COMERCIAL]", "{0:d}")})
        Me.QuantityCell.Dpi = 254.0!
        Me.QuantityCell.Name = "XrTableCell38"
        Me.QuantityCell.StylePriority.UseTextAlignment = False
        Me.QuantityCell.Text = "XrTableCell38"
        Me.QuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.QuantityCell.Weight = 0.2022724949846158R
        '
        'PriceCell
        '
        Me.PriceCell.CanGrow = False
        Me.PriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NO_DOC_CLIENTE]", "{0:d}")})
        Me.PriceCell.Dpi = 254.0!
        Me.PriceCell.Name = "XrTableCell39"
        Me.PriceCell.StylePriority.UseTextAlignment = False
        Me.PriceCell.Text = "XrTableCell39"
        Me.PriceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PriceCell.Weight = 0.1759020908011273R
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[TELEFONOS]", "{0:c2}")})
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = "XrTableCell40"
        Me.TotalCell.StylePriority.UseTextAlignment = False
        Me.TotalCell.Text = "XrTableCell50"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.18788369281990894R
        '
        'GroupCellOne
        '
        Me.GroupCellOne.CanGrow = False
        Me.GroupCellOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[OBSERVACIONES]", "{0:c2}")})
        Me.GroupCellOne.Dpi = 254.0!
        Me.GroupCellOne.Name = "XrTableCell41"
        Me.GroupCellOne.StylePriority.UseTextAlignment = False
        Me.GroupCellOne.Text = "XrTableCell41"
        Me.GroupCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupCellOne.Weight = 0.3001697346128184R
        '
        'TaxCell
        '
        Me.TaxCell.CanGrow = False
        Me.TaxCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NO_CONTACTOS_CLIENTE]", "{0:c2}")})
        Me.TaxCell.Dpi = 254.0!
        Me.TaxCell.Name = "XrTableCell42"
        Me.TaxCell.StylePriority.UseTextAlignment = False
        Me.TaxCell.Text = "XrTableCell42"
        Me.TaxCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TaxCell.Weight = 0.2426053014369151R
        '
        'NetCell
        '
        Me.NetCell.CanGrow = False
        Me.NetCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[CORREOS]", "{0:c2}")})
        Me.NetCell.Dpi = 254.0!
        Me.NetCell.Name = "XrTableCell43"
        Me.NetCell.StylePriority.UseTextAlignment = False
        Me.NetCell.Text = "XrTableCell43"
        Me.NetCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NetCell.Weight = 0.22196170380879632R
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.TotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.TotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[CORREOS]")})
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2517.505!, 0.0!)
        Me.TotalLabel.Name = "XrLabel7"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(241.3716!, 62.31249!)
        Me.TotalLabel.StylePriority.UseBackColor = False
        Me.TotalLabel.StylePriority.UseBorders = False
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:c2}"
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.TotalLabel.Summary = XrSummary2
        Me.TotalLabel.Text = "XrLabel7"
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.Expanded = False
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'SubtitleCell
        '
        Me.SubtitleCell.CanGrow = False
        Me.SubtitleCell.Dpi = 254.0!
        Me.SubtitleCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.SubtitleCell.Name = "XrTableCell23"
        Me.SubtitleCell.StylePriority.UseFont = False
        Me.SubtitleCell.StylePriority.UseTextAlignment = False
        Me.SubtitleCell.Text = "TOTAL:"
        Me.SubtitleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SubtitleCell.Weight = 0.21187327431284247R
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "{0:dd/MM/yyyy HH:mm:ss}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2425.503!, 11.99999!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageInfo.SizeF = New System.Drawing.SizeF(333.3735!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FooterCell
        '
        Me.FooterCell.CanGrow = False
        Me.FooterCell.Dpi = 254.0!
        Me.FooterCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FooterCell.Name = "XrTableCell52"
        Me.FooterCell.StylePriority.UseFont = False
        Me.FooterCell.StylePriority.UseTextAlignment = False
        Me.FooterCell.Text = "CREADO :"
        Me.FooterCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell.Weight = 0.2324963269068969R
        '
        'CountLabel
        '
        Me.CountLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.CountLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.CountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[NO_CONTACTOS_CLIENTE]")})
        Me.CountLabel.Dpi = 254.0!
        Me.CountLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.CountLabel.LocationFloat = New DevExpress.Utils.PointFloat(2249.882!, 0.0!)
        Me.CountLabel.Name = "lbPrxp"
        Me.CountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CountLabel.SizeF = New System.Drawing.SizeF(267.6228!, 62.31249!)
        Me.CountLabel.StylePriority.UseBackColor = False
        Me.CountLabel.StylePriority.UseBorders = False
        Me.CountLabel.StylePriority.UseFont = False
        Me.CountLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:c2}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.CountLabel.Summary = XrSummary3
        Me.CountLabel.Text = "lbPrxp"
        Me.CountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterRow
        '
        Me.FooterRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.FooterTitleCell, Me.FooterDescriptionCell, Me.ReferenceCell, Me.SubtitleCell, Me.FooterQuantityCell, Me.HeaderCell, Me.GroupCellTwo, Me.FooterAmountCell, Me.FooterCell})
        Me.FooterRow.Dpi = 254.0!
        Me.FooterRow.Name = "XrTableRow2"
        Me.FooterRow.Weight = 0.7872338872146901R
        '
        'FooterTitleCell
        '
        Me.FooterTitleCell.CanGrow = False
        Me.FooterTitleCell.Dpi = 254.0!
        Me.FooterTitleCell.Name = "XrTableCell63"
        Me.FooterTitleCell.StylePriority.UseTextAlignment = False
        Me.FooterTitleCell.Text = "#"
        Me.FooterTitleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterTitleCell.Weight = 0.10892779962988045R
        '
        'FooterDescriptionCell
        '
        Me.FooterDescriptionCell.CanGrow = False
        Me.FooterDescriptionCell.Dpi = 254.0!
        Me.FooterDescriptionCell.Name = "XrTableCell47"
        Me.FooterDescriptionCell.Text = "*Por def."
        Me.FooterDescriptionCell.Weight = 0.8718253108904945R
        '
        'ReferenceCell
        '
        Me.ReferenceCell.CanGrow = False
        Me.ReferenceCell.Dpi = 254.0!
        Me.ReferenceCell.Name = "XrTableCell48"
        Me.ReferenceCell.StylePriority.UseTextAlignment = False
        Me.ReferenceCell.Text = "Tareas"
        Me.ReferenceCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReferenceCell.Weight = 0.22364152516264246R
        '
        'FooterQuantityCell
        '
        Me.FooterQuantityCell.CanGrow = False
        Me.FooterQuantityCell.Dpi = 254.0!
        Me.FooterQuantityCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FooterQuantityCell.Name = "XrTableCell49"
        Me.FooterQuantityCell.StylePriority.UseFont = False
        Me.FooterQuantityCell.StylePriority.UseTextAlignment = False
        Me.FooterQuantityCell.Text = "Telefonos"
        Me.FooterQuantityCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterQuantityCell.Weight = 0.18425089444682685R
        '
        'GroupCellTwo
        '
        Me.GroupCellTwo.CanGrow = False
        Me.GroupCellTwo.Dpi = 254.0!
        Me.GroupCellTwo.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupCellTwo.Name = "XrTableCell50"
        Me.GroupCellTwo.StylePriority.UseFont = False
        Me.GroupCellTwo.StylePriority.UseTextAlignment = False
        Me.GroupCellTwo.Text = "Observaciones"
        Me.GroupCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCellTwo.Weight = 0.3144168390022317R
        '
        'FooterAmountCell
        '
        Me.FooterAmountCell.CanGrow = False
        Me.FooterAmountCell.Dpi = 254.0!
        Me.FooterAmountCell.Font = New System.Drawing.Font("Calibri", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FooterAmountCell.Name = "XrTableCell51"
        Me.FooterAmountCell.StylePriority.UseFont = False
        Me.FooterAmountCell.StylePriority.UseTextAlignment = False
        Me.FooterAmountCell.Text = "#Contacto"
        Me.FooterAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterAmountCell.Weight = 0.25412089123273096R
        '
        'TitleLabel
        '
        Me.TitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[ZAdmon].[CF_ENCABEZADOS.NOMBRES]")})
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00013!, 12.0!)
        Me.TitleLabel.Name = "XrLabel4"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.Text = "XrLabel4"
        '
        'CompanyLabel
        '
        Me.CompanyLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.CompanyLabel.CanGrow = False
        Me.CompanyLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.DateFromParameter, "Text", "{0:d}")})
        Me.CompanyLabel.Dpi = 254.0!
        Me.CompanyLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.CompanyLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.CompanyLabel.Name = "XrLabel8"
        Me.CompanyLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CompanyLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.CompanyLabel.StylePriority.UseBorders = False
        Me.CompanyLabel.StylePriority.UseFont = False
        Me.CompanyLabel.Text = "XrLabel8"
        '
        'DateFromParameter
        '
        Me.DateFromParameter.Description = "Parameter1"
        Me.DateFromParameter.Name = "Parameter1"
        Me.DateFromParameter.Type = GetType(Date)
        Me.DateFromParameter.ValueInfo = "01/01/2000"
        Me.DateFromParameter.Visible = False
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.CompanyLabel, Me.DateFromLabel, Me.DateToLabel, Me.ReportDateLabel})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1553.104!, 67.50006!)
        Me.HeaderPanel.Name = "XrPanel3"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 66.14584!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'DateFromLabel
        '
        Me.DateFromLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateFromLabel.Dpi = 254.0!
        Me.DateFromLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.DateFromLabel.Name = "XrLabel14"
        Me.DateFromLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateFromLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.DateFromLabel.StylePriority.UseBorders = False
        Me.DateFromLabel.Text = "Seguimiento A: "
        '
        'DateToLabel
        '
        Me.DateToLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DateToLabel.CanGrow = False
        Me.DateToLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.DateToParameter, "Text", "{0:d}")})
        Me.DateToLabel.Dpi = 254.0!
        Me.DateToLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.DateToLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.DateToLabel.Name = "lbEmpresa"
        Me.DateToLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DateToLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.DateToLabel.StylePriority.UseBorders = False
        Me.DateToLabel.StylePriority.UseFont = False
        Me.DateToLabel.Text = "lbEmpresa"
        '
        'DateToParameter
        '
        Me.DateToParameter.Description = "Parameter2"
        Me.DateToParameter.Name = "Parameter2"
        Me.DateToParameter.Type = GetType(Date)
        Me.DateToParameter.ValueInfo = "01/01/2000"
        Me.DateToParameter.Visible = False
        '
        'ReportDateLabel
        '
        Me.ReportDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReportDateLabel.Dpi = 254.0!
        Me.ReportDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ReportDateLabel.Name = "XrLabel24"
        Me.ReportDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportDateLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ReportDateLabel.StylePriority.UseBorders = False
        Me.ReportDateLabel.Text = "Fecha Seguimiento: "
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.Expanded = False
        Me.ReportFooter.HeightF = 66.14584!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'GrandTotalLabel
        '
        Me.GrandTotalLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.GrandTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GrandTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[TELEFONOS]")})
        Me.GrandTotalLabel.Dpi = 254.0!
        Me.GrandTotalLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.GrandTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1705.022!, 0.0!)
        Me.GrandTotalLabel.Name = "XrLabel6"
        Me.GrandTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GrandTotalLabel.SizeF = New System.Drawing.SizeF(207.2582!, 62.31249!)
        Me.GrandTotalLabel.StylePriority.UseBackColor = False
        Me.GrandTotalLabel.StylePriority.UseBorders = False
        Me.GrandTotalLabel.StylePriority.UseFont = False
        Me.GrandTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:c2}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GrandTotalLabel.Summary = XrSummary4
        Me.GrandTotalLabel.Text = "XrLabel6"
        Me.GrandTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageNumberLabel
        '
        Me.PageNumberLabel.Dpi = 254.0!
        Me.PageNumberLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.PageNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(1370.481!, 0.0!)
        Me.PageNumberLabel.Name = "XrLabel2"
        Me.PageNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberLabel.SizeF = New System.Drawing.SizeF(317.5!, 62.31249!)
        Me.PageNumberLabel.StylePriority.UseFont = False
        Me.PageNumberLabel.Text = "TOTALES GENERALES"
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.Gainsboro
        Me.HeaderTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(23.02322!, 119.0623!)
        Me.HeaderTable.Name = "XrTable1"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.FooterRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2736.417!, 95.24996!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 50.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField1", "{0}")})
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 12.0!)
        Me.ReportTitleLabel.Name = "lbAnio"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.ReportTitleLabel.Text = "lbAnio"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Dpi = 254.0!
        Me.SubtitleLabel.Font = New System.Drawing.Font("Calibri", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.SubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(885.0012!, 67.50008!)
        Me.SubtitleLabel.Name = "XrLabel3"
        Me.SubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtitleLabel.SizeF = New System.Drawing.SizeF(617.8323!, 66.14584!)
        Me.SubtitleLabel.StylePriority.UseFont = False
        Me.SubtitleLabel.StylePriority.UseTextAlignment = False
        Me.SubtitleLabel.Text = "XrLabel3"
        Me.SubtitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TitleStyle
        '
        Me.TitleStyle.Name = "Style1"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel, Me.ReportTitleLabel, Me.SubtitleLabel, Me.HeaderPanel, Me.PageInfo})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 158.75!
        Me.PageHeader.Name = "PageHeader"
        '
        'GroupLabel
        '
        Me.GroupLabel.Dpi = 254.0!
        Me.GroupLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.10518!, 25.00001!)
        Me.GroupLabel.Name = "XrLabel56"
        Me.GroupLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupLabel.SizeF = New System.Drawing.SizeF(193.1458!, 62.31248!)
        Me.GroupLabel.StylePriority.UseFont = False
        Me.GroupLabel.Text = "AGENCIA"
        '
        'HeaderNameLabel
        '
        Me.HeaderNameLabel.BackColor = System.Drawing.Color.LightGray
        Me.HeaderNameLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderNameLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[ZAdmon].[CF_ENCABEZADOS.NOMBRES]")})
        Me.HeaderNameLabel.Dpi = 254.0!
        Me.HeaderNameLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(228.8344!, 25.00001!)
        Me.HeaderNameLabel.Name = "XrLabel1"
        Me.HeaderNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderNameLabel.SizeF = New System.Drawing.SizeF(378.3542!, 62.31247!)
        Me.HeaderNameLabel.StylePriority.UseBackColor = False
        Me.HeaderNameLabel.StylePriority.UseBorders = False
        Me.HeaderNameLabel.StylePriority.UseFont = False
        Me.HeaderNameLabel.Text = "XrLabel1"
        '
        'HeaderValueLabel
        '
        Me.HeaderValueLabel.BackColor = System.Drawing.Color.LightGray
        Me.HeaderValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.HeaderValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[CLIENTE]")})
        Me.HeaderValueLabel.Dpi = 254.0!
        Me.HeaderValueLabel.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.HeaderValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(629.5444!, 25.00001!)
        Me.HeaderValueLabel.Name = "XrLabel18"
        Me.HeaderValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderValueLabel.SizeF = New System.Drawing.SizeF(1531.937!, 62.31247!)
        Me.HeaderValueLabel.StylePriority.UseBackColor = False
        Me.HeaderValueLabel.StylePriority.UseBorders = False
        Me.HeaderValueLabel.StylePriority.UseFont = False
        Me.HeaderValueLabel.Text = "XrLabel18"
        '
        'RunningTotalLabel
        '
        Me.RunningTotalLabel.BackColor = System.Drawing.Color.Gainsboro
        Me.RunningTotalLabel.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.RunningTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[OBSERVACIONES]")})
        Me.RunningTotalLabel.Dpi = 254.0!
        Me.RunningTotalLabel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.RunningTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1912.28!, 0.0!)
        Me.RunningTotalLabel.Name = "XrLabel45"
        Me.RunningTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.RunningTotalLabel.SizeF = New System.Drawing.SizeF(337.6022!, 62.31249!)
        Me.RunningTotalLabel.StylePriority.UseBackColor = False
        Me.RunningTotalLabel.StylePriority.UseBorders = False
        Me.RunningTotalLabel.StylePriority.UseFont = False
        Me.RunningTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:c2}"
        XrSummary5.Func = DevExpress.XtraReports.UI.SummaryFunc.Avg
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.RunningTotalLabel.Summary = XrSummary5
        Me.RunningTotalLabel.Text = "XrLabel45"
        Me.RunningTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DividerLine
        '
        Me.DividerLine.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.DividerLine.Dpi = 254.0!
        Me.DividerLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
        Me.DividerLine.LineWidth = 3.0!
        Me.DividerLine.LocationFloat = New DevExpress.Utils.PointFloat(15.91784!, 0.0!)
        Me.DividerLine.Name = "XrLine1"
        Me.DividerLine.SizeF = New System.Drawing.SizeF(2754.313!, 5.291667!)
        Me.DividerLine.StylePriority.UseBorderDashStyle = False
        '
        'GroupExpression
        '
        Me.GroupExpression.DataMember = "CONTEOS"
        Me.GroupExpression.DisplayName = "CONTEOS.ALMACEN_CLIENTE"
        Me.GroupExpression.Expression = "[CONTEOS.ALMACEN_CLIENTE]+'_'+[CONTEOS.NOMBRE_CLIENTE]"
        Me.GroupExpression.Name = "CONTEOS.ALMACEN_CLIENTE"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderNameLabel, Me.HeaderValueLabel, Me.DividerLine, Me.HeaderTable, Me.GroupLabel})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("CONTEOS.ALMACEN_CLIENTE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.HeightF = 214.3123!
        Me.GroupHeader.Name = "GroupHeader2"
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TotalLabel, Me.PageNumberLabel, Me.CountLabel, Me.GrandTotalLabel, Me.RunningTotalLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 74.08334!
        Me.GroupFooter.Name = "GroupFooter2"
        '
        'DetailedSalesReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageHeader, Me.GroupHeader, Me.GroupFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.DetailExpression, Me.GroupExpression})
        Me.DataMember = "CONTEOS"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "CONTEOS"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(108, 69, 48, 50)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.DateFromParameter, Me.DateToParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.TitleStyle})
        Me.Version = "15.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Bindings find fields and controls by their Name strings, not by these member names, so
    ''' ReportTitleLabel reaches DetailExpression through "CalculatedField1".
    ''' </summary>
    Friend WithEvents HeaderCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Joins both fields with a backslash, so "A" and "B" give "A\B". ReportTitleLabel shows the
    ''' result in the page header.
    ''' </summary>
    Friend WithEvents DetailExpression As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' KeepTogether keeps the band's contents on one page. Its height matches DetailTable, so rows
    ''' print with no gap between them.
    ''' </summary>
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Shares HeaderTable's X and width. 23.02 + 2736.42 = 2759.44, which fits the usable width of
    ''' 2970 − 108 − 69 = 2793.
    ''' </summary>
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' Cell widths are shares of the row's total weight, in the order given.
    ''' </summary>
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    ''' <summary>
    ''' The record number runs per group, so numbering restarts at 1 under each group header.
    ''' </summary>
    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents QuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TaxCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NetCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents SubtitleCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Prints the date and time when the document is generated, not any data value.
    ''' </summary>
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents FooterCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CountLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Although it is named as a footer, this row holds the column headings inside HeaderTable in
    ''' the group header. Its cell order sets where each heading appears.
    ''' </summary>
    Friend WithEvents FooterRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents FooterTitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterDescriptionCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterQuantityCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Shows DateFromParameter as a short date, and DateToLabel does the same for DateToParameter.
    ''' </summary>
    Friend WithEvents CompanyLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Both date parameters are hidden and RequestParameters is False, so the caller must set their
    ''' values before printing or the header shows the design-time default.
    ''' </summary>
    Friend WithEvents DateFromParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    ''' <summary>
    ''' The four labels inside it are positioned relative to the panel, not the band.
    ''' </summary>
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents DateFromLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateToLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DateToParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReportDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    ''' <summary>
    ''' The GroupFooter labels run per group and skip null values. RunningTotalLabel averages, and
    ''' the others sum.
    ''' </summary>
    Friend WithEvents GrandTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleStyle As DevExpress.XtraReports.UI.XRControlStyle
    ''' <summary>
    ''' Printed at the top of every page, so the title, dates and timestamp repeat.
    ''' </summary>
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    ''' <summary>
    ''' Bound to the same field as TitleLabel in the page header.
    ''' </summary>
    Friend WithEvents HeaderNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ClientNameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReferenceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents RunningTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DividerLine As DevExpress.XtraReports.UI.XRLine
    ''' <summary>
    ''' Its Name "CONTEOS.ALMACEN_CLIENTE" is the key GroupHeader groups and sorts on, so both
    ''' strings must change together. A row with ALMACEN_CLIENTE "01" and NOMBRE_CLIENTE "N" falls
    ''' in group "01_N", and groups sort as text.
    ''' </summary>
    Friend WithEvents GroupExpression As DevExpress.XtraReports.UI.CalculatedField
    ''' <summary>
    ''' Rows are sorted ascending by the group key, so records with the same key print together
    ''' under a single header.
    ''' </summary>
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' Prints after the last record of each group, so its group-running summaries show that group's
    ''' final values.
    ''' </summary>
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
End Class
