<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GroupedSalesReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Microsoft Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Microsoft Report Designer
    'It can be modified using the Microsoft Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedSalesReport3))
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.FirstParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.FooterLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellSix = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCellSeven = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.BottomTable = New DevExpress.XtraReports.UI.XRTable()
        Me.BottomRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.BottomCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderLine = New DevExpress.XtraReports.UI.XRLine()
        Me.PageHeaderPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageHeaderLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.SecondParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 100.5417!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Times New Roman", 20.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(576.7917!, 11.77084!)
        Me.TitleLabel.Name = "XrLabel18"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(957.7917!, 76.72919!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "TỔNG HỢP DOANH SỐ KHÁCH HÀNG"
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SubtitleLabel.Dpi = 254.0!
        Me.SubtitleLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CtyNhan!ToUpper]")})
        Me.SubtitleLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.SubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1634.285!, 13.22917!)
        Me.SubtitleLabel.Name = "XrLabel10"
        Me.SubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SubtitleLabel.SizeF = New System.Drawing.SizeF(165.9503!, 47.625!)
        Me.SubtitleLabel.StylePriority.UseBorders = False
        Me.SubtitleLabel.StylePriority.UseFont = False
        Me.SubtitleLabel.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SubtitleLabel.Summary = XrSummary1
        Me.SubtitleLabel.Text = "XrLabel10"
        Me.SubtitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SubtitleLabel.TextFormatString = "{0:n0}"
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 64.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'FirstParameter
        '
        Me.FirstParameter.Description = "tungay"
        Me.FirstParameter.Name = "tungay"
        Me.FirstParameter.Visible = False
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterLabelOne, Me.FooterLabelTwo, Me.FooterLabelThree, Me.FooterLabelFour})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 100.5417!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'FooterLabelOne
        '
        Me.FooterLabelOne.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabelOne.Dpi = 254.0!
        Me.FooterLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CtyNhan!ToUpper]")})
        Me.FooterLabelOne.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(1506.275!, 25.00001!)
        Me.FooterLabelOne.Name = "XrLabel30"
        Me.FooterLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabelOne.SizeF = New System.Drawing.SizeF(187.1169!, 47.625!)
        Me.FooterLabelOne.StylePriority.UseBorders = False
        Me.FooterLabelOne.StylePriority.UseFont = False
        Me.FooterLabelOne.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterLabelOne.Summary = XrSummary2
        Me.FooterLabelOne.Text = "XrLabel30"
        Me.FooterLabelOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterLabelOne.TextFormatString = "{0:n0}"
        '
        'FooterLabelTwo
        '
        Me.FooterLabelTwo.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabelTwo.Dpi = 254.0!
        Me.FooterLabelTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[SLuong_nest_ck]")})
        Me.FooterLabelTwo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(1268.726!, 25.00001!)
        Me.FooterLabelTwo.Name = "XrLabel29"
        Me.FooterLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabelTwo.SizeF = New System.Drawing.SizeF(236.764!, 47.625!)
        Me.FooterLabelTwo.StylePriority.UseBorders = False
        Me.FooterLabelTwo.StylePriority.UseFont = False
        Me.FooterLabelTwo.StylePriority.UseTextAlignment = False
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterLabelTwo.Summary = XrSummary3
        Me.FooterLabelTwo.Text = "XrLabel29"
        Me.FooterLabelTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterLabelTwo.TextFormatString = "{0:n0}"
        '
        'FooterLabelThree
        '
        Me.FooterLabelThree.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabelThree.Dpi = 254.0!
        Me.FooterLabelThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tien_giamck]")})
        Me.FooterLabelThree.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(1693.392!, 25.00001!)
        Me.FooterLabelThree.Name = "XrLabel28"
        Me.FooterLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabelThree.SizeF = New System.Drawing.SizeF(236.764!, 47.625!)
        Me.FooterLabelThree.StylePriority.UseBorders = False
        Me.FooterLabelThree.StylePriority.UseFont = False
        Me.FooterLabelThree.StylePriority.UseTextAlignment = False
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterLabelThree.Summary = XrSummary4
        Me.FooterLabelThree.Text = "XrLabel28"
        Me.FooterLabelThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterLabelThree.TextFormatString = "{0:n0}"
        '
        'FooterLabelFour
        '
        Me.FooterLabelFour.Dpi = 254.0!
        Me.FooterLabelFour.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.FooterLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(898.2817!, 25.00001!)
        Me.FooterLabelFour.Name = "XrLabel31"
        Me.FooterLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabelFour.SizeF = New System.Drawing.SizeF(314.8541!, 47.625!)
        Me.FooterLabelFour.StylePriority.UseFont = False
        Me.FooterLabelFour.Text = "TỔNG"
        '
        'ReportPageInfo
        '
        Me.ReportPageInfo.Dpi = 254.0!
        Me.ReportPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1668.376!, 14.47586!)
        Me.ReportPageInfo.Name = "XrPageInfo2"
        Me.ReportPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.ReportPageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.ReportPageInfo.StylePriority.UseTextAlignment = False
        Me.ReportPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.ReportPageInfo.TextFormatString = "{0:dd/MM/yyyy h:mm:ss tt}"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 52.91667!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(10.58333!, 0.0!)
        Me.DetailTable.Name = "XrTable3"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2026.417!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        Me.DetailTable.StylePriority.UseFont = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCellOne, Me.DetailCellTwo, Me.GroupCellOne, Me.GroupCellTwo, Me.DetailCellThree, Me.DetailCellFour, Me.DetailCellFive, Me.DetailCellSix})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow4"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailCellOne
        '
        Me.DetailCellOne.CanGrow = False
        Me.DetailCellOne.Dpi = 254.0!
        Me.DetailCellOne.Name = "XrTableCell1"
        XrSummary5.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.DetailCellOne.Summary = XrSummary5
        Me.DetailCellOne.Weight = 0.10084785515085737R
        '
        'DetailCellTwo
        '
        Me.DetailCellTwo.Dpi = 254.0!
        Me.DetailCellTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ten_kh]")})
        Me.DetailCellTwo.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCellTwo.Multiline = True
        Me.DetailCellTwo.Name = "XrTableCell10"
        Me.DetailCellTwo.StylePriority.UseFont = False
        Me.DetailCellTwo.Text = "XrTableCell10"
        Me.DetailCellTwo.Weight = 0.8608627758987758R
        '
        'GroupCellOne
        '
        Me.GroupCellOne.Dpi = 254.0!
        Me.GroupCellOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ten_Nhom]")})
        Me.GroupCellOne.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.GroupCellOne.Name = "XrTableCell2"
        Me.GroupCellOne.StylePriority.UseFont = False
        Me.GroupCellOne.Text = "XrTableCell2"
        Me.GroupCellOne.Weight = 0.12098723601790479R
        '
        'GroupCellTwo
        '
        Me.GroupCellTwo.Dpi = 254.0!
        Me.GroupCellTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Ma_kh]")})
        Me.GroupCellTwo.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.GroupCellTwo.Name = "XrTableCell4"
        Me.GroupCellTwo.StylePriority.UseFont = False
        Me.GroupCellTwo.StylePriority.UseTextAlignment = False
        Me.GroupCellTwo.Text = "XrTableCell4"
        Me.GroupCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCellTwo.Weight = 0.1523240938437746R
        '
        'DetailCellThree
        '
        Me.DetailCellThree.CanGrow = False
        Me.DetailCellThree.Dpi = 254.0!
        Me.DetailCellThree.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Phai_Thu]")})
        Me.DetailCellThree.Font = New System.Drawing.Font("Times New Roman", 8.0!)
        Me.DetailCellThree.Name = "XrTableCell5"
        Me.DetailCellThree.StylePriority.UseFont = False
        Me.DetailCellThree.Text = "XrTableCell5"
        Me.DetailCellThree.Weight = 0.8354842749610191R
        '
        'DetailCellFour
        '
        Me.DetailCellFour.CanGrow = False
        Me.DetailCellFour.Dpi = 254.0!
        Me.DetailCellFour.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tien_giamck]")})
        Me.DetailCellFour.Name = "XrTableCell6"
        Me.DetailCellFour.StylePriority.UseTextAlignment = False
        Me.DetailCellFour.Text = "XrTableCell6"
        Me.DetailCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCellFour.TextFormatString = "{0:n0}"
        Me.DetailCellFour.Weight = 0.3512881852207525R
        '
        'DetailCellFive
        '
        Me.DetailCellFive.CanGrow = False
        Me.DetailCellFive.Dpi = 254.0!
        Me.DetailCellFive.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Tien_Ck]")})
        Me.DetailCellFive.Name = "XrTableCell7"
        Me.DetailCellFive.StylePriority.UseTextAlignment = False
        Me.DetailCellFive.Text = "XrTableCell7"
        Me.DetailCellFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCellFive.TextFormatString = "{0:n0}"
        Me.DetailCellFive.Weight = 0.24397575324577855R
        '
        'DetailCellSix
        '
        Me.DetailCellSix.CanGrow = False
        Me.DetailCellSix.Dpi = 254.0!
        Me.DetailCellSix.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[Sl_Nhap]")})
        Me.DetailCellSix.Name = "XrTableCell17"
        Me.DetailCellSix.StylePriority.UseTextAlignment = False
        Me.DetailCellSix.Text = "XrTableCell17"
        Me.DetailCellSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCellSix.TextFormatString = "{0:n0}"
        Me.DetailCellSix.Weight = 0.3342298256611371R
        '
        'DetailCellSeven
        '
        Me.DetailCellSeven.Dpi = 254.0!
        Me.DetailCellSeven.Name = "XrTableCell3"
        Me.DetailCellSeven.StylePriority.UseTextAlignment = False
        Me.DetailCellSeven.Text = "Thanh tien"
        Me.DetailCellSeven.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCellSeven.Weight = 0.2439757404055285R
        '
        'DetailLabel
        '
        Me.DetailLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel.Dpi = 254.0!
        Me.DetailLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[SLuong_nest_ck]")})
        Me.DetailLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel.LocationFloat = New DevExpress.Utils.PointFloat(1397.521!, 13.22917!)
        Me.DetailLabel.Name = "XrLabel2"
        Me.DetailLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel.SizeF = New System.Drawing.SizeF(236.764!, 47.625!)
        Me.DetailLabel.StylePriority.UseBorders = False
        Me.DetailLabel.StylePriority.UseFont = False
        Me.DetailLabel.StylePriority.UseTextAlignment = False
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.DetailLabel.Summary = XrSummary6
        Me.DetailLabel.Text = "XrLabel2"
        Me.DetailLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailLabel.TextFormatString = "{0:n0}"
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 45.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomTable
        '
        Me.BottomTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.BottomTable.Dpi = 254.0!
        Me.BottomTable.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BottomTable.LocationFloat = New DevExpress.Utils.PointFloat(10.58333!, 116.4167!)
        Me.BottomTable.Name = "XrTable2"
        Me.BottomTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.BottomRow})
        Me.BottomTable.SizeF = New System.Drawing.SizeF(2026.417!, 60.85415!)
        Me.BottomTable.StylePriority.UseBorders = False
        Me.BottomTable.StylePriority.UseFont = False
        '
        'BottomRow
        '
        Me.BottomRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.BottomCellOne, Me.BottomCellTwo, Me.GroupCellThree, Me.GroupCellFour, Me.BottomCellThree, Me.BottomCellFour, Me.DetailCellSeven, Me.BottomCellFive})
        Me.BottomRow.Dpi = 254.0!
        Me.BottomRow.Name = "XrTableRow3"
        Me.BottomRow.Weight = 1.0R
        '
        'BottomCellOne
        '
        Me.BottomCellOne.Dpi = 254.0!
        Me.BottomCellOne.Name = "XrTableCell8"
        Me.BottomCellOne.Text = "STT"
        Me.BottomCellOne.Weight = 0.1008478097321783R
        '
        'BottomCellTwo
        '
        Me.BottomCellTwo.Dpi = 254.0!
        Me.BottomCellTwo.Name = "XrTableCell9"
        Me.BottomCellTwo.Text = "Tên khách hàng"
        Me.BottomCellTwo.Weight = 0.8608627679654719R
        '
        'GroupCellThree
        '
        Me.GroupCellThree.Dpi = 254.0!
        Me.GroupCellThree.Name = "XrTableCell11"
        Me.GroupCellThree.Text = "Nhóm KH"
        Me.GroupCellThree.Weight = 0.12098732805795245R
        '
        'GroupCellFour
        '
        Me.GroupCellFour.Dpi = 254.0!
        Me.GroupCellFour.Name = "XrTableCell12"
        Me.GroupCellFour.StylePriority.UseTextAlignment = False
        Me.GroupCellFour.Text = "Mã KH"
        Me.GroupCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupCellFour.Weight = 0.1523237340875888R
        '
        'BottomCellThree
        '
        Me.BottomCellThree.Dpi = 254.0!
        Me.BottomCellThree.Name = "XrTableCell13"
        Me.BottomCellThree.Text = "Thành tiền"
        Me.BottomCellThree.Weight = 0.8354845960291404R
        '
        'BottomCellFour
        '
        Me.BottomCellFour.Dpi = 254.0!
        Me.BottomCellFour.Name = "XrTableCell14"
        Me.BottomCellFour.Text = "Giảm giá"
        Me.BottomCellFour.Weight = 0.3512881980610026R
        '
        'BottomCellFive
        '
        Me.BottomCellFive.Dpi = 254.0!
        Me.BottomCellFive.Name = "XrTableCell8new"
        Me.BottomCellFive.Text = "[Nguoi_Tao] +'Lần mua'"
        Me.BottomCellFive.Weight = 0.3342298256611371R
        '
        'BottomLabel
        '
        Me.BottomLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.BottomLabel.Dpi = 254.0!
        Me.BottomLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tien_giamck]")})
        Me.BottomLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BottomLabel.LocationFloat = New DevExpress.Utils.PointFloat(1800.236!, 13.22917!)
        Me.BottomLabel.Name = "ghichu"
        Me.BottomLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.BottomLabel.SizeF = New System.Drawing.SizeF(236.764!, 47.625!)
        Me.BottomLabel.StylePriority.UseBorders = False
        Me.BottomLabel.StylePriority.UseFont = False
        Me.BottomLabel.StylePriority.UseTextAlignment = False
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.BottomLabel.Summary = XrSummary7
        Me.BottomLabel.Text = "ghichu"
        Me.BottomLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.BottomLabel.TextFormatString = "{0:n0}"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderLine, Me.PageHeaderPageInfo, Me.PageHeaderLabelOne})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 79.375!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageHeaderLine
        '
        Me.PageHeaderLine.Dpi = 254.0!
        Me.PageHeaderLine.LocationFloat = New DevExpress.Utils.PointFloat(5.291667!, 63.5!)
        Me.PageHeaderLine.Name = "XrLine1"
        Me.PageHeaderLine.SizeF = New System.Drawing.SizeF(1997.604!, 7.9375!)
        '
        'PageHeaderPageInfo
        '
        Me.PageHeaderPageInfo.Dpi = 254.0!
        Me.PageHeaderPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1811.237!, 7.725748!)
        Me.PageHeaderPageInfo.Name = "XrPageInfo1"
        Me.PageHeaderPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageHeaderPageInfo.SizeF = New System.Drawing.SizeF(174.7634!, 45.2967!)
        Me.PageHeaderPageInfo.TextFormatString = "{0:dd/MM/yyyy h:mm:ss tt}"
        '
        'PageHeaderLabelOne
        '
        Me.PageHeaderLabelOne.Dpi = 254.0!
        Me.PageHeaderLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[CtyNhan!ToUpper]")})
        Me.PageHeaderLabelOne.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(36.77392!, 13.12331!)
        Me.PageHeaderLabelOne.Name = "XrLabel26"
        Me.PageHeaderLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelOne.SizeF = New System.Drawing.SizeF(1554.376!, 39.89915!)
        Me.PageHeaderLabelOne.StylePriority.UseFont = False
        Me.PageHeaderLabelOne.Text = "XrLabel26"
        '
        'PageHeaderLabelTwo
        '
        Me.PageHeaderLabelTwo.Dpi = 254.0!
        Me.PageHeaderLabelTwo.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(949.8547!, 13.22917!)
        Me.PageHeaderLabelTwo.Name = "XrLabel27"
        Me.PageHeaderLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelTwo.SizeF = New System.Drawing.SizeF(328.0833!, 47.625!)
        Me.PageHeaderLabelTwo.StylePriority.UseFont = False
        Me.PageHeaderLabelTwo.Text = "Số Lượng"
        '
        'PageHeaderLabelThree
        '
        Me.PageHeaderLabelThree.Dpi = 254.0!
        Me.PageHeaderLabelThree.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 25.21164!)
        Me.PageHeaderLabelThree.Name = "XrLabel25"
        Me.PageHeaderLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabelThree.SizeF = New System.Drawing.SizeF(486.8333!, 50.27083!)
        Me.PageHeaderLabelThree.StylePriority.UseFont = False
        Me.PageHeaderLabelThree.Text = "Tên sản phẩm"
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabel, Me.SubtitleLabel, Me.PageHeaderLabelTwo, Me.BottomLabel})
        Me.GroupFooter.Dpi = 254.0!
        Me.GroupFooter.HeightF = 74.08334!
        Me.GroupFooter.Name = "GroupFooter1"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportPageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 79.375!
        Me.PageFooter.Name = "PageFooter"
        '
        'SecondParameter
        '
        Me.SecondParameter.Description = "SONGAY_prm"
        Me.SecondParameter.Name = "SONGAY_prm"
        Me.SecondParameter.Visible = False
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderLabelOne, Me.PageHeaderLabelThree, Me.BottomTable, Me.GroupHeaderLabelTwo})
        Me.GroupHeader.Dpi = 254.0!
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("lan_ban", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.HeightF = 177.2709!
        Me.GroupHeader.Name = "lblDG"
        '
        'GroupHeaderLabelOne
        '
        Me.GroupHeaderLabelOne.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderLabelOne.Dpi = 254.0!
        Me.GroupHeaderLabelOne.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ngay_download]")})
        Me.GroupHeaderLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(523.875!, 25.21164!)
        Me.GroupHeaderLabelOne.Name = "ghichu12"
        Me.GroupHeaderLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabelOne.SizeF = New System.Drawing.SizeF(198.4378!, 50.48249!)
        Me.GroupHeaderLabelOne.StylePriority.UseBorders = False
        Me.GroupHeaderLabelOne.Text = "ghichu11"
        Me.GroupHeaderLabelOne.TextFormatString = "{0:dd/MM/yyyy h:mm:ss tt}"
        '
        'GroupHeaderLabelTwo
        '
        Me.GroupHeaderLabelTwo.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderLabelTwo.Dpi = 254.0!
        Me.GroupHeaderLabelTwo.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[lan_ban]")})
        Me.GroupHeaderLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(756.7084!, 25.00001!)
        Me.GroupHeaderLabelTwo.Name = "ghichu11"
        Me.GroupHeaderLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabelTwo.SizeF = New System.Drawing.SizeF(510.6461!, 50.48249!)
        Me.GroupHeaderLabelTwo.StylePriority.UseBorders = False
        Me.GroupHeaderLabelTwo.Text = "ghichu11"
        Me.GroupHeaderLabelTwo.TextFormatString = "{0:n0}"
        '
        'GroupedSalesReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.GroupHeader, Me.GroupFooter, Me.PageFooter, Me.ReportFooter, Me.PageHeader, Me.ReportHeader})
        Me.DataMember = "rptkm_Dondathangs_BanAdmin_newkhueTheoThang"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(48, 74, 64, 45)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FirstParameter, Me.SecondParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "21.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents FirstParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents FooterLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents BottomTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents BottomRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents BottomCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageHeaderPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents PageHeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents SecondParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupCellFour As DevExpress.XtraReports.UI.XRTableCell
End Class
