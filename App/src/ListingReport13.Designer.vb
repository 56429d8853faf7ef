<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class ListingReport13
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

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
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary9 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport13))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.FromDateValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.FromDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.FromDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateValue = New DevExpress.XtraReports.UI.XRLabel()
        Me.ToDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ToDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.SummaryLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.TotalLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FooterCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell14 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 52.91667!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0!)
        Me.DetailTable.Name = "XrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2864.125!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.DetailCell1, Me.DetailCell5, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4, Me.DetailCell7, Me.FooterCell1, Me.DetailCell9, Me.FooterCell2, Me.FooterCell3, Me.DetailCell11, Me.DetailCell13})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow5"
        Me.DetailRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "XrTableCell9"
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.RowNumberCell.Summary = XrSummary1
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.11508332009328943R
        '
        'DetailCell1
        '
        Me.DetailCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_payment.date")})
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell1.Name = "XrTableCell4"
        Me.DetailCell1.StylePriority.UseFont = False
        Me.DetailCell1.Text = "XrTableCell4"
        Me.DetailCell1.Weight = 0.2218801489587056R
        '
        'DetailCell5
        '
        Me.DetailCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_payment.pymt_no")})
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell5.Name = "XrTableCell7"
        Me.DetailCell5.StylePriority.UseFont = False
        Me.DetailCell5.Text = "XrTableCell7"
        Me.DetailCell5.Weight = 0.25743206209198854R
        '
        'DetailCell2
        '
        Me.DetailCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_payment.so_no")})
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell2.Name = "XrTableCell14"
        Me.DetailCell2.StylePriority.UseFont = False
        Me.DetailCell2.Text = "XrTableCell14"
        Me.DetailCell2.Weight = 0.33791882570091347R
        '
        'DetailCell3
        '
        Me.DetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_payment.dov_no")})
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell3.Name = "XrTableCell11"
        Me.DetailCell3.StylePriority.UseFont = False
        Me.DetailCell3.Text = "XrTableCell11"
        Me.DetailCell3.Weight = 0.5376099326020172R
        '
        'DetailCell4
        '
        Me.DetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_supplier.compname", "{0:dd/MM/yyyy}")})
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell4.Name = "XrTableCell22"
        Me.DetailCell4.StylePriority.UseFont = False
        Me.DetailCell4.StylePriority.UseTextAlignment = False
        Me.DetailCell4.Text = "XrTableCell22"
        Me.DetailCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell4.Weight = 0.19796519155388156R
        '
        'DetailCell7
        '
        Me.DetailCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.acccode", "{0:dd/MM/yyyy}")})
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell7.Name = "XrTableCell6"
        Me.DetailCell7.StylePriority.UseFont = False
        Me.DetailCell7.StylePriority.UseTextAlignment = False
        Me.DetailCell7.Text = "XrTableCell6"
        Me.DetailCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell7.Weight = 0.1990053058834064R
        '
        'FooterCell1
        '
        Me.FooterCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.memo", "{0:dd/MM/yyyy}")})
        Me.FooterCell1.Dpi = 254.0!
        Me.FooterCell1.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.FooterCell1.Name = "XrTableCell1"
        Me.FooterCell1.StylePriority.UseFont = False
        Me.FooterCell1.StylePriority.UseTextAlignment = False
        Me.FooterCell1.Text = "XrTableCell1"
        Me.FooterCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell1.Weight = 0.1975028619358345R
        '
        'DetailCell9
        '
        Me.DetailCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.amt", "{0:n2}")})
        Me.DetailCell9.Dpi = 254.0!
        Me.DetailCell9.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell9.Name = "XrTableCell96"
        Me.DetailCell9.StylePriority.UseFont = False
        Me.DetailCell9.StylePriority.UseTextAlignment = False
        Me.DetailCell9.Text = "XrTableCell96"
        Me.DetailCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell9.Weight = 0.18053301638223357R
        '
        'FooterCell2
        '
        Me.FooterCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.payamount", "{0:n2}")})
        Me.FooterCell2.Dpi = 254.0!
        Me.FooterCell2.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.FooterCell2.Name = "XrTableCell101"
        Me.FooterCell2.StylePriority.UseFont = False
        Me.FooterCell2.StylePriority.UseTextAlignment = False
        Me.FooterCell2.Text = "XrTableCell101"
        Me.FooterCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell2.Weight = 0.21292580620538545R
        '
        'FooterCell3
        '
        Me.FooterCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.beforetax", "{0:n2}")})
        Me.FooterCell3.Dpi = 254.0!
        Me.FooterCell3.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.FooterCell3.Name = "XrTableCell90"
        Me.FooterCell3.StylePriority.UseFont = False
        Me.FooterCell3.StylePriority.UseTextAlignment = False
        Me.FooterCell3.Text = "XrTableCell90"
        Me.FooterCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterCell3.Weight = 0.18203530521423966R
        '
        'DetailCell11
        '
        Me.DetailCell11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.afterdisc", "{0:n2}")})
        Me.DetailCell11.Dpi = 254.0!
        Me.DetailCell11.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell11.Name = "XrTableCell85"
        Me.DetailCell11.StylePriority.UseFont = False
        Me.DetailCell11.StylePriority.UseTextAlignment = False
        Me.DetailCell11.Text = "XrTableCell85"
        Me.DetailCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell11.Weight = 0.22728686203405285R
        '
        'DetailCell13
        '
        Me.DetailCell13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.remark", "{0:dd/MM/yyyy}")})
        Me.DetailCell13.Dpi = 254.0!
        Me.DetailCell13.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCell13.Name = "XrTableCell97"
        Me.DetailCell13.StylePriority.UseFont = False
        Me.DetailCell13.StylePriority.UseTextAlignment = False
        Me.DetailCell13.Text = "XrTableCell97"
        Me.DetailCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell13.Weight = 0.19438155893748502R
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
        Me.BottomMarginBand.HeightF = 76.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderPanel, Me.TitleLabel})
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 127.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FromDateValue, Me.FromDateLabel, Me.ToDateValue, Me.ToDateLabel})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1912.938!, 14.68757!)
        Me.HeaderPanel.Name = "XrPanel5"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'FromDateValue
        '
        Me.FromDateValue.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromDateValue.CanGrow = False
        Me.FromDateValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.FromDateParameter, "Text", "")})
        Me.FromDateValue.Dpi = 254.0!
        Me.FromDateValue.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.FromDateValue.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.FromDateValue.Name = "Label2"
        Me.FromDateValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromDateValue.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.FromDateValue.StylePriority.UseBorders = False
        Me.FromDateValue.StylePriority.UseFont = False
        Me.FromDateValue.Text = "Label2"
        '
        'FromDateParameter
        '
        Me.FromDateParameter.Description = "reportDate"
        Me.FromDateParameter.Name = "reportDate"
        Me.FromDateParameter.Type = GetType(Date)
        Me.FromDateParameter.ValueInfo = "01/01/2000"
        Me.FromDateParameter.Visible = False
        '
        'FromDateLabel
        '
        Me.FromDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.FromDateLabel.Dpi = 254.0!
        Me.FromDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.FromDateLabel.Name = "Label3"
        Me.FromDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FromDateLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.FromDateLabel.StylePriority.UseBorders = False
        Me.FromDateLabel.Text = "Tanggal    :"
        '
        'ToDateValue
        '
        Me.ToDateValue.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToDateValue.CanGrow = False
        Me.ToDateValue.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.ToDateParameter, "Text", "")})
        Me.ToDateValue.Dpi = 254.0!
        Me.ToDateValue.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.ToDateValue.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.ToDateValue.Name = "XrLabel46"
        Me.ToDateValue.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToDateValue.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.ToDateValue.StylePriority.UseBorders = False
        Me.ToDateValue.StylePriority.UseFont = False
        Me.ToDateValue.Text = "XrLabel46"
        '
        'ToDateParameter
        '
        Me.ToDateParameter.Description = "reportTitle"
        Me.ToDateParameter.Name = "reportTitle"
        Me.ToDateParameter.Type = GetType(Date)
        Me.ToDateParameter.ValueInfo = "01/01/2000"
        Me.ToDateParameter.Visible = False
        '
        'ToDateLabel
        '
        Me.ToDateLabel.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.ToDateLabel.Dpi = 254.0!
        Me.ToDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.ToDateLabel.Name = "XrLabel47"
        Me.ToDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ToDateLabel.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.ToDateLabel.StylePriority.UseBorders = False
        Me.ToDateLabel.Text = "Perusahaan    "
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(185.5981!, 14.68757!)
        Me.TitleLabel.Name = "XrLabel6"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(1527.968!, 87.31242!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "reportTitle"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SummaryLabel1, Me.SummaryLabel2, Me.SummaryLabel3, Me.SummaryLabel4, Me.SummaryLabel5, Me.TotalLabel4, Me.TotalLabel1, Me.TotalLabel2, Me.TotalLabel3})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 89.95834!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'SummaryLabel1
        '
        Me.SummaryLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.acccode")})
        Me.SummaryLabel1.Dpi = 254.0!
        Me.SummaryLabel1.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1562.976!, 6.538361!)
        Me.SummaryLabel1.Name = "Label11"
        Me.SummaryLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel1.SizeF = New System.Drawing.SizeF(186.1718!, 45.19085!)
        Me.SummaryLabel1.StylePriority.UseBorders = False
        Me.SummaryLabel1.StylePriority.UseFont = False
        Me.SummaryLabel1.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel1.Summary = XrSummary2
        Me.SummaryLabel1.Text = "Label11"
        Me.SummaryLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SummaryLabel2
        '
        Me.SummaryLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.memo")})
        Me.SummaryLabel2.Dpi = 254.0!
        Me.SummaryLabel2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1749.148!, 6.538361!)
        Me.SummaryLabel2.Name = "XrLabel49"
        Me.SummaryLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel2.SizeF = New System.Drawing.SizeF(184.7662!, 45.19085!)
        Me.SummaryLabel2.StylePriority.UseBorders = False
        Me.SummaryLabel2.StylePriority.UseFont = False
        Me.SummaryLabel2.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0}"
        XrSummary3.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel2.Summary = XrSummary3
        Me.SummaryLabel2.Text = "XrLabel49"
        Me.SummaryLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SummaryLabel3
        '
        Me.SummaryLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.amt")})
        Me.SummaryLabel3.Dpi = 254.0!
        Me.SummaryLabel3.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1933.914!, 6.538361!)
        Me.SummaryLabel3.Name = "SummaryLabel3"
        Me.SummaryLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel3.SizeF = New System.Drawing.SizeF(168.8909!, 45.19085!)
        Me.SummaryLabel3.StylePriority.UseBorders = False
        Me.SummaryLabel3.StylePriority.UseFont = False
        Me.SummaryLabel3.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel3.Summary = XrSummary4
        Me.SummaryLabel3.Text = "SummaryLabel3"
        Me.SummaryLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SummaryLabel4
        '
        Me.SummaryLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.payamount")})
        Me.SummaryLabel4.Dpi = 254.0!
        Me.SummaryLabel4.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2102.805!, 6.538361!)
        Me.SummaryLabel4.Name = "XrLabel38"
        Me.SummaryLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel4.SizeF = New System.Drawing.SizeF(199.1936!, 45.19085!)
        Me.SummaryLabel4.StylePriority.UseBorders = False
        Me.SummaryLabel4.StylePriority.UseFont = False
        Me.SummaryLabel4.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n2}"
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel4.Summary = XrSummary5
        Me.SummaryLabel4.Text = "XrLabel38"
        Me.SummaryLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'SummaryLabel5
        '
        Me.SummaryLabel5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.beforetax")})
        Me.SummaryLabel5.Dpi = 254.0!
        Me.SummaryLabel5.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel5.LocationFloat = New DevExpress.Utils.PointFloat(2301.999!, 6.538361!)
        Me.SummaryLabel5.Name = "XrLabel45"
        Me.SummaryLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel5.SizeF = New System.Drawing.SizeF(170.2966!, 45.19085!)
        Me.SummaryLabel5.StylePriority.UseBorders = False
        Me.SummaryLabel5.StylePriority.UseFont = False
        Me.SummaryLabel5.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n2}"
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel5.Summary = XrSummary6
        Me.SummaryLabel5.Text = "XrLabel45"
        Me.SummaryLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel4
        '
        Me.TotalLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.TotalLabel4.Dpi = 254.0!
        Me.TotalLabel4.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel4.LocationFloat = New DevExpress.Utils.PointFloat(996.5454!, 6.538361!)
        Me.TotalLabel4.Name = "XrLabel36"
        Me.TotalLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel4.SizeF = New System.Drawing.SizeF(184.0629!, 53.18748!)
        Me.TotalLabel4.StylePriority.UseBorders = False
        Me.TotalLabel4.StylePriority.UseFont = False
        Me.TotalLabel4.Text = "Customer"
        '
        'TotalLabel1
        '
        Me.TotalLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.payamount")})
        Me.TotalLabel1.Dpi = 254.0!
        Me.TotalLabel1.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2684.924!, 6.538361!)
        Me.TotalLabel1.Name = "XrLabel48"
        Me.TotalLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel1.SizeF = New System.Drawing.SizeF(181.8464!, 45.19085!)
        Me.TotalLabel1.StylePriority.UseBorders = False
        Me.TotalLabel1.StylePriority.UseFont = False
        Me.TotalLabel1.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n2}"
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabel1.Summary = XrSummary7
        Me.TotalLabel1.Text = "XrLabel48"
        Me.TotalLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel2
        '
        Me.TotalLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_so_pymt.afterdisc")})
        Me.TotalLabel2.Dpi = 254.0!
        Me.TotalLabel2.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2472.295!, 6.538361!)
        Me.TotalLabel2.Name = "XrLabel15"
        Me.TotalLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel2.SizeF = New System.Drawing.SizeF(212.6292!, 45.19085!)
        Me.TotalLabel2.StylePriority.UseBorders = False
        Me.TotalLabel2.StylePriority.UseFont = False
        Me.TotalLabel2.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:n2}"
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabel2.Summary = XrSummary8
        Me.TotalLabel2.Text = "XrLabel15"
        Me.TotalLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TotalLabel3
        '
        Me.TotalLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.TotalLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_supplier.compname")})
        Me.TotalLabel3.Dpi = 254.0!
        Me.TotalLabel3.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1377.777!, 6.538361!)
        Me.TotalLabel3.Name = "XrLabel37"
        Me.TotalLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TotalLabel3.SizeF = New System.Drawing.SizeF(185.1989!, 45.19085!)
        Me.TotalLabel3.StylePriority.UseBorders = False
        Me.TotalLabel3.StylePriority.UseFont = False
        Me.TotalLabel3.StylePriority.UseTextAlignment = False
        XrSummary9.FormatString = "{0}"
        XrSummary9.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary9.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalLabel3.Summary = XrSummary9
        Me.TotalLabel3.Text = "XrLabel37"
        Me.TotalLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 240.7708!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.HeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Top), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.HeaderTable.Name = "XrTable7"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2864.125!, 240.7708!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.DetailCell6, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6, Me.HeaderCell7, Me.DetailCell10, Me.HeaderCell8, Me.FooterCell6, Me.DetailCell12, Me.DetailCell14})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow7"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "XrTableCell26"
        Me.HeaderCell1.Text = "No"
        Me.HeaderCell1.Weight = 0.11508333703873813R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell2.Name = "XrTableCell78"
        Me.HeaderCell2.StylePriority.UseFont = False
        Me.HeaderCell2.Text = "No. Pembayaran"
        Me.HeaderCell2.Weight = 0.22035534424327902R
        '
        'DetailCell6
        '
        Me.DetailCell6.CanGrow = False
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DetailCell6.Name = "XrTableCell67"
        Me.DetailCell6.StylePriority.UseFont = False
        Me.DetailCell6.Text = "No. SO"
        Me.DetailCell6.Weight = 0.2562673164545619R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell3.Name = "XrTableCell50"
        Me.HeaderCell3.StylePriority.UseFont = False
        Me.HeaderCell3.Text = "No. DO"
        Me.HeaderCell3.Weight = 0.33638984515706805R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell4.Name = "XrTableCell61"
        Me.HeaderCell4.StylePriority.UseFont = False
        Me.HeaderCell4.StylePriority.UseTextAlignment = False
        Me.HeaderCell4.Text = "Customer / Supplier"
        Me.HeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell4.Weight = 0.5351771437397281R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell5.Name = "XrTableCell59"
        Me.HeaderCell5.StylePriority.UseFont = False
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = "Pembayaran"
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell5.Weight = 0.19706945387985392R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell6.Name = "XrTableCell72"
        Me.HeaderCell6.StylePriority.UseFont = False
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.Text = "Dokumen"
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell6.Weight = 0.19810480553289841R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell7.Name = "XrTableCell27"
        Me.HeaderCell7.StylePriority.UseFont = False
        Me.HeaderCell7.StylePriority.UseTextAlignment = False
        Me.HeaderCell7.Text = "No. Akun"
        Me.HeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell7.Weight = 0.19660905046493954R
        '
        'DetailCell10
        '
        Me.DetailCell10.CanGrow = False
        Me.DetailCell10.Dpi = 254.0!
        Me.DetailCell10.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DetailCell10.Name = "XrTableCell48"
        Me.DetailCell10.StylePriority.UseFont = False
        Me.DetailCell10.StylePriority.UseTextAlignment = False
        Me.DetailCell10.Text = "Nilai"
        Me.DetailCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.DetailCell10.Weight = 0.1797165125572116R
        '
        'HeaderCell8
        '
        Me.HeaderCell8.CanGrow = False
        Me.HeaderCell8.Dpi = 254.0!
        Me.HeaderCell8.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell8.Name = "XrTableCell41"
        Me.HeaderCell8.StylePriority.UseFont = False
        Me.HeaderCell8.StylePriority.UseTextAlignment = False
        Me.HeaderCell8.Text = "Qty"
        Me.HeaderCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell8.Weight = 0.21196167867147347R
        '
        'FooterCell6
        '
        Me.FooterCell6.CanGrow = False
        Me.FooterCell6.Dpi = 254.0!
        Me.FooterCell6.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.FooterCell6.Name = "XrTableCell60"
        Me.FooterCell6.StylePriority.UseFont = False
        Me.FooterCell6.StylePriority.UseTextAlignment = False
        Me.FooterCell6.Text = "Satuan"
        Me.FooterCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.FooterCell6.Weight = 0.18121185670424925R
        '
        'DetailCell12
        '
        Me.DetailCell12.CanGrow = False
        Me.DetailCell12.Dpi = 254.0!
        Me.DetailCell12.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DetailCell12.Name = "XrTableCell38"
        Me.DetailCell12.StylePriority.UseFont = False
        Me.DetailCell12.StylePriority.UseTextAlignment = False
        Me.DetailCell12.Text = "Price"
        Me.DetailCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.DetailCell12.Weight = 0.22625813194102057R
        '
        'DetailCell14
        '
        Me.DetailCell14.CanGrow = False
        Me.DetailCell14.Dpi = 254.0!
        Me.DetailCell14.Font = New System.Drawing.Font("Times New Roman", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DetailCell14.Name = "XrTableCell2"
        Me.DetailCell14.StylePriority.UseFont = False
        Me.DetailCell14.StylePriority.UseTextAlignment = False
        Me.DetailCell14.Text = "Keterangan"
        Me.DetailCell14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.DetailCell14.Weight = 0.1935022485992933R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 79.375!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = "Hal {0} dari {1}"
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2500.376!, 25.00001!)
        Me.PageInfo.Name = "XrPageInfo1"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ListingReport13
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "DataSet_Payment.repx"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(50, 40, 48, 76)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FromDateParameter, Me.ToDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "16.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FooterCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FooterCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell14 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FromDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ToDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents FromDateValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FromDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToDateValue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ToDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TotalLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents SummaryLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel5 As DevExpress.XtraReports.UI.XRLabel
End Class
