<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class DataReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose method to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call; components stays Nothing when
        ' the designer added none.
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        ' The base call runs whether or not disposing is True, so the report's own resources are
        ' released either way.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ThirdDataCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FourthDataCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.XrTableCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderDateCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderAmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.XrTableCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderStatusCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.FirstDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.SecondDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.FooterPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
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
            Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(206.3752!, 0.0!)
        Me.DetailTable.Name = "XrTable2"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2439.072!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.XrTableCell1, Me.XrTableCell9, Me.ThirdDataCell, Me.FourthDataCell, Me.TotalCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow2"
        Me.DetailRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.CanGrow = False
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = "XrTableCell5"
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.RowNumberCell.Summary = XrSummary1
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.1039919797114225R
        '
        'XrTableCell1
        '
        Me.XrTableCell1.CanGrow = False
        Me.XrTableCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_Customer_File.Customer_Number")})
        Me.XrTableCell1.Dpi = 254.0!
        Me.XrTableCell1.Name = "XrTableCell1"
        Me.XrTableCell1.StylePriority.UseTextAlignment = False
        Me.XrTableCell1.Text = "XrTableCell1"
        Me.XrTableCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.XrTableCell1.Weight = 0.35149264787104084R
        '
        'XrTableCell9
        '
        Me.XrTableCell9.CanGrow = False
        Me.XrTableCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tbl_Customer_File.Customer_Name")})
        Me.XrTableCell9.Dpi = 254.0!
        Me.XrTableCell9.Name = "XrTableCell9"
        Me.XrTableCell9.Text = "XrTableCell9"
        Me.XrTableCell9.Weight = 1.2338909916713727R
        '
        'ThirdDataCell
        '
        Me.ThirdDataCell.CanGrow = False
        Me.ThirdDataCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "SUM(tbc_Ord_Sent.Val_Rec_1)", "{0:c}")})
        Me.ThirdDataCell.Dpi = 254.0!
        Me.ThirdDataCell.Name = "xrtcRec1_Val"
        Me.ThirdDataCell.StylePriority.UseTextAlignment = False
        Me.ThirdDataCell.Text = "xrtcRec1_Val"
        Me.ThirdDataCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.ThirdDataCell.Weight = 0.28059313088255083R
        '
        'FourthDataCell
        '
        Me.FourthDataCell.CanGrow = False
        Me.FourthDataCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "SUM(tbc_Ord_Sent.Val_Rec_2)", "{0:c}")})
        Me.FourthDataCell.Dpi = 254.0!
        Me.FourthDataCell.Name = "xrtcRec2_Val"
        Me.FourthDataCell.StylePriority.UseTextAlignment = False
        Me.FourthDataCell.Text = "xrtcRec2_Val"
        Me.FourthDataCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FourthDataCell.Weight = 0.29931361983860868R
        '
        'TotalCell
        '
        Me.TotalCell.CanGrow = False
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "SUM(tbc_Ord_Sent.Val_Rec_3)", "{0:c}")})
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = "xrtcRec3_Val"
        Me.TotalCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:c}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RunningSum
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.TotalCell.Summary = XrSummary2
        Me.TotalCell.Text = "xrtcRec3_Val"
        Me.TotalCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.TotalCell.Weight = 0.25722421854329824R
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
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 7.9375!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(967.022!, 56.75001!)
        Me.TitleLabel.Name = "lbl_rpt_title"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(734.249!, 66.14586!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "Objednané dodávky"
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
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(206.3752!, 174.6251!)
        Me.HeaderTable.Name = "XrTable1"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2439.073!, 60.8541!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.XrTableCell3, Me.HeaderDateCell, Me.XrTableCell2, Me.HeaderAmountCell, Me.XrTableCell8, Me.HeaderStatusCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow1"
        Me.HeaderRow.Weight = 1.0R
        '
        'XrTableCell3
        '
        Me.XrTableCell3.CanGrow = False
        Me.XrTableCell3.Dpi = 254.0!
        Me.XrTableCell3.Name = "XrTableCell3"
        Me.XrTableCell3.Text = "Poř. č. "
        Me.XrTableCell3.Weight = 0.10892779962988045R
        '
        'HeaderDateCell
        '
        Me.HeaderDateCell.CanGrow = False
        Me.HeaderDateCell.Dpi = 254.0!
        Me.HeaderDateCell.Name = "XrTableCell6"
        Me.HeaderDateCell.Text = "Číslo zákazníka"
        Me.HeaderDateCell.Weight = 0.3595097412287968R
        '
        'XrTableCell2
        '
        Me.XrTableCell2.CanGrow = False
        Me.XrTableCell2.Dpi = 254.0!
        Me.XrTableCell2.Name = "XrTableCell2"
        Me.XrTableCell2.Text = "zákazník"
        Me.XrTableCell2.Weight = 1.2689793419026565R
        '
        'HeaderAmountCell
        '
        Me.HeaderAmountCell.CanGrow = False
        Me.HeaderAmountCell.Dpi = 254.0!
        Me.HeaderAmountCell.Name = "XrTableCell4"
        Me.HeaderAmountCell.StylePriority.UseTextAlignment = False
        Me.HeaderAmountCell.Text = "Závazek 1"
        Me.HeaderAmountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderAmountCell.Weight = 0.2885723474498172R
        '
        'XrTableCell8
        '
        Me.XrTableCell8.CanGrow = False
        Me.XrTableCell8.Dpi = 254.0!
        Me.XrTableCell8.Name = "XrTableCell8"
        Me.XrTableCell8.StylePriority.UseTextAlignment = False
        Me.XrTableCell8.Text = "Závazek 2"
        Me.XrTableCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.XrTableCell8.Weight = 0.30782558966583823R
        '
        'HeaderStatusCell
        '
        Me.HeaderStatusCell.CanGrow = False
        Me.HeaderStatusCell.Dpi = 254.0!
        Me.HeaderStatusCell.Name = "XrTableCell10"
        Me.HeaderStatusCell.StylePriority.UseTextAlignment = False
        Me.HeaderStatusCell.Text = "Závazek 3"
        Me.HeaderStatusCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.HeaderStatusCell.Weight = 0.2645393596556963R
        '
        'FirstDateParameter
        '
        Me.FirstDateParameter.Description = "BI_Fromd"
        Me.FirstDateParameter.Name = "BI_Fromd"
        Me.FirstDateParameter.Type = GetType(Date)
        Me.FirstDateParameter.ValueInfo = "2003-05-01"
        Me.FirstDateParameter.Visible = False
        '
        'SecondDateParameter
        '
        Me.SecondDateParameter.Description = "BI_Tod"
        Me.SecondDateParameter.Name = "BI_Tod"
        Me.SecondDateParameter.Type = GetType(Date)
        Me.SecondDateParameter.ValueInfo = "2003-05-01"
        Me.SecondDateParameter.Visible = False
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterPageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 78.18749!
        Me.PageFooter.Name = "PageFooter"
        '
        'FooterPageInfo
        '
        Me.FooterPageInfo.Dpi = 254.0!
        Me.FooterPageInfo.Format = "{0:dd. MMMM yyyy}"
        Me.FooterPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.FooterPageInfo.Name = "lbl_rpt_date"
        Me.FooterPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.FooterPageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.FooterPageInfo.StylePriority.UseTextAlignment = False
        Me.FooterPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "XrControlStyle1"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberInfo, Me.PageTitleLabel, Me.TitleLabel, Me.HeaderTable})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 235.4792!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageTitleLabel
        '
        Me.PageTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "@Company_Name")})
        Me.PageTitleLabel.Dpi = 254.0!
        Me.PageTitleLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.PageTitleLabel.Name = "vXrLabel15"
        Me.PageTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageTitleLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.PageTitleLabel.StylePriority.UseFont = False
        Me.PageTitleLabel.Text = "vXrLabel15"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2172.229!, 25.00001!)
        Me.PageNumberInfo.Name = "lbl_page_curr"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(436.5627!, 58.42!)
        '
        'DataReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooter, Me.PageHeader})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "OBJEDNAVKA"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.FirstDateParameter, Me.SecondDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "21.1"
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
    ''' <summary>
    ''' Numbers rows across the whole report, so the count does not restart on each page.
    ''' </summary>
    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Bound to tbl_Customer_File.Customer_Number; because CanGrow is False, long text is clipped
    ''' instead of making the row taller.
    ''' </summary>
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell9 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Displays SUM(tbc_Ord_Sent.Val_Rec_1) as currency, and FourthDataCell does the same for
    ''' Val_Rec_2.
    ''' </summary>
    Friend WithEvents ThirdDataCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents FourthDataCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Shows a running sum of the third amount, formatted as currency in the current culture.
    ''' </summary>
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Starts at the same X (206.3752) as DetailTable and has about the same width, so its six
    ''' cells sit over the detail cells. Their weights differ slightly, for example 0.1089 against
    ''' 0.1040 for the first column.
    ''' </summary>
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Holds the customer-number column heading, the second cell of HeaderRow.
    ''' </summary>
    Friend WithEvents HeaderDateCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderAmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTableCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderStatusCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    ''' <summary>
    ''' Hidden, and RequestParameters is False, so the user is never prompted; calling code must set
    ''' the value or the designer default stays.
    ''' </summary>
    Friend WithEvents FirstDateParameter As DevExpress.XtraReports.Parameters.Parameter
    ''' <summary>
    ''' Like FirstDateParameter, this is a hidden Date parameter, and neither is bound to a control
    ''' in this layout.
    ''' </summary>
    Friend WithEvents SecondDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageTitleLabel As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Shows the current date and time, since PageInfo is set to DateTime.
    ''' </summary>
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
End Class
