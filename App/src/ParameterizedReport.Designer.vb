<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ParameterizedReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParameterizedReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ValueLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportLine = New DevExpress.XtraReports.UI.XRLine()
        Me.ValueLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ValueLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleTable = New DevExpress.XtraReports.UI.XRTable()
        Me.TitleRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.TitleCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TitleCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.SummaryCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.DetailLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.DetailLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterNoteLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FooterLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.ReportDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReportTitleParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.LinePanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.PageLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72908!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.StylePriority.UseBorders = False
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.HeaderTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.HeaderTable.Name = "XrTable3"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2769.072!, 51.72908!)
        Me.HeaderTable.StylePriority.UseBorders = False
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.SummaryCell1, Me.SummaryCell2, Me.SummaryCell3})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow2"
        Me.HeaderRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.CanGrow = False
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "XrTableCell7"
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary5.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.RowNumberCell.Summary = XrSummary5
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.10399197971142249R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Employee.Tags")})
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "XrTableCell10"
        Me.HeaderCell1.StylePriority.UseTextAlignment = False
        Me.HeaderCell1.Text = "XrTableCell10"
        Me.HeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderCell1.Weight = 0.28646152327923735R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Employee.EMPName")})
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "XrTableCell11"
        Me.HeaderCell2.Text = "XrTableCell11"
        Me.HeaderCell2.Weight = 0.81900158910098395R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NoOfOrders", "{0:n0}")})
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = "XrTableCell12"
        Me.HeaderCell3.StylePriority.UseTextAlignment = False
        Me.HeaderCell3.Text = "XrTableCell12"
        Me.HeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell3.Weight = 0.31258272905759681R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotalBillValue", "{0:n0}")})
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "XrTableCell13"
        Me.HeaderCell4.StylePriority.UseTextAlignment = False
        Me.HeaderCell4.Text = "XrTableCell13"
        Me.HeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell4.Weight = 0.30688845731062883R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NoOfPieces", "{0:n0}")})
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = "XrTableCell14"
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n0}"
        XrSummary6.Func = DevExpress.XtraReports.UI.SummaryFunc.Max
        Me.HeaderCell5.Summary = XrSummary6
        Me.HeaderCell5.Text = "XrTableCell14"
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell5.Weight = 0.3133801229522269R
        '
        'SummaryCell1
        '
        Me.SummaryCell1.BackColor = System.Drawing.Color.LightGray
        Me.SummaryCell1.CanGrow = False
        Me.SummaryCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotalTakeHomeSalary", "{0:n0}")})
        Me.SummaryCell1.Dpi = 254.0!
        Me.SummaryCell1.Name = "XrTableCell15"
        Me.SummaryCell1.StylePriority.UseBackColor = False
        Me.SummaryCell1.StylePriority.UseTextAlignment = False
        Me.SummaryCell1.Text = "XrTableCell15"
        Me.SummaryCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryCell1.Weight = 0.31095055318008361R
        '
        'SummaryCell2
        '
        Me.SummaryCell2.BackColor = System.Drawing.Color.LightGray
        Me.SummaryCell2.CanGrow = False
        Me.SummaryCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotSalaryWOReAdjustment", "{0:n0}")})
        Me.SummaryCell2.Dpi = 254.0!
        Me.SummaryCell2.Name = "XrTableCell16"
        Me.SummaryCell2.StylePriority.UseBackColor = False
        Me.SummaryCell2.StylePriority.UseTextAlignment = False
        Me.SummaryCell2.Text = "XrTableCell16"
        Me.SummaryCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryCell2.Weight = 0.3109506894959518R
        '
        'SummaryCell3
        '
        Me.SummaryCell3.BackColor = System.Drawing.Color.LightGray
        Me.SummaryCell3.CanGrow = False
        Me.SummaryCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotalSalary", "{0:n0}")})
        Me.SummaryCell3.Dpi = 254.0!
        Me.SummaryCell3.Name = "XrTableCell17"
        Me.SummaryCell3.StylePriority.UseBackColor = False
        Me.SummaryCell3.StylePriority.UseTextAlignment = False
        Me.SummaryCell3.Text = "XrTableCell17"
        Me.SummaryCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryCell3.Weight = 0.3109501472414542R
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
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageLabel7, Me.PageLabel8, Me.PageLabel9, Me.ValueLabel3, Me.ValueLabel4, Me.ReportLine, Me.ValueLabel2, Me.ValueLabel1})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 124.3542!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'ValueLabel3
        '
        Me.ValueLabel3.Dpi = 254.0!
        Me.ValueLabel3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ValueLabel3.LocationFloat = New DevExpress.Utils.PointFloat(738.4691!, 40.87501!)
        Me.ValueLabel3.Name = "XrLabel1"
        Me.ValueLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel3.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.ValueLabel3.StylePriority.UseFont = False
        Me.ValueLabel3.Text = "XrLabel1"
        '
        'ValueLabel4
        '
        Me.ValueLabel4.BackColor = System.Drawing.Color.LightGray
        Me.ValueLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ValueLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NoOfPieces")})
        Me.ValueLabel4.Dpi = 254.0!
        Me.ValueLabel4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueLabel4.LocationFloat = New DevExpress.Utils.PointFloat(1649.072!, 40.87501!)
        Me.ValueLabel4.Name = "XrLabel2"
        Me.ValueLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel4.SizeF = New System.Drawing.SizeF(280.0!, 51.72916!)
        Me.ValueLabel4.StylePriority.UseBackColor = False
        Me.ValueLabel4.StylePriority.UseBorders = False
        Me.ValueLabel4.StylePriority.UseFont = False
        Me.ValueLabel4.StylePriority.UseTextAlignment = False
        XrSummary1.FormatString = "{0:n0}"
        XrSummary1.IgnoreNullValues = True
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ValueLabel4.Summary = XrSummary1
        Me.ValueLabel4.Text = "XrLabel2"
        Me.ValueLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportLine
        '
        Me.ReportLine.Dpi = 254.0!
        Me.ReportLine.LineWidth = 3.0!
        Me.ReportLine.LocationFloat = New DevExpress.Utils.PointFloat(1069.198!, 25.00001!)
        Me.ReportLine.Name = "XrLine9"
        Me.ReportLine.SizeF = New System.Drawing.SizeF(1700.0!, 5.291668!)
        '
        'ValueLabel2
        '
        Me.ValueLabel2.BackColor = System.Drawing.Color.LightGray
        Me.ValueLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ValueLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotalBillValue")})
        Me.ValueLabel2.Dpi = 254.0!
        Me.ValueLabel2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1370.542!, 40.87501!)
        Me.ValueLabel2.Name = "XrLabel10"
        Me.ValueLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel2.SizeF = New System.Drawing.SizeF(278.53!, 51.72916!)
        Me.ValueLabel2.StylePriority.UseBackColor = False
        Me.ValueLabel2.StylePriority.UseBorders = False
        Me.ValueLabel2.StylePriority.UseFont = False
        Me.ValueLabel2.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n0}"
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ValueLabel2.Summary = XrSummary2
        Me.ValueLabel2.Text = "XrLabel10"
        Me.ValueLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ValueLabel1
        '
        Me.ValueLabel1.BackColor = System.Drawing.Color.LightGray
        Me.ValueLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ValueLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NoOfOrders")})
        Me.ValueLabel1.Dpi = 254.0!
        Me.ValueLabel1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1089.072!, 40.87501!)
        Me.ValueLabel1.Name = "XrLabel9"
        Me.ValueLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ValueLabel1.SizeF = New System.Drawing.SizeF(281.4698!, 51.72916!)
        Me.ValueLabel1.StylePriority.UseBackColor = False
        Me.ValueLabel1.StylePriority.UseBorders = False
        Me.ValueLabel1.StylePriority.UseFont = False
        Me.ValueLabel1.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n0}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ValueLabel1.Summary = XrSummary3
        Me.ValueLabel1.Text = "XrLabel9"
        Me.ValueLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageTitleLabel
        '
        Me.PageTitleLabel.Dpi = 254.0!
        Me.PageTitleLabel.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.PageTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.PageTitleLabel.Multiline = True
        Me.PageTitleLabel.Name = "XrLabel8"
        Me.PageTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageTitleLabel.SizeF = New System.Drawing.SizeF(840.3636!, 121.7084!)
        Me.PageTitleLabel.StylePriority.UseFont = False
        Me.PageTitleLabel.StylePriority.UseTextAlignment = False
        Me.PageTitleLabel.Text = "Doctor Wise Revenue"
        Me.PageTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'TitleTable
        '
        Me.TitleTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.TitleTable.BackColor = System.Drawing.Color.LightGray
        Me.TitleTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.TitleTable.Dpi = 254.0!
        Me.TitleTable.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 121.7084!)
        Me.TitleTable.Name = "XrTable4"
        Me.TitleTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.TitleRow})
        Me.TitleTable.SizeF = New System.Drawing.SizeF(2769.072!, 108.4791!)
        Me.TitleTable.StylePriority.UseBackColor = False
        Me.TitleTable.StylePriority.UseBorders = False
        Me.TitleTable.StylePriority.UseFont = False
        Me.TitleTable.StylePriority.UseTextAlignment = False
        Me.TitleTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TitleRow
        '
        Me.TitleRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.TitleCell1, Me.TitleCell2, Me.TitleCell3, Me.TitleCell4, Me.TitleCell5, Me.TitleCell6, Me.SummaryCell4, Me.SummaryCell5, Me.SummaryCell6})
        Me.TitleRow.Dpi = 254.0!
        Me.TitleRow.Name = "XrTableRow3"
        Me.TitleRow.Weight = 1.0R
        '
        'TitleCell1
        '
        Me.TitleCell1.CanGrow = False
        Me.TitleCell1.Dpi = 254.0!
        Me.TitleCell1.Name = "XrTableCell2"
        Me.TitleCell1.StylePriority.UseTextAlignment = False
        Me.TitleCell1.Text = "XrTableCell2"
        Me.TitleCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TitleCell1.Weight = 0.1089277996298805R
        '
        'TitleCell2
        '
        Me.TitleCell2.CanGrow = False
        Me.TitleCell2.Dpi = 254.0!
        Me.TitleCell2.Multiline = True
        Me.TitleCell2.Name = "XrTableCell3"
        Me.TitleCell2.Text = "XrTableCell3"
        Me.TitleCell2.Weight = 0.29262925763484815R
        '
        'TitleCell3
        '
        Me.TitleCell3.CanGrow = False
        Me.TitleCell3.Dpi = 254.0!
        Me.TitleCell3.Name = "XrTableCell4"
        Me.TitleCell3.Text = "XrTableCell4"
        Me.TitleCell3.Weight = 0.84229200070175254R
        '
        'TitleCell4
        '
        Me.TitleCell4.CanGrow = False
        Me.TitleCell4.Dpi = 254.0!
        Me.TitleCell4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleCell4.Name = "XrTableCell5"
        Me.TitleCell4.StylePriority.UseFont = False
        Me.TitleCell4.StylePriority.UseTextAlignment = False
        Me.TitleCell4.Text = "XrTableCell5"
        Me.TitleCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TitleCell4.Weight = 0.3197930658592238R
        '
        'TitleCell5
        '
        Me.TitleCell5.CanGrow = False
        Me.TitleCell5.Dpi = 254.0!
        Me.TitleCell5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleCell5.Name = "XrTableCell6"
        Me.TitleCell5.StylePriority.UseFont = False
        Me.TitleCell5.StylePriority.UseTextAlignment = False
        Me.TitleCell5.Text = "XrTableCell6"
        Me.TitleCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TitleCell5.Weight = 0.31979309427265734R
        '
        'TitleCell6
        '
        Me.TitleCell6.CanGrow = False
        Me.TitleCell6.Dpi = 254.0!
        Me.TitleCell6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleCell6.Name = "XrTableCell18"
        Me.TitleCell6.StylePriority.UseFont = False
        Me.TitleCell6.StylePriority.UseTextAlignment = False
        Me.TitleCell6.Text = "XrTableCell18"
        Me.TitleCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.TitleCell6.Weight = 0.31979307417034898R
        '
        'SummaryCell4
        '
        Me.SummaryCell4.BackColor = System.Drawing.Color.White
        Me.SummaryCell4.CanGrow = False
        Me.SummaryCell4.Dpi = 254.0!
        Me.SummaryCell4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryCell4.Name = "XrTableCell19"
        Me.SummaryCell4.StylePriority.UseBackColor = False
        Me.SummaryCell4.StylePriority.UseFont = False
        Me.SummaryCell4.StylePriority.UseTextAlignment = False
        Me.SummaryCell4.Text = "XrTableCell19"
        Me.SummaryCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell4.Weight = 0.31979308531750683R
        '
        'SummaryCell5
        '
        Me.SummaryCell5.BackColor = System.Drawing.Color.Transparent
        Me.SummaryCell5.CanGrow = False
        Me.SummaryCell5.Dpi = 254.0!
        Me.SummaryCell5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryCell5.Name = "XrTableCell8"
        Me.SummaryCell5.StylePriority.UseBackColor = False
        Me.SummaryCell5.StylePriority.UseFont = False
        Me.SummaryCell5.StylePriority.UseTextAlignment = False
        Me.SummaryCell5.Text = "XrTableCell8"
        Me.SummaryCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell5.Weight = 0.31979308217741576R
        '
        'SummaryCell6
        '
        Me.SummaryCell6.BackColor = System.Drawing.Color.Transparent
        Me.SummaryCell6.CanGrow = False
        Me.SummaryCell6.Dpi = 254.0!
        Me.SummaryCell6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryCell6.Name = "XrTableCell9"
        Me.SummaryCell6.StylePriority.UseBackColor = False
        Me.SummaryCell6.StylePriority.UseFont = False
        Me.SummaryCell6.StylePriority.UseTextAlignment = False
        Me.SummaryCell6.Text = "XrTableCell9"
        Me.SummaryCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.SummaryCell6.Weight = 0.31979320416879431R
        '
        'DetailPanel
        '
        Me.DetailPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabel2, Me.DetailLabel1, Me.FooterNoteLabel, Me.FooterLabel})
        Me.DetailPanel.Dpi = 254.0!
        Me.DetailPanel.LocationFloat = New DevExpress.Utils.PointFloat(1161.521!, 50.27087!)
        Me.DetailPanel.Name = "XrPanel2"
        Me.DetailPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.DetailPanel.StylePriority.UseBorders = False
        '
        'DetailLabel2
        '
        Me.DetailLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel2.CanGrow = False
        Me.DetailLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.StartDateParameter, "Text", "Parameter1")})
        Me.DetailLabel2.Dpi = 254.0!
        Me.DetailLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.DetailLabel2.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.DetailLabel2.Name = "XrLabel4"
        Me.DetailLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel2.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.DetailLabel2.StylePriority.UseBorders = False
        Me.DetailLabel2.StylePriority.UseFont = False
        Me.DetailLabel2.Text = "XrLabel4"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "ProductTo"
        Me.StartDateParameter.Name = "ProductTo"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.Visible = False
        '
        'DetailLabel1
        '
        Me.DetailLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel1.Dpi = 254.0!
        Me.DetailLabel1.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.DetailLabel1.Name = "XrLabel11"
        Me.DetailLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel1.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.DetailLabel1.StylePriority.UseBorders = False
        Me.DetailLabel1.Text = "To"
        '
        'FooterNoteLabel
        '
        Me.FooterNoteLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FooterNoteLabel.CanGrow = False
        Me.FooterNoteLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.EndDateParameter, "Text", "Parameter1")})
        Me.FooterNoteLabel.Dpi = 254.0!
        Me.FooterNoteLabel.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FooterNoteLabel.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.FooterNoteLabel.Name = "XrLabel12"
        Me.FooterNoteLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterNoteLabel.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.FooterNoteLabel.StylePriority.UseBorders = False
        Me.FooterNoteLabel.StylePriority.UseFont = False
        Me.FooterNoteLabel.Text = "XrLabel12"
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "ProductID"
        Me.EndDateParameter.Name = "ProductID"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.Visible = False
        '
        'FooterLabel
        '
        Me.FooterLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FooterLabel.Dpi = 254.0!
        Me.FooterLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.FooterLabel.Name = "XrLabel13"
        Me.FooterLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FooterLabel.StylePriority.UseBorders = False
        Me.FooterLabel.Text = "From"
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
        Me.PageInfo.Format = "Page {0:d} of {1:d}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "TitleStyle"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageLabel6, Me.LinePanel, Me.PageLabel5, Me.PageTitleLabel, Me.DetailPanel, Me.TitleTable})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 230.1875!
        Me.PageHeader.Name = "PageHeader"
        '
        'ReportDateParameter
        '
        Me.ReportDateParameter.Description = "ProductNm"
        Me.ReportDateParameter.Name = "ProductNm"
        Me.ReportDateParameter.Type = GetType(Date)
        Me.ReportDateParameter.ValueInfo = ""
        Me.ReportDateParameter.Visible = False
        '
        'ReportTitleParameter
        '
        Me.ReportTitleParameter.Description = "AdviceSlipDateFrom"
        Me.ReportTitleParameter.Name = "AdviceSlipDateFrom"
        Me.ReportTitleParameter.Type = GetType(Date)
        Me.ReportTitleParameter.ValueInfo = ""
        Me.ReportTitleParameter.Visible = False
        '
        'PageLabel5
        '
        Me.PageLabel5.Dpi = 254.0!
        Me.PageLabel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageLabel5.LocationFloat = New DevExpress.Utils.PointFloat(2166.896!, 5.291707!)
        Me.PageLabel5.Name = "XrLabel18"
        Me.PageLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel5.SizeF = New System.Drawing.SizeF(351.8958!, 44.97921!)
        Me.PageLabel5.StylePriority.UseFont = False
        Me.PageLabel5.Text = "City"
        '
        'LinePanel
        '
        Me.LinePanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.LinePanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageLabel1, Me.PageLabel2, Me.PageLabel3, Me.PageLabel4})
        Me.LinePanel.Dpi = 254.0!
        Me.LinePanel.LocationFloat = New DevExpress.Utils.PointFloat(2007.928!, 50.27087!)
        Me.LinePanel.Name = "XrPanel1"
        Me.LinePanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.LinePanel.StylePriority.UseBorders = False
        '
        'PageLabel1
        '
        Me.PageLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageLabel1.CanGrow = False
        Me.PageLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReportDateParameter, "Text", "Parameter1")})
        Me.PageLabel1.Dpi = 254.0!
        Me.PageLabel1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PageLabel1.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.PageLabel1.Name = "XrLabel20"
        Me.PageLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel1.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.PageLabel1.StylePriority.UseBorders = False
        Me.PageLabel1.StylePriority.UseFont = False
        Me.PageLabel1.Text = "XrLabel20"
        '
        'PageLabel2
        '
        Me.PageLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageLabel2.Dpi = 254.0!
        Me.PageLabel2.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.PageLabel2.Name = "XrLabel21"
        Me.PageLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel2.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PageLabel2.StylePriority.UseBorders = False
        Me.PageLabel2.Text = "To"
        '
        'PageLabel3
        '
        Me.PageLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageLabel3.CanGrow = False
        Me.PageLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ReportTitleParameter, "Text", "Parameter1")})
        Me.PageLabel3.Dpi = 254.0!
        Me.PageLabel3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.PageLabel3.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.PageLabel3.Name = "XrLabel22"
        Me.PageLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel3.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.PageLabel3.StylePriority.UseBorders = False
        Me.PageLabel3.StylePriority.UseFont = False
        Me.PageLabel3.Text = "XrLabel22"
        '
        'PageLabel4
        '
        Me.PageLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PageLabel4.Dpi = 254.0!
        Me.PageLabel4.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.PageLabel4.Name = "XrLabel14"
        Me.PageLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel4.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PageLabel4.StylePriority.UseBorders = False
        Me.PageLabel4.Text = "From"
        '
        'PageLabel6
        '
        Me.PageLabel6.Dpi = 254.0!
        Me.PageLabel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageLabel6.LocationFloat = New DevExpress.Utils.PointFloat(1325.563!, 5.291667!)
        Me.PageLabel6.Name = "XrLabel3"
        Me.PageLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel6.SizeF = New System.Drawing.SizeF(297.7916!, 44.97921!)
        Me.PageLabel6.StylePriority.UseFont = False
        Me.PageLabel6.Text = "XrLabel3"
        '
        'PageLabel9
        '
        Me.PageLabel9.BackColor = System.Drawing.Color.LightGray
        Me.PageLabel9.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.PageLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotalTakeHomeSalary")})
        Me.PageLabel9.Dpi = 254.0!
        Me.PageLabel9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageLabel9.LocationFloat = New DevExpress.Utils.PointFloat(1929.072!, 40.87501!)
        Me.PageLabel9.Name = "XrLabel5"
        Me.PageLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel9.SizeF = New System.Drawing.SizeF(281.4698!, 51.72916!)
        Me.PageLabel9.StylePriority.UseBackColor = False
        Me.PageLabel9.StylePriority.UseBorders = False
        Me.PageLabel9.StylePriority.UseFont = False
        Me.PageLabel9.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n0}"
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.PageLabel9.Summary = XrSummary4
        Me.PageLabel9.Text = "XrLabel5"
        Me.PageLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageLabel8
        '
        Me.PageLabel8.BackColor = System.Drawing.Color.LightGray
        Me.PageLabel8.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.PageLabel8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotSalaryWOReAdjustment")})
        Me.PageLabel8.Dpi = 254.0!
        Me.PageLabel8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageLabel8.LocationFloat = New DevExpress.Utils.PointFloat(2210.542!, 40.87501!)
        Me.PageLabel8.Name = "XrLabel7"
        Me.PageLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel8.SizeF = New System.Drawing.SizeF(278.53!, 51.72916!)
        Me.PageLabel8.StylePriority.UseBackColor = False
        Me.PageLabel8.StylePriority.UseBorders = False
        Me.PageLabel8.StylePriority.UseFont = False
        Me.PageLabel8.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:n0}"
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.PageLabel8.Summary = XrSummary8
        Me.PageLabel8.Text = "XrLabel7"
        Me.PageLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageLabel7
        '
        Me.PageLabel7.BackColor = System.Drawing.Color.LightGray
        Me.PageLabel7.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.PageLabel7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "TotalSalary")})
        Me.PageLabel7.Dpi = 254.0!
        Me.PageLabel7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageLabel7.LocationFloat = New DevExpress.Utils.PointFloat(2489.072!, 40.87501!)
        Me.PageLabel7.Name = "XrLabel6"
        Me.PageLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel7.SizeF = New System.Drawing.SizeF(280.0!, 51.72916!)
        Me.PageLabel7.StylePriority.UseBackColor = False
        Me.PageLabel7.StylePriority.UseBorders = False
        Me.PageLabel7.StylePriority.UseFont = False
        Me.PageLabel7.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n0}"
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.PageLabel7.Summary = XrSummary7
        Me.PageLabel7.Text = "XrLabel6"
        Me.PageLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ParameterizedReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooter, Me.PageHeader})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Doctor Wise Revenue"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter, Me.ReportDateParameter, Me.ReportTitleParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "20.2"
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents TitleRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents TitleCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ValueLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents FooterLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterNoteLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DetailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DetailPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents SummaryCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReportTitleParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents LinePanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PageLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel9 As DevExpress.XtraReports.UI.XRLabel
End Class
