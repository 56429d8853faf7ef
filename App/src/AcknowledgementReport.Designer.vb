<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AcknowledgementReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer. 
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcknowledgementReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailFourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailFifthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSixthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryHeaderCellB = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryHeaderCellC = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.SubjectLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DividerLine = New DevExpress.XtraReports.UI.XRLine()
        Me.TotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ItemCountLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderFourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderFifthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderSixthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SubtitleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateRangePanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.StartDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.StartDateValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FromDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReceiptPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.ReceiptNumberLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReceiptLabelA = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReceiptLabelB = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReceiptLabelC = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReceiptFromParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReceiptToParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.CodeLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountLabelB = New DevExpress.XtraReports.UI.XRLabel()
        Me.AmountTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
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
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCountCell, Me.DetailFirstCell, Me.DetailSecondCell, Me.DetailThirdCell, Me.DetailFourthCell, Me.DetailFifthCell, Me.DetailSixthCell, Me.SummaryHeaderCellB, Me.SummaryHeaderCellC})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailCountCell
        '
        Me.DetailCountCell.CanGrow = False
        Me.DetailCountCell.Dpi = 254.0!
        Me.DetailCountCell.Name = "XrTableCell1"
        Me.DetailCountCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.DetailCountCell.Summary = XrSummary1
        Me.DetailCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCountCell.Weight = 0.1039919797114225R
        '
        'DetailFirstCell
        '
        Me.DetailFirstCell.CanGrow = False
        Me.DetailFirstCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.iDepartmentID")})
        Me.DetailFirstCell.Dpi = 254.0!
        Me.DetailFirstCell.Name = "XrTableCell21"
        Me.DetailFirstCell.StylePriority.UseTextAlignment = False
        Me.DetailFirstCell.Text = "XrTableCell24"
        Me.DetailFirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailFirstCell.Weight = 0.28646152327923735R
        '
        'DetailSecondCell
        '
        Me.DetailSecondCell.CanGrow = False
        Me.DetailSecondCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.sBTFullName")})
        Me.DetailSecondCell.Dpi = 254.0!
        Me.DetailSecondCell.Name = "XrTableCell18"
        Me.DetailSecondCell.Text = "XrTableCell18"
        Me.DetailSecondCell.Weight = 0.8190015891009839R
        '
        'DetailThirdCell
        '
        Me.DetailThirdCell.CanGrow = False
        Me.DetailThirdCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.dtAdjust", "{0:dd-MMM-yyyy hh:mm:ss tt}")})
        Me.DetailThirdCell.Dpi = 254.0!
        Me.DetailThirdCell.Name = "XrTableCell19"
        Me.DetailThirdCell.StylePriority.UseTextAlignment = False
        Me.DetailThirdCell.Text = "XrTableCell19"
        Me.DetailThirdCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailThirdCell.Weight = 0.3125827290575968R
        '
        'DetailFourthCell
        '
        Me.DetailFourthCell.CanGrow = False
        Me.DetailFourthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.sComputerName", "{0:dd-MMM-yyyy hh:mm:ss tt}")})
        Me.DetailFourthCell.Dpi = 254.0!
        Me.DetailFourthCell.Name = "XrTableCell4"
        Me.DetailFourthCell.StylePriority.UseTextAlignment = False
        Me.DetailFourthCell.Text = "XrTableCell4"
        Me.DetailFourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailFourthCell.Weight = 0.3068884573106288R
        '
        'DetailFifthCell
        '
        Me.DetailFifthCell.CanGrow = False
        Me.DetailFifthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.dtAdjust", "{0:dd-MMM-yyyy hh:mm:ss tt}")})
        Me.DetailFifthCell.Dpi = 254.0!
        Me.DetailFifthCell.Name = "XrTableCell22"
        Me.DetailFifthCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:dd-MMM-yyyy hh:mm:ss tt}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.DetailFifthCell.Summary = XrSummary2
        Me.DetailFifthCell.Text = "XrTableCell22"
        Me.DetailFifthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailFifthCell.Weight = 0.3133801229522269R
        '
        'DetailSixthCell
        '
        Me.DetailSixthCell.BackColor = System.Drawing.Color.LightGray
        Me.DetailSixthCell.CanGrow = False
        Me.DetailSixthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.sPreviousItemCode", "{0:dd-MMM-yyyy hh:mm:ss tt}")})
        Me.DetailSixthCell.Dpi = 254.0!
        Me.DetailSixthCell.Name = "XrTableCell23"
        Me.DetailSixthCell.StylePriority.UseBackColor = False
        Me.DetailSixthCell.StylePriority.UseTextAlignment = False
        Me.DetailSixthCell.Text = "XrTableCell23"
        Me.DetailSixthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailSixthCell.Weight = 0.3109505531800836R
        '
        'SummaryHeaderCellB
        '
        Me.SummaryHeaderCellB.BackColor = System.Drawing.Color.LightGray
        Me.SummaryHeaderCellB.CanGrow = False
        Me.SummaryHeaderCellB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.sNewItemCode", "{0:dd-MMM-yyyy hh:mm:ss tt}")})
        Me.SummaryHeaderCellB.Dpi = 254.0!
        Me.SummaryHeaderCellB.Name = "XrTableCell24"
        Me.SummaryHeaderCellB.StylePriority.UseBackColor = False
        Me.SummaryHeaderCellB.StylePriority.UseTextAlignment = False
        Me.SummaryHeaderCellB.Text = "XrTableCell24"
        Me.SummaryHeaderCellB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryHeaderCellB.Weight = 0.31095068949595184R
        '
        'SummaryHeaderCellC
        '
        Me.SummaryHeaderCellC.BackColor = System.Drawing.Color.LightGray
        Me.SummaryHeaderCellC.CanGrow = False
        Me.SummaryHeaderCellC.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.EndingBalance", "{0:dd-MMM-yyyy hh:mm:ss tt}")})
        Me.SummaryHeaderCellC.Dpi = 254.0!
        Me.SummaryHeaderCellC.Name = "XrTableCell25"
        Me.SummaryHeaderCellC.StylePriority.UseBackColor = False
        Me.SummaryHeaderCellC.StylePriority.UseTextAlignment = False
        Me.SummaryHeaderCellC.Text = "XrTableCell25"
        Me.SummaryHeaderCellC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryHeaderCellC.Weight = 0.3109501472414542R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 63.4375!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.Expanded = False
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        Me.ReportHeader.StylePriority.UseTextAlignment = False
        Me.ReportHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.AmountTotalLabel, Me.AmountLabelB, Me.CodeLabel, Me.SubjectLabel, Me.AmountLabel, Me.DividerLine, Me.TotalLabel, Me.ItemCountLabel})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 124.3542!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'SubjectLabel
        '
        Me.SubjectLabel.Dpi = 254.0!
        Me.SubjectLabel.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SubjectLabel.LocationFloat = New DevExpress.Utils.PointFloat(738.4691!, 40.87501!)
        Me.SubjectLabel.Name = "XrLabel1"
        Me.SubjectLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubjectLabel.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.SubjectLabel.StylePriority.UseFont = False
        Me.SubjectLabel.Text = "Posted By:"
        '
        'AmountLabel
        '
        Me.AmountLabel.BackColor = System.Drawing.Color.LightGray
        Me.AmountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.AmountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.dtAdjust")})
        Me.AmountLabel.Dpi = 254.0!
        Me.AmountLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1649.072!, 40.87501!)
        Me.AmountLabel.Name = "XrLabel2"
        Me.AmountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabel.SizeF = New System.Drawing.SizeF(280.0!, 51.72916!)
        Me.AmountLabel.StylePriority.UseBackColor = False
        Me.AmountLabel.StylePriority.UseBorders = False
        Me.AmountLabel.StylePriority.UseFont = False
        Me.AmountLabel.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0}"
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.AmountLabel.Summary = XrSummary3
        Me.AmountLabel.Text = "XrLabel2"
        Me.AmountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DividerLine
        '
        Me.DividerLine.Dpi = 254.0!
        Me.DividerLine.LineWidth = 3.0!
        Me.DividerLine.LocationFloat = New DevExpress.Utils.PointFloat(1069.198!, 25.00001!)
        Me.DividerLine.Name = "XrLine2"
        Me.DividerLine.SizeF = New System.Drawing.SizeF(1700.0!, 5.291668!)
        '
        'TotalLabel
        '
        Me.TotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.TotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.sComputerName")})
        Me.TotalLabel.Dpi = 254.0!
        Me.TotalLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1370.542!, 40.87501!)
        Me.TotalLabel.Name = "XrLabel22"
        Me.TotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel.SizeF = New System.Drawing.SizeF(278.53!, 51.72916!)
        Me.TotalLabel.StylePriority.UseBackColor = False
        Me.TotalLabel.StylePriority.UseBorders = False
        Me.TotalLabel.StylePriority.UseFont = False
        Me.TotalLabel.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0}"
        XrSummary4.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabel.Summary = XrSummary4
        Me.TotalLabel.Text = "XrLabel22"
        Me.TotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ItemCountLabel
        '
        Me.ItemCountLabel.BackColor = System.Drawing.Color.LightGray
        Me.ItemCountLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ItemCountLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.dtAdjust")})
        Me.ItemCountLabel.Dpi = 254.0!
        Me.ItemCountLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemCountLabel.LocationFloat = New DevExpress.Utils.PointFloat(1089.072!, 40.87501!)
        Me.ItemCountLabel.Name = "XrLabel9"
        Me.ItemCountLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ItemCountLabel.SizeF = New System.Drawing.SizeF(281.4698!, 51.72916!)
        Me.ItemCountLabel.StylePriority.UseBackColor = False
        Me.ItemCountLabel.StylePriority.UseBorders = False
        Me.ItemCountLabel.StylePriority.UseFont = False
        Me.ItemCountLabel.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0}"
        XrSummary5.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ItemCountLabel.Summary = XrSummary5
        Me.ItemCountLabel.Text = "XrLabel9"
        Me.ItemCountLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Trebuchet MS", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(13.22917!, 19.70834!)
        Me.TitleLabel.Name = "XrLabel25"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1099.374!, 66.14586!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "XrLabel25"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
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
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderFirstCell, Me.HeaderSecondCell, Me.HeaderThirdCell, Me.HeaderFourthCell, Me.HeaderFifthCell, Me.HeaderSixthCell, Me.TitleCell, Me.SubtitleCell, Me.FooterCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow2"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderFirstCell
        '
        Me.HeaderFirstCell.CanGrow = False
        Me.HeaderFirstCell.Dpi = 254.0!
        Me.HeaderFirstCell.Name = "XrTableCell2"
        Me.HeaderFirstCell.StylePriority.UseTextAlignment = False
        Me.HeaderFirstCell.Text = "#"
        Me.HeaderFirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderFirstCell.Weight = 0.10892779962988045R
        '
        'HeaderSecondCell
        '
        Me.HeaderSecondCell.CanGrow = False
        Me.HeaderSecondCell.Dpi = 254.0!
        Me.HeaderSecondCell.Multiline = True
        Me.HeaderSecondCell.Name = "XrTableCell6"
        Me.HeaderSecondCell.Text = "Department"
        Me.HeaderSecondCell.Weight = 0.29262925763484815R
        '
        'HeaderThirdCell
        '
        Me.HeaderThirdCell.CanGrow = False
        Me.HeaderThirdCell.Dpi = 254.0!
        Me.HeaderThirdCell.Name = "XrTableCell8"
        Me.HeaderThirdCell.Text = "Employee Name"
        Me.HeaderThirdCell.Weight = 0.8422920007017525R
        '
        'HeaderFourthCell
        '
        Me.HeaderFourthCell.CanGrow = False
        Me.HeaderFourthCell.Dpi = 254.0!
        Me.HeaderFourthCell.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderFourthCell.Name = "XrTableCell9"
        Me.HeaderFourthCell.StylePriority.UseFont = False
        Me.HeaderFourthCell.StylePriority.UseTextAlignment = False
        Me.HeaderFourthCell.Text = "Posted On"
        Me.HeaderFourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderFourthCell.Weight = 0.319793065859224R
        '
        'HeaderFifthCell
        '
        Me.HeaderFifthCell.CanGrow = False
        Me.HeaderFifthCell.Dpi = 254.0!
        Me.HeaderFifthCell.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderFifthCell.Name = "XrTableCell10"
        Me.HeaderFifthCell.StylePriority.UseFont = False
        Me.HeaderFifthCell.StylePriority.UseTextAlignment = False
        Me.HeaderFifthCell.Text = "Adjusted By"
        Me.HeaderFifthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderFifthCell.Weight = 0.31979309427265734R
        '
        'HeaderSixthCell
        '
        Me.HeaderSixthCell.CanGrow = False
        Me.HeaderSixthCell.Dpi = 254.0!
        Me.HeaderSixthCell.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderSixthCell.Name = "XrTableCell11"
        Me.HeaderSixthCell.StylePriority.UseFont = False
        Me.HeaderSixthCell.StylePriority.UseTextAlignment = False
        Me.HeaderSixthCell.Text = "Date Adjusted"
        Me.HeaderSixthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderSixthCell.Weight = 0.319793074170349R
        '
        'TitleCell
        '
        Me.TitleCell.BackColor = System.Drawing.Color.White
        Me.TitleCell.CanGrow = False
        Me.TitleCell.Dpi = 254.0!
        Me.TitleCell.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleCell.Name = "XrTableCell14"
        Me.TitleCell.StylePriority.UseBackColor = False
        Me.TitleCell.StylePriority.UseFont = False
        Me.TitleCell.StylePriority.UseTextAlignment = False
        Me.TitleCell.Text = "Computer Name"
        Me.TitleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TitleCell.Weight = 0.31979308531750683R
        '
        'SubtitleCell
        '
        Me.SubtitleCell.BackColor = System.Drawing.Color.Transparent
        Me.SubtitleCell.CanGrow = False
        Me.SubtitleCell.Dpi = 254.0!
        Me.SubtitleCell.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SubtitleCell.Name = "XrTableCell16"
        Me.SubtitleCell.StylePriority.UseBackColor = False
        Me.SubtitleCell.StylePriority.UseFont = False
        Me.SubtitleCell.StylePriority.UseTextAlignment = False
        Me.SubtitleCell.Text = "Quantity"
        Me.SubtitleCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SubtitleCell.Weight = 0.31979308217741576R
        '
        'FooterCell
        '
        Me.FooterCell.BackColor = System.Drawing.Color.Transparent
        Me.FooterCell.CanGrow = False
        Me.FooterCell.Dpi = 254.0!
        Me.FooterCell.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterCell.Name = "XrTableCell17"
        Me.FooterCell.StylePriority.UseBackColor = False
        Me.FooterCell.StylePriority.UseFont = False
        Me.FooterCell.StylePriority.UseTextAlignment = False
        Me.FooterCell.Text = "Old"
        Me.FooterCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterCell.Weight = 0.3197932041687943R
        '
        'DateRangePanel
        '
        Me.DateRangePanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DateRangePanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.StartDateLabel, Me.StartDateValueLabel, Me.ToDateLabel, Me.FromDateLabel})
        Me.DateRangePanel.Dpi = 254.0!
        Me.DateRangePanel.LocationFloat = New DevExpress.Utils.PointFloat(1148.292!, 50.27087!)
        Me.DateRangePanel.Name = "XrPanel2"
        Me.DateRangePanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.DateRangePanel.StylePriority.UseBorders = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StartDateLabel.CanGrow = False
        Me.StartDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "{0}")})
        Me.StartDateLabel.Dpi = 254.0!
        Me.StartDateLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.StartDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.StartDateLabel.Name = "XrLabel21"
        Me.StartDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.StartDateLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.StartDateLabel.StylePriority.UseBorders = False
        Me.StartDateLabel.StylePriority.UseFont = False
        Me.StartDateLabel.Text = "XrLabel21"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "PageInfo"
        Me.StartDateParameter.Name = "PageInfo"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.Visible = False
        '
        'StartDateValueLabel
        '
        Me.StartDateValueLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.StartDateValueLabel.Dpi = 254.0!
        Me.StartDateValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.StartDateValueLabel.Name = "XrLabel27"
        Me.StartDateValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.StartDateValueLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.StartDateValueLabel.StylePriority.UseBorders = False
        Me.StartDateValueLabel.Text = "Page:"
        '
        'ToDateLabel
        '
        Me.ToDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToDateLabel.CanGrow = False
        Me.ToDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "{0}")})
        Me.ToDateLabel.Dpi = 254.0!
        Me.ToDateLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ToDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ToDateLabel.Name = "XrLabel30"
        Me.ToDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToDateLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ToDateLabel.StylePriority.UseBorders = False
        Me.ToDateLabel.StylePriority.UseFont = False
        Me.ToDateLabel.Text = "XrLabel30"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "ImageUrl"
        Me.EndDateParameter.Name = "ImageUrl"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.Visible = False
        '
        'FromDateLabel
        '
        Me.FromDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromDateLabel.Dpi = 254.0!
        Me.FromDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.FromDateLabel.Name = "XrLabel8"
        Me.FromDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromDateLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FromDateLabel.StylePriority.UseBorders = False
        Me.FromDateLabel.Text = "Printed On:"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 78.18749!
        Me.PageFooter.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "Page {0} of {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = "XrControlStyle1"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderLabel, Me.ReceiptPanel, Me.ReportTitleLabel, Me.TitleLabel, Me.DateRangePanel, Me.HeaderTable})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 230.1875!
        Me.PageHeader.Name = "PageHeader"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(2182.156!, 5.291707!)
        Me.ReportTitleLabel.Name = "XrLabel16"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(351.8958!, 44.97921!)
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.Text = "xrlabelDateStatement"
        '
        'ReceiptPanel
        '
        Me.ReceiptPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReceiptPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReceiptNumberLabel, Me.ReceiptLabelA, Me.ReceiptLabelB, Me.ReceiptLabelC})
        Me.ReceiptPanel.Dpi = 254.0!
        Me.ReceiptPanel.LocationFloat = New DevExpress.Utils.PointFloat(2023.188!, 50.27087!)
        Me.ReceiptPanel.Name = "XrPanel1"
        Me.ReceiptPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.ReceiptPanel.StylePriority.UseBorders = False
        '
        'ReceiptNumberLabel
        '
        Me.ReceiptNumberLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReceiptNumberLabel.CanGrow = False
        Me.ReceiptNumberLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReceiptFromParameter, "Text", "{0}")})
        Me.ReceiptNumberLabel.Dpi = 254.0!
        Me.ReceiptNumberLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ReceiptNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.ReceiptNumberLabel.Name = "XrLabel17"
        Me.ReceiptNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReceiptNumberLabel.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.ReceiptNumberLabel.StylePriority.UseBorders = False
        Me.ReceiptNumberLabel.StylePriority.UseFont = False
        Me.ReceiptNumberLabel.Text = "XrLabel17"
        '
        'ReceiptLabelA
        '
        Me.ReceiptLabelA.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReceiptLabelA.Dpi = 254.0!
        Me.ReceiptLabelA.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.ReceiptLabelA.Name = "XrLabel18"
        Me.ReceiptLabelA.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReceiptLabelA.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ReceiptLabelA.StylePriority.UseBorders = False
        Me.ReceiptLabelA.Text = "Page:"
        '
        'ReceiptLabelB
        '
        Me.ReceiptLabelB.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReceiptLabelB.CanGrow = False
        Me.ReceiptLabelB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReceiptToParameter, "Text", "{0}")})
        Me.ReceiptLabelB.Dpi = 254.0!
        Me.ReceiptLabelB.Font = New System.Drawing.Font("Trebuchet MS", 10.0!)
        Me.ReceiptLabelB.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ReceiptLabelB.Name = "XrLabel19"
        Me.ReceiptLabelB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReceiptLabelB.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ReceiptLabelB.StylePriority.UseBorders = False
        Me.ReceiptLabelB.StylePriority.UseFont = False
        Me.ReceiptLabelB.Text = "XrLabel19"
        '
        'ReceiptLabelC
        '
        Me.ReceiptLabelC.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ReceiptLabelC.Dpi = 254.0!
        Me.ReceiptLabelC.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ReceiptLabelC.Name = "XrLabel20"
        Me.ReceiptLabelC.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReceiptLabelC.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ReceiptLabelC.StylePriority.UseBorders = False
        Me.ReceiptLabelC.Text = "Printed On:"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Dpi = 254.0!
        Me.HeaderLabel.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold)
        Me.HeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(1316.155!, 5.291667!)
        Me.HeaderLabel.Name = "XrLabel23"
        Me.HeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderLabel.SizeF = New System.Drawing.SizeF(297.7916!, 44.97921!)
        Me.HeaderLabel.StylePriority.UseFont = False
        Me.HeaderLabel.Text = "Stock Adjustment Report"
        '
        'ReceiptFromParameter
        '
        Me.ReceiptFromParameter.Description = "PrintedOn"
        Me.ReceiptFromParameter.Name = "PrintedOn"
        Me.ReceiptFromParameter.Type = GetType(Date)
        Me.ReceiptFromParameter.ValueInfo = "9/16/2019"
        Me.ReceiptFromParameter.Visible = False
        '
        'ReceiptToParameter
        '
        Me.ReceiptToParameter.Description = "PreparedBy"
        Me.ReceiptToParameter.Name = "PreparedBy"
        Me.ReceiptToParameter.Type = GetType(Date)
        Me.ReceiptToParameter.ValueInfo = "10/1/2019"
        Me.ReceiptToParameter.Visible = False
        '
        'CodeLabel
        '
        Me.CodeLabel.BackColor = System.Drawing.Color.LightGray
        Me.CodeLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.CodeLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.sPreviousItemCode")})
        Me.CodeLabel.Dpi = 254.0!
        Me.CodeLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeLabel.LocationFloat = New DevExpress.Utils.PointFloat(1929.072!, 40.87501!)
        Me.CodeLabel.Name = "xrpageType"
        Me.CodeLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.CodeLabel.SizeF = New System.Drawing.SizeF(281.4698!, 51.72916!)
        Me.CodeLabel.StylePriority.UseBackColor = False
        Me.CodeLabel.StylePriority.UseBorders = False
        Me.CodeLabel.StylePriority.UseFont = False
        Me.CodeLabel.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0}"
        XrSummary8.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.CodeLabel.Summary = XrSummary8
        Me.CodeLabel.Text = "xrpageType"
        Me.CodeLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'AmountLabelB
        '
        Me.AmountLabelB.BackColor = System.Drawing.Color.LightGray
        Me.AmountLabelB.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.AmountLabelB.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.sNewItemCode")})
        Me.AmountLabelB.Dpi = 254.0!
        Me.AmountLabelB.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountLabelB.LocationFloat = New DevExpress.Utils.PointFloat(2210.542!, 40.87501!)
        Me.AmountLabelB.Name = "xrpageTitle"
        Me.AmountLabelB.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountLabelB.SizeF = New System.Drawing.SizeF(278.53!, 51.72916!)
        Me.AmountLabelB.StylePriority.UseBackColor = False
        Me.AmountLabelB.StylePriority.UseBorders = False
        Me.AmountLabelB.StylePriority.UseFont = False
        Me.AmountLabelB.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0}"
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.AmountLabelB.Summary = XrSummary7
        Me.AmountLabelB.Text = "xrpageTitle"
        Me.AmountLabelB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'AmountTotalLabel
        '
        Me.AmountTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.AmountTotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.AmountTotalLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Table_Adjustment.EndingBalance")})
        Me.AmountTotalLabel.Dpi = 254.0!
        Me.AmountTotalLabel.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(2489.072!, 40.87501!)
        Me.AmountTotalLabel.Name = "xrpageNumber"
        Me.AmountTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.AmountTotalLabel.SizeF = New System.Drawing.SizeF(280.0!, 51.72916!)
        Me.AmountTotalLabel.StylePriority.UseBackColor = False
        Me.AmountTotalLabel.StylePriority.UseBorders = False
        Me.AmountTotalLabel.StylePriority.UseFont = False
        Me.AmountTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:dd-MMM-yyyy hh:mm:ss tt}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.AmountTotalLabel.Summary = XrSummary6
        Me.AmountTotalLabel.Text = "xrpageNumber"
        Me.AmountTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'AcknowledgementReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageFooter, Me.PageHeader})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "SOLBETOR ERP Stock Adjustment Report"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter, Me.ReceiptFromParameter, Me.ReceiptToParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "16.2"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFifthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderFifthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderSixthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ItemCountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubjectLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DividerLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents FromDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents StartDateValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DateRangePanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DetailSixthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryHeaderCellB As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryHeaderCellC As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SubtitleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReceiptPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents ReceiptNumberLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReceiptFromParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReceiptLabelA As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReceiptLabelB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReceiptToParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReceiptLabelC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents AmountLabelB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CodeLabel As DevExpress.XtraReports.UI.XRLabel
End Class
