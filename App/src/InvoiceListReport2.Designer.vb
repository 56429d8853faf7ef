<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class InvoiceListReport2
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InvoiceListReport2))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SubGroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.SubGroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.DetailLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLine = New DevExpress.XtraReports.UI.XRLine()
        Me.NestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.HeaderTableRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PanelLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PanelLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterLine = New DevExpress.XtraReports.UI.XRLine()
        Me.FooterTotalLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.SummaryLine = New DevExpress.XtraReports.UI.XRLine()
        Me.PageLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.CalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.FirstParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SecondParameter = New DevExpress.XtraReports.Parameters.Parameter()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabel1, Me.DetailLabel2, Me.DetailLabel3, Me.DetailLabel4, Me.DetailLabel5, Me.DetailLabel6, Me.DetailLabel7, Me.DetailLabel8, Me.DetailLabel9, Me.DetailLabel10, Me.DetailLabel11, Me.DetailLabel12, Me.DetailLabel13, Me.DetailLabel14, Me.DetailLabel15, Me.DetailLabel16, Me.DetailLabel17, Me.DetailLabel18, Me.DetailLabel19, Me.DetailLabel20, Me.DetailLabel21, Me.DetailLine})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 260.75!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        Me.BottomMarginBand.HeightF = 94.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 0.0!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'DetailReportBand
        '
        Me.DetailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetailBand, Me.GroupHeaderBand, Me.GroupFooterBand})
        Me.DetailReportBand.DataMember = "customer__delivery__dtls"
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = "DetailReport"
        Me.DetailReportBand.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'SubGroupHeaderBand
        '
        Me.SubGroupHeaderBand.Dpi = 254.0!
        Me.SubGroupHeaderBand.HeightF = 0.0!
        Me.SubGroupHeaderBand.Name = "GroupHeader2"
        '
        'SubGroupFooterBand
        '
        Me.SubGroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.SummaryLabel1, Me.SummaryLabel2, Me.SummaryLabel3, Me.SummaryLabel4, Me.SummaryLine})
        Me.SubGroupFooterBand.Dpi = 254.0!
        Me.SubGroupFooterBand.HeightF = 137.5833!
        Me.SubGroupFooterBand.Name = "GroupFooter2"
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 0.0!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageLabel1, Me.PageLabel2, Me.PageInfo})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 58.20833!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'DetailLabel1
        '
        Me.DetailLabel1.Dpi = 254.0!
        Me.DetailLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[xrcell_export_date_text]")})
        Me.DetailLabel1.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1520.17!, 185.2085!)
        Me.DetailLabel1.Name = "xrcell_export_date"
        Me.DetailLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel1.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.DetailLabel1.StylePriority.UseFont = False
        Me.DetailLabel1.Text = "xrcell_export_date"
        '
        'DetailLabel2
        '
        Me.DetailLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel2.Dpi = 254.0!
        Me.DetailLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1384.808!, 185.2084!)
        Me.DetailLabel2.Name = "XrLabel7"
        Me.DetailLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel2.SizeF = New System.Drawing.SizeF(130.2438!, 55.56248!)
        Me.DetailLabel2.StylePriority.UseBorders = False
        Me.DetailLabel2.Text = "XrLabel7"
        '
        'DetailLabel3
        '
        Me.DetailLabel3.Dpi = 254.0!
        Me.DetailLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ind_corp_code_customer]")})
        Me.DetailLabel3.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel3.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 185.2084!)
        Me.DetailLabel3.Name = "XrLabel6"
        Me.DetailLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel3.SizeF = New System.Drawing.SizeF(360.469!, 55.56252!)
        Me.DetailLabel3.StylePriority.UseFont = False
        Me.DetailLabel3.Text = "XrLabel6"
        '
        'DetailLabel4
        '
        Me.DetailLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel4.Dpi = 254.0!
        Me.DetailLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 185.2084!)
        Me.DetailLabel4.Name = "XrLabel5"
        Me.DetailLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel4.SizeF = New System.Drawing.SizeF(110.2705!, 55.5625!)
        Me.DetailLabel4.StylePriority.UseBorders = False
        Me.DetailLabel4.Text = "XrLabel5"
        '
        'DetailLabel5
        '
        Me.DetailLabel5.Dpi = 254.0!
        Me.DetailLabel5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[core_corp_commercial_name]")})
        Me.DetailLabel5.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1008.213!, 185.2084!)
        Me.DetailLabel5.Name = "XrLabel4"
        Me.DetailLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel5.SizeF = New System.Drawing.SizeF(345.5671!, 55.56252!)
        Me.DetailLabel5.StylePriority.UseFont = False
        Me.DetailLabel5.Text = "XrLabel4"
        '
        'DetailLabel6
        '
        Me.DetailLabel6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel6.Dpi = 254.0!
        Me.DetailLabel6.LocationFloat = New DevExpress.Utils.PointFloat(692.7604!, 185.2085!)
        Me.DetailLabel6.Name = "XrLabel11"
        Me.DetailLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel6.SizeF = New System.Drawing.SizeF(302.2229!, 55.56248!)
        Me.DetailLabel6.StylePriority.UseBorders = False
        Me.DetailLabel6.Text = "XrLabel11"
        '
        'DetailLabel7
        '
        Me.DetailLabel7.Dpi = 254.0!
        Me.DetailLabel7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[core_corp_commercial_name]")})
        Me.DetailLabel7.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel7.LocationFloat = New DevExpress.Utils.PointFloat(318.0889!, 185.2085!)
        Me.DetailLabel7.Name = "XrLabel12"
        Me.DetailLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel7.SizeF = New System.Drawing.SizeF(374.6715!, 55.56253!)
        Me.DetailLabel7.StylePriority.UseFont = False
        Me.DetailLabel7.Text = "XrLabel12"
        '
        'DetailLabel8
        '
        Me.DetailLabel8.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel8.Dpi = 254.0!
        Me.DetailLabel8.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 185.2085!)
        Me.DetailLabel8.Name = "XrLabel13"
        Me.DetailLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel8.SizeF = New System.Drawing.SizeF(293.0887!, 55.56248!)
        Me.DetailLabel8.StylePriority.UseBorders = False
        Me.DetailLabel8.Text = "XrLabel13"
        '
        'DetailLabel9
        '
        Me.DetailLabel9.Dpi = 254.0!
        Me.DetailLabel9.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[corp_email_cplmtr]")})
        Me.DetailLabel9.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel9.LocationFloat = New DevExpress.Utils.PointFloat(1988.627!, 129.6459!)
        Me.DetailLabel9.Name = "XrLabel14"
        Me.DetailLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel9.SizeF = New System.Drawing.SizeF(783.3732!, 55.56255!)
        Me.DetailLabel9.StylePriority.UseFont = False
        Me.DetailLabel9.Text = "XrLabel14"
        '
        'DetailLabel10
        '
        Me.DetailLabel10.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel10.Dpi = 254.0!
        Me.DetailLabel10.LocationFloat = New DevExpress.Utils.PointFloat(1877.501!, 129.6459!)
        Me.DetailLabel10.Name = "XrLabel15"
        Me.DetailLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel10.SizeF = New System.Drawing.SizeF(111.1254!, 55.5625!)
        Me.DetailLabel10.StylePriority.UseBorders = False
        Me.DetailLabel10.Text = "XrLabel15"
        '
        'DetailLabel11
        '
        Me.DetailLabel11.Dpi = 254.0!
        Me.DetailLabel11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[corp_fax_number_cplmtr]")})
        Me.DetailLabel11.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel11.LocationFloat = New DevExpress.Utils.PointFloat(1085.068!, 129.6458!)
        Me.DetailLabel11.Name = "XrLabel16"
        Me.DetailLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel11.SizeF = New System.Drawing.SizeF(780.67!, 55.56255!)
        Me.DetailLabel11.StylePriority.UseFont = False
        Me.DetailLabel11.Text = "XrLabel16"
        '
        'DetailLabel12
        '
        Me.DetailLabel12.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel12.Dpi = 254.0!
        Me.DetailLabel12.LocationFloat = New DevExpress.Utils.PointFloat(921.6249!, 129.6458!)
        Me.DetailLabel12.Name = "XrLabel17"
        Me.DetailLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel12.SizeF = New System.Drawing.SizeF(150.8125!, 55.5625!)
        Me.DetailLabel12.StylePriority.UseBorders = False
        Me.DetailLabel12.Text = "XrLabel17"
        '
        'DetailLabel13
        '
        Me.DetailLabel13.Dpi = 254.0!
        Me.DetailLabel13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[core_corp_aff]")})
        Me.DetailLabel13.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel13.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 129.6459!)
        Me.DetailLabel13.Name = "XrLabel18"
        Me.DetailLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel13.SizeF = New System.Drawing.SizeF(696.1404!, 55.56256!)
        Me.DetailLabel13.StylePriority.UseFont = False
        Me.DetailLabel13.Text = "XrLabel18"
        '
        'DetailLabel14
        '
        Me.DetailLabel14.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel14.Dpi = 254.0!
        Me.DetailLabel14.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 129.6459!)
        Me.DetailLabel14.Name = "XrLabel19"
        Me.DetailLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel14.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabel14.StylePriority.UseBorders = False
        Me.DetailLabel14.Text = "XrLabel19"
        '
        'DetailLabel15
        '
        Me.DetailLabel15.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel15.Dpi = 254.0!
        Me.DetailLabel15.LocationFloat = New DevExpress.Utils.PointFloat(2281.885!, 74.08334!)
        Me.DetailLabel15.Name = "XrLabel20"
        Me.DetailLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel15.SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.DetailLabel15.StylePriority.UseBorders = False
        Me.DetailLabel15.Text = "XrLabel20"
        '
        'DetailLabel16
        '
        Me.DetailLabel16.Dpi = 254.0!
        Me.DetailLabel16.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[txt_corp_dc]")})
        Me.DetailLabel16.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel16.LocationFloat = New DevExpress.Utils.PointFloat(2411.531!, 74.08334!)
        Me.DetailLabel16.Name = "XrLabel21"
        Me.DetailLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel16.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.DetailLabel16.StylePriority.UseFont = False
        Me.DetailLabel16.Text = "XrLabel21"
        '
        'DetailLabel17
        '
        Me.DetailLabel17.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel17.Dpi = 254.0!
        Me.DetailLabel17.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.DetailLabel17.Name = "XrLabel22"
        Me.DetailLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel17.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabel17.StylePriority.UseBorders = False
        Me.DetailLabel17.Text = "XrLabel22"
        '
        'DetailLabel18
        '
        Me.DetailLabel18.Dpi = 254.0!
        Me.DetailLabel18.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[core_corp_address_1]")})
        Me.DetailLabel18.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.DetailLabel18.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.DetailLabel18.Name = "XrLabel23"
        Me.DetailLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel18.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.DetailLabel18.StylePriority.UseFont = False
        Me.DetailLabel18.Text = "XrLabel23"
        '
        'DetailLabel19
        '
        Me.DetailLabel19.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel19.Dpi = 254.0!
        Me.DetailLabel19.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.DetailLabel19.Name = "XrLabel1"
        Me.DetailLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel19.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabel19.StylePriority.UseBorders = False
        Me.DetailLabel19.Text = "XrLabel1"
        '
        'DetailLabel20
        '
        Me.DetailLabel20.Dpi = 254.0!
        Me.DetailLabel20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[corp_trade_register]")})
        Me.DetailLabel20.Font = New System.Drawing.Font("Gill Sans MT", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel20.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.DetailLabel20.Name = "XrLabel2"
        Me.DetailLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel20.SizeF = New System.Drawing.SizeF(1542.52!, 55.56255!)
        Me.DetailLabel20.StylePriority.UseFont = False
        Me.DetailLabel20.Text = "XrLabel2"
        '
        'DetailLabel21
        '
        Me.DetailLabel21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DetailLabel21.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel21.Dpi = 254.0!
        Me.DetailLabel21.Font = New System.Drawing.Font("Gill Sans MT", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel21.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.DetailLabel21.Name = "XrLabel3"
        Me.DetailLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel21.SizeF = New System.Drawing.SizeF(2754.865!, 59.39584!)
        Me.DetailLabel21.StylePriority.UseBackColor = False
        Me.DetailLabel21.StylePriority.UseBorders = False
        Me.DetailLabel21.StylePriority.UseFont = False
        Me.DetailLabel21.StylePriority.UseTextAlignment = False
        Me.DetailLabel21.Text = "Corporate"
        Me.DetailLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DetailLine
        '
        Me.DetailLine.Dpi = 254.0!
        Me.DetailLine.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 255.4583!)
        Me.DetailLine.Name = "XrLine1"
        Me.DetailLine.SizeF = New System.Drawing.SizeF(2772.0!, 5.291672!)
        '
        'NestedDetailBand
        '
        Me.NestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.NestedDetailBand.Dpi = 254.0!
        Me.NestedDetailBand.HeightF = 52.91667!
        Me.NestedDetailBand.Name = "Detail1"
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupTitleLabel, Me.HeaderTable, Me.HeaderPanel})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.HeightF = 150.8125!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterLabel1, Me.FooterLabel2, Me.FooterLabel3, Me.FooterLine, Me.FooterTotalLabel})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 124.3542!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(111.1252!, 0.0!)
        Me.DetailTable.Name = "XrTable2"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailTableRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2368.646!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailTableRow
        '
        Me.DetailTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCell1, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4, Me.DetailCell5, Me.DetailCell6, Me.DetailCell7})
        Me.DetailTableRow.Dpi = 254.0!
        Me.DetailTableRow.Name = "XrTableRow1"
        Me.DetailTableRow.Weight = 1.0R
        '
        'DetailCell1
        '
        Me.DetailCell1.CanGrow = False
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.Name = "XrTableCell1"
        Me.DetailCell1.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.DetailCell1.Summary = XrSummary1
        Me.DetailCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell1.Weight = 0.1039919797114225R
        '
        'DetailCell2
        '
        Me.DetailCell2.CanGrow = False
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[id_lines_item__delivery__dtiail__]")})
        Me.DetailCell2.Name = "XrTableCell2"
        Me.DetailCell2.StylePriority.UseTextAlignment = False
        Me.DetailCell2.Text = "XrTableCell2"
        Me.DetailCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell2.TextFormatString = "{0:#0}"
        Me.DetailCell2.Weight = 0.25452901879466033R
        '
        'DetailCell3
        '
        Me.DetailCell3.CanGrow = False
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[clori_cmplte__delivery__dtiail__]")})
        Me.DetailCell3.Name = "XrTableCell3"
        Me.DetailCell3.Text = "XrTableCell3"
        Me.DetailCell3.Weight = 0.48777483535506794R
        '
        'DetailCell4
        '
        Me.DetailCell4.CanGrow = False
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[clori_dst__]")})
        Me.DetailCell4.Name = "XrTableCell4"
        Me.DetailCell4.Text = "XrTableCell4"
        Me.DetailCell4.Weight = 0.7567051941663199R
        '
        'DetailCell5
        '
        Me.DetailCell5.CanGrow = False
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tyt_nbdt_dt_dtiail__]")})
        Me.DetailCell5.Name = "XrTableCell5"
        Me.DetailCell5.StylePriority.UseTextAlignment = False
        Me.DetailCell5.Text = "XrTableCell5"
        Me.DetailCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell5.TextFormatString = "{0:#,0.00}"
        Me.DetailCell5.Weight = 0.27971779381519457R
        '
        'DetailCell6
        '
        Me.DetailCell6.CanGrow = False
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tyt_nbdt_crdt__dtiail__]")})
        Me.DetailCell6.Name = "XrTableCell6"
        Me.DetailCell6.StylePriority.UseTextAlignment = False
        Me.DetailCell6.Text = "XrTableCell6"
        Me.DetailCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell6.TextFormatString = "{0:#,0.00}"
        Me.DetailCell6.Weight = 0.2919625060541569R
        '
        'DetailCell7
        '
        Me.DetailCell7.CanGrow = False
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tyt_balance_dtiail__]")})
        Me.DetailCell7.Name = "XrTableCell7"
        Me.DetailCell7.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.DetailCell7.Summary = XrSummary2
        Me.DetailCell7.Text = "XrTableCell7"
        Me.DetailCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell7.TextFormatString = "{0:#,0.00}"
        Me.DetailCell7.Weight = 0.3059341343104988R
        '
        'GroupTitleLabel
        '
        Me.GroupTitleLabel.Dpi = 254.0!
        Me.GroupTitleLabel.Font = New System.Drawing.Font("Gill Sans MT", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(945.8554!, 7.9375!)
        Me.GroupTitleLabel.Name = "XrLabel29"
        Me.GroupTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTitleLabel.SizeF = New System.Drawing.SizeF(628.4156!, 66.14584!)
        Me.GroupTitleLabel.StylePriority.UseFont = False
        Me.GroupTitleLabel.StylePriority.UseTextAlignment = False
        Me.GroupTitleLabel.Text = "DÉPÔTS & RETRAITS"
        Me.GroupTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.HeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Gill Sans MT", 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(111.1252!, 89.95841!)
        Me.HeaderTable.Name = "xrtable_idt"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderTableRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2368.647!, 60.85409!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PanelLabel1, Me.PanelLabel2, Me.PanelLabel3, Me.PanelLabel4})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 7.9375!)
        Me.HeaderPanel.Name = "XrPanel1"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'HeaderTableRow
        '
        Me.HeaderTableRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6, Me.HeaderCell7})
        Me.HeaderTableRow.Dpi = 254.0!
        Me.HeaderTableRow.Name = "xrtr_idt"
        Me.HeaderTableRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "xrtc_idt_id"
        Me.HeaderCell1.Text = "ID"
        Me.HeaderCell1.Weight = 0.10892779962988045R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "xrtc_idt_clori"
        Me.HeaderCell2.Text = "CLORI"
        Me.HeaderCell2.Weight = 0.26660977162394156R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = "xrtc_idt_dst"
        Me.HeaderCell3.Text = "DST"
        Me.HeaderCell3.Weight = 0.5109263989273276R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "xrtc_idt_adu_apt"
        Me.HeaderCell4.Text = "ADU"
        Me.HeaderCell4.Weight = 0.7926202878466866R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = "xrtc_idt_chd_apt"
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = "CHD"
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell5.Weight = 0.29299405523391747R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Name = "xrtc_idt_dpt_apt"
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.Text = "DEPART"
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell6.Weight = 0.30581992844328015R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Name = "xrtc_idt_arr_apt"
        Me.HeaderCell7.StylePriority.UseTextAlignment = False
        Me.HeaderCell7.Text = "ARRIVE"
        Me.HeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderCell7.Weight = 0.32045593782765164R
        '
        'PanelLabel1
        '
        Me.PanelLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel1.CanGrow = False
        Me.PanelLabel1.Dpi = 254.0!
        Me.PanelLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.PanelLabel1.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.PanelLabel1.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.PanelLabel1.Name = "XrLabel5_lbl_code"
        Me.PanelLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel1.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.PanelLabel1.StylePriority.UseBorders = False
        Me.PanelLabel1.StylePriority.UseFont = False
        Me.PanelLabel1.Text = "XrLabel6"
        Me.PanelLabel1.TextFormatString = "{0:#0}"
        '
        'PanelLabel2
        '
        Me.PanelLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel2.Dpi = 254.0!
        Me.PanelLabel2.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.PanelLabel2.Name = "XrLabel10_customer"
        Me.PanelLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel2.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PanelLabel2.StylePriority.UseBorders = False
        Me.PanelLabel2.Text = "XrLabel10"
        '
        'PanelLabel3
        '
        Me.PanelLabel3.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel3.CanGrow = False
        Me.PanelLabel3.Dpi = 254.0!
        Me.PanelLabel3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[ind_number_customer__]")})
        Me.PanelLabel3.Font = New System.Drawing.Font("Gill Sans MT", 10.0!)
        Me.PanelLabel3.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.PanelLabel3.Name = "XrLabel11_cust_ref"
        Me.PanelLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel3.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.PanelLabel3.StylePriority.UseBorders = False
        Me.PanelLabel3.StylePriority.UseFont = False
        Me.PanelLabel3.Text = "XrLabel11_cust_ref"
        Me.PanelLabel3.TextFormatString = "{0:#0}"
        '
        'PanelLabel4
        '
        Me.PanelLabel4.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.PanelLabel4.Dpi = 254.0!
        Me.PanelLabel4.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.PanelLabel4.Name = "XrLabel8_core_product"
        Me.PanelLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PanelLabel4.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.PanelLabel4.StylePriority.UseBorders = False
        Me.PanelLabel4.Text = "XrLabel8"
        '
        'FooterLabel1
        '
        Me.FooterLabel1.BackColor = System.Drawing.Color.LightGray
        Me.FooterLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabel1.Dpi = 254.0!
        Me.FooterLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.FooterLabel1.Font = New System.Drawing.Font("Gill Sans MT", 12.0!)
        Me.FooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2187.646!, 37.04167!)
        Me.FooterLabel1.Name = "XrLabel36"
        Me.FooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel1.SizeF = New System.Drawing.SizeF(292.1252!, 62.31249!)
        Me.FooterLabel1.StylePriority.UseBackColor = False
        Me.FooterLabel1.StylePriority.UseBorders = False
        Me.FooterLabel1.StylePriority.UseFont = False
        Me.FooterLabel1.StylePriority.UseTextAlignment = False
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterLabel1.Summary = XrSummary3
        Me.FooterLabel1.Text = "XrLabel36"
        Me.FooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterLabel1.TextFormatString = "{0:#,0.00}"
        '
        'FooterLabel2
        '
        Me.FooterLabel2.BackColor = System.Drawing.Color.LightGray
        Me.FooterLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterLabel2.Dpi = 254.0!
        Me.FooterLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tyt_nbdt_dt_dtiail__]")})
        Me.FooterLabel2.Font = New System.Drawing.Font("Gill Sans MT", 12.0!)
        Me.FooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1641.77!, 37.04167!)
        Me.FooterLabel2.Name = "XrLabel37"
        Me.FooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel2.SizeF = New System.Drawing.SizeF(267.0923!, 62.31249!)
        Me.FooterLabel2.StylePriority.UseBackColor = False
        Me.FooterLabel2.StylePriority.UseBorders = False
        Me.FooterLabel2.StylePriority.UseFont = False
        Me.FooterLabel2.StylePriority.UseTextAlignment = False
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterLabel2.Summary = XrSummary4
        Me.FooterLabel2.Text = "XrLabel37"
        Me.FooterLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterLabel2.TextFormatString = "{0:#,0.00}"
        '
        'FooterLabel3
        '
        Me.FooterLabel3.Dpi = 254.0!
        Me.FooterLabel3.Font = New System.Drawing.Font("Gill Sans MT", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1272.646!, 37.04167!)
        Me.FooterLabel3.Name = "XrLabel45_report_total_text"
        Me.FooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterLabel3.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.FooterLabel3.StylePriority.UseFont = False
        Me.FooterLabel3.Text = "Total général"
        '
        'FooterLine
        '
        Me.FooterLine.Dpi = 254.0!
        Me.FooterLine.LocationFloat = New DevExpress.Utils.PointFloat(1624.542!, 18.52083!)
        Me.FooterLine.Name = "XrLine4"
        Me.FooterLine.SizeF = New System.Drawing.SizeF(862.5416!, 5.0!)
        '
        'FooterTotalLabel
        '
        Me.FooterTotalLabel.BackColor = System.Drawing.Color.LightGray
        Me.FooterTotalLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterTotalLabel.Dpi = 254.0!
        Me.FooterTotalLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tyt_nbdt_crdt__dtiail__]")})
        Me.FooterTotalLabel.Font = New System.Drawing.Font("Gill Sans MT", 12.0!)
        Me.FooterTotalLabel.LocationFloat = New DevExpress.Utils.PointFloat(1908.862!, 37.04167!)
        Me.FooterTotalLabel.Name = "XrLabel26_t1_text"
        Me.FooterTotalLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterTotalLabel.SizeF = New System.Drawing.SizeF(278.7842!, 62.31249!)
        Me.FooterTotalLabel.StylePriority.UseBackColor = False
        Me.FooterTotalLabel.StylePriority.UseBorders = False
        Me.FooterTotalLabel.StylePriority.UseFont = False
        Me.FooterTotalLabel.StylePriority.UseTextAlignment = False
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.FooterTotalLabel.Summary = XrSummary5
        Me.FooterTotalLabel.Text = "XrLabel26_t1_text"
        Me.FooterTotalLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterTotalLabel.TextFormatString = "{0:#,0.00}"
        '
        'SummaryLabel1
        '
        Me.SummaryLabel1.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel1.Dpi = 254.0!
        Me.SummaryLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[dl_number__delivery__dtl____]")})
        Me.SummaryLabel1.Font = New System.Drawing.Font("Gill Sans MT", 12.0!)
        Me.SummaryLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1736.009!, 54.83338!)
        Me.SummaryLabel1.Name = "xrlbl_cfg_nm"
        Me.SummaryLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel1.SizeF = New System.Drawing.SizeF(309.4257!, 62.31249!)
        Me.SummaryLabel1.StylePriority.UseBackColor = False
        Me.SummaryLabel1.StylePriority.UseBorders = False
        Me.SummaryLabel1.StylePriority.UseFont = False
        Me.SummaryLabel1.StylePriority.UseTextAlignment = False
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel1.Summary = XrSummary6
        Me.SummaryLabel1.Text = "xrlbl_cfg_nm"
        Me.SummaryLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryLabel1.TextFormatString = "{0:#,0.00}"
        '
        'SummaryLabel2
        '
        Me.SummaryLabel2.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel2.Dpi = 254.0!
        Me.SummaryLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[id_number__delivery__dtl____]")})
        Me.SummaryLabel2.Font = New System.Drawing.Font("Gill Sans MT", 12.0!)
        Me.SummaryLabel2.LocationFloat = New DevExpress.Utils.PointFloat(2045.435!, 54.83338!)
        Me.SummaryLabel2.Name = "xrlbl_cfg_address"
        Me.SummaryLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel2.SizeF = New System.Drawing.SizeF(305.2421!, 62.31249!)
        Me.SummaryLabel2.StylePriority.UseBackColor = False
        Me.SummaryLabel2.StylePriority.UseBorders = False
        Me.SummaryLabel2.StylePriority.UseFont = False
        Me.SummaryLabel2.StylePriority.UseTextAlignment = False
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel2.Summary = XrSummary7
        Me.SummaryLabel2.Text = "xrlbl_cfg_address"
        Me.SummaryLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryLabel2.TextFormatString = "{0:#,0.00}"
        '
        'SummaryLabel3
        '
        Me.SummaryLabel3.Dpi = 254.0!
        Me.SummaryLabel3.Font = New System.Drawing.Font("Gill Sans MT", 12.0!, System.Drawing.FontStyle.Bold)
        Me.SummaryLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1385.406!, 54.83338!)
        Me.SummaryLabel3.Name = "xrlbl_group_total_upper"
        Me.SummaryLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel3.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.SummaryLabel3.StylePriority.UseFont = False
        Me.SummaryLabel3.Text = "Total général"
        '
        'SummaryLabel4
        '
        Me.SummaryLabel4.BackColor = System.Drawing.Color.LightGray
        Me.SummaryLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.SummaryLabel4.Dpi = 254.0!
        Me.SummaryLabel4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[clori_cmplte__delivery__dtl____]")})
        Me.SummaryLabel4.Font = New System.Drawing.Font("Gill Sans MT", 12.0!)
        Me.SummaryLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2350.677!, 54.83338!)
        Me.SummaryLabel4.Name = "xrlbl_group_total_text"
        Me.SummaryLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.SummaryLabel4.SizeF = New System.Drawing.SizeF(329.1667!, 62.31249!)
        Me.SummaryLabel4.StylePriority.UseBackColor = False
        Me.SummaryLabel4.StylePriority.UseBorders = False
        Me.SummaryLabel4.StylePriority.UseFont = False
        Me.SummaryLabel4.StylePriority.UseTextAlignment = False
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.SummaryLabel4.Summary = XrSummary8
        Me.SummaryLabel4.Text = "xrlbl_group_total_text"
        Me.SummaryLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.SummaryLabel4.TextFormatString = "{0:#,0.00}"
        '
        'SummaryLine
        '
        Me.SummaryLine.Dpi = 254.0!
        Me.SummaryLine.LocationFloat = New DevExpress.Utils.PointFloat(1716.135!, 36.31255!)
        Me.SummaryLine.Name = "xrlbl_final_ending_balance_amount"
        Me.SummaryLine.SizeF = New System.Drawing.SizeF(963.7085!, 5.291664!)
        '
        'PageLabel1
        '
        Me.PageLabel1.Dpi = 254.0!
        Me.PageLabel1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[tyt_final_ending_balance_title_text]")})
        Me.PageLabel1.Font = New System.Drawing.Font("Gill Sans MT", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageLabel1.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 7.0!)
        Me.PageLabel1.Name = "xrlbl_final_ending_balance_text"
        Me.PageLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel1.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.PageLabel1.StylePriority.UseFont = False
        Me.PageLabel1.Text = "xrlbl_final_ending_balance_text"
        '
        'PageLabel2
        '
        Me.PageLabel2.Dpi = 254.0!
        Me.PageLabel2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[dl_txt_total__bg_amount]")})
        Me.PageLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 7.0!)
        Me.PageLabel2.Name = "xrlbl_opening_balance_amount"
        Me.PageLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageLabel2.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.PageLabel2.Text = "xrlbl_opening_balance_amount"
        Me.PageLabel2.TextFormatString = "{0: #,#.00}"
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2398.38!, 7.0!)
        Me.PageInfo.Name = "xrlbl_final_opening_balance_text"
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageInfo.TextFormatString = "{0: #,#.00}"
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = "Style1"
        '
        'CalculatedField
        '
        Me.CalculatedField.Expression = ""
        Me.CalculatedField.Name = "CalculatedField1"
        '
        'FirstParameter
        '
        Me.FirstParameter.Description = "param_filepath"
        Me.FirstParameter.Name = "param_filepath"
        Me.FirstParameter.Type = GetType(Date)
        Me.FirstParameter.ValueInfo = "7/20/2023"
        Me.FirstParameter.Visible = False
        '
        'SecondParameter
        '
        Me.SecondParameter.Description = "param_pv"
        Me.SecondParameter.Name = "param_pv"
        Me.SecondParameter.Type = GetType(Date)
        Me.SecondParameter.ValueInfo = "7/20/2023"
        Me.SecondParameter.Visible = False
        '
        'InvoiceListReport2
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.DetailReportBand, Me.SubGroupHeaderBand, Me.SubGroupFooterBand, Me.PageFooterBand, Me.PageHeaderBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField})
        Me.DataMember = "customer__delivery_adp__"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "customer____delivery__png__"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 94)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FirstParameter, Me.SecondParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "23.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderTableRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents PanelLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PanelLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents FooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FooterLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents FooterTotalLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SubGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents SubGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents SummaryLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents SummaryLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents CalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents FirstParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents SecondParameter As DevExpress.XtraReports.Parameters.Parameter
End Class
