<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GroupedTableReport
    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Designer generated code"

    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedTableReport))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailCountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailMiddleCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailLastCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DateParameterFirst = New DevExpress.XtraReports.Parameters.Parameter()
        Me.DateParameterSecond = New DevExpress.XtraReports.Parameters.Parameter()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageFooterPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultControlStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupValueLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooterLine = New DevExpress.XtraReports.UI.XRLine()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 51.72908!
        Me.DetailBand.KeepTogether = True
        Me.DetailBand.Name = "ARDetail"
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
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(206.3752!, 0.0!)
        Me.DetailTable.Name = "XrTable1"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2439.072!, 51.72908!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailCountCell, Me.DetailFirstCell, Me.DetailMiddleCell, Me.DetailLastCell})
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
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.DetailCountCell.Summary = XrSummary1
        Me.DetailCountCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCountCell.Weight = 0.1039919797114225R
        '
        'DetailFirstCell
        '
        Me.DetailFirstCell.CanGrow = False
        Me.DetailFirstCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ARAcct.StartingBAl")})
        Me.DetailFirstCell.Dpi = 254.0!
        Me.DetailFirstCell.Name = "XrTableCell2"
        Me.DetailFirstCell.StylePriority.UseTextAlignment = False
        Me.DetailFirstCell.Text = "XrTableCell2"
        Me.DetailFirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailFirstCell.Weight = 0.35149264787104084R
        '
        'DetailMiddleCell
        '
        Me.DetailMiddleCell.CanGrow = False
        Me.DetailMiddleCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ARAcct.EndingBal")})
        Me.DetailMiddleCell.Dpi = 254.0!
        Me.DetailMiddleCell.Name = "XrTableCell9"
        Me.DetailMiddleCell.Text = "XrTableCell9"
        Me.DetailMiddleCell.Weight = 1.6888442551103289R
        '
        'DetailLastCell
        '
        Me.DetailLastCell.CanGrow = False
        Me.DetailLastCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ARAcct.DueDate", "{0:dd-MMM-yy}")})
        Me.DetailLastCell.Dpi = 254.0!
        Me.DetailLastCell.Name = "XrTableCell11"
        Me.DetailLastCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:dd-MMM-yy}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Min
        Me.DetailLastCell.Summary = XrSummary2
        Me.DetailLastCell.Text = "XrTableCell11"
        Me.DetailLastCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailLastCell.Weight = 0.38217770582550153R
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
        Me.ReportFooterBand.HeightF = 0.0!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'ReportTitleLabel
        '
        Me.ReportTitleLabel.Dpi = 254.0!
        Me.ReportTitleLabel.Font = New System.Drawing.Font("Calibri", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.ReportTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(535.7512!, 62.04168!)
        Me.ReportTitleLabel.Name = "XrLabel1"
        Me.ReportTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportTitleLabel.SizeF = New System.Drawing.SizeF(1668.228!, 66.14586!)
        Me.ReportTitleLabel.StylePriority.UseFont = False
        Me.ReportTitleLabel.StylePriority.UseTextAlignment = False
        Me.ReportTitleLabel.Text = "SALDO ACCOUNT RECEIVABLE"
        Me.ReportTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupHeaderTable
        '
        Me.GroupHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupHeaderTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupHeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupHeaderTable.Dpi = 254.0!
        Me.GroupHeaderTable.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(206.3742!, 108.4792!)
        Me.GroupHeaderTable.Name = "XrTable2"
        Me.GroupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderRow})
        Me.GroupHeaderTable.SizeF = New System.Drawing.SizeF(2439.073!, 60.8541!)
        Me.GroupHeaderTable.StylePriority.UseBackColor = False
        Me.GroupHeaderTable.StylePriority.UseBorders = False
        Me.GroupHeaderTable.StylePriority.UseFont = False
        Me.GroupHeaderTable.StylePriority.UseTextAlignment = False
        Me.GroupHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupHeaderRow
        '
        Me.GroupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupFirstCell, Me.GroupSecondCell, Me.GroupThirdCell, Me.GroupFourthCell})
        Me.GroupHeaderRow.Dpi = 254.0!
        Me.GroupHeaderRow.Name = "XrTableRow3"
        Me.GroupHeaderRow.Weight = 1.0R
        '
        'GroupFirstCell
        '
        Me.GroupFirstCell.CanGrow = False
        Me.GroupFirstCell.Dpi = 254.0!
        Me.GroupFirstCell.Name = "XrTableCell12"
        Me.GroupFirstCell.Text = "   No."
        Me.GroupFirstCell.Weight = 0.10892779962988045R
        '
        'GroupSecondCell
        '
        Me.GroupSecondCell.CanGrow = False
        Me.GroupSecondCell.Dpi = 254.0!
        Me.GroupSecondCell.Name = "XrTableCell13"
        Me.GroupSecondCell.Text = "                       Saldo Awal"
        Me.GroupSecondCell.Weight = 0.3595097412287968R
        '
        'GroupThirdCell
        '
        Me.GroupThirdCell.CanGrow = False
        Me.GroupThirdCell.Dpi = 254.0!
        Me.GroupThirdCell.Name = "XrTableCell15"
        Me.GroupThirdCell.Text = "                                              Saldo Akhir "
        Me.GroupThirdCell.Weight = 1.7368696420541876R
        '
        'GroupFourthCell
        '
        Me.GroupFourthCell.CanGrow = False
        Me.GroupFourthCell.Dpi = 254.0!
        Me.GroupFourthCell.Name = "XrTableCell16"
        Me.GroupFourthCell.StylePriority.UseTextAlignment = False
        Me.GroupFourthCell.Text = "Due Date"
        Me.GroupFourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.GroupFourthCell.Weight = 0.3930469966198207R
        '
        'DateParameterFirst
        '
        Me.DateParameterFirst.Description = "dateStart"
        Me.DateParameterFirst.Name = "dateStart"
        Me.DateParameterFirst.Type = GetType(Date)
        Me.DateParameterFirst.ValueInfo = "03/01/2019"
        Me.DateParameterFirst.Visible = False
        '
        'DateParameterSecond
        '
        Me.DateParameterSecond.Description = "dateEnd"
        Me.DateParameterSecond.Name = "dateEnd"
        Me.DateParameterSecond.Type = GetType(Date)
        Me.DateParameterSecond.ValueInfo = "03/01/2019"
        Me.DateParameterSecond.Visible = False
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageFooterPageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 78.18749!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'PageFooterPageInfo
        '
        Me.PageFooterPageInfo.Dpi = 254.0!
        Me.PageFooterPageInfo.Format = "Page {0} of {1}"
        Me.PageFooterPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.PageFooterPageInfo.Name = "XrPageInfo2"
        Me.PageFooterPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageFooterPageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageFooterPageInfo.StylePriority.UseTextAlignment = False
        Me.PageFooterPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultControlStyle
        '
        Me.DefaultControlStyle.Name = "Style0"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderPageInfo, Me.PageHeaderLabel, Me.ReportTitleLabel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 156.1042!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'PageHeaderLabel
        '
        Me.PageHeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kriteria")})
        Me.PageHeaderLabel.Dpi = 254.0!
        Me.PageHeaderLabel.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 0.0!)
        Me.PageHeaderLabel.Name = "XrLabel2"
        Me.PageHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.PageHeaderLabel.StylePriority.UseFont = False
        Me.PageHeaderLabel.Text = "XrLabel2"
        '
        'PageHeaderPageInfo
        '
        Me.PageHeaderPageInfo.Dpi = 254.0!
        Me.PageHeaderPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2276.496!, 13.12335!)
        Me.PageHeaderPageInfo.Name = "XrPageInfo3"
        Me.PageHeaderPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.PageHeaderPageInfo.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.PageHeaderPageInfo.SizeF = New System.Drawing.SizeF(436.5627!, 58.42!)
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupTitleLabel, Me.GroupValueLabel, Me.GroupHeaderTable})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("ContactName", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 169.3333!
        Me.GroupHeaderBand.KeepTogether = True
        Me.GroupHeaderBand.Name = "GroupHeader1"
        Me.GroupHeaderBand.RepeatEveryPage = True
        '
        'GroupValueLabel
        '
        Me.GroupValueLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupValueLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ContactName")})
        Me.GroupValueLabel.Dpi = 254.0!
        Me.GroupValueLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupValueLabel.LocationFloat = New DevExpress.Utils.PointFloat(890.2929!, 17.27414!)
        Me.GroupValueLabel.Name = "XrLabel4"
        Me.GroupValueLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.GroupValueLabel.SizeF = New System.Drawing.SizeF(1010.708!, 58.42!)
        Me.GroupValueLabel.StylePriority.UseBorders = False
        Me.GroupValueLabel.StylePriority.UseFont = False
        Me.GroupValueLabel.Text = "XrLabel4"
        '
        'GroupTitleLabel
        '
        Me.GroupTitleLabel.Dpi = 254.0!
        Me.GroupTitleLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
        Me.GroupTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(576.7917!, 17.27414!)
        Me.GroupTitleLabel.Name = "XrLabel3"
        Me.GroupTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.GroupTitleLabel.SizeF = New System.Drawing.SizeF(293.6875!, 66.14583!)
        Me.GroupTitleLabel.StylePriority.UseFont = False
        Me.GroupTitleLabel.StylePriority.UseTextAlignment = False
        Me.GroupTitleLabel.Text = "Saldo Nasabah"
        Me.GroupTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterLine})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 58.20833!
        Me.GroupFooterBand.Name = "GroupFooter1"
        Me.GroupFooterBand.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBandExceptLastEntry
        '
        'GroupFooterLine
        '
        Me.GroupFooterLine.Dpi = 254.0!
        Me.GroupFooterLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
        Me.GroupFooterLine.LineWidth = 3.0!
        Me.GroupFooterLine.LocationFloat = New DevExpress.Utils.PointFloat(119.0625!, 23.8125!)
        Me.GroupFooterLine.Name = "XrLine1"
        Me.GroupFooterLine.SizeF = New System.Drawing.SizeF(2632.604!, 5.0!)
        '
        'GroupedTableReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.PageFooterBand, Me.PageHeaderBand, Me.GroupHeaderBand, Me.GroupFooterBand})
        Me.DataMember = "ARAcct"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "A/R RINCIAN NOMINAL PER NASABAH"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 48, 63)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.DateParameterFirst, Me.DateParameterSecond})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultControlStyle})
        Me.Version = "15.1"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailCountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailMiddleCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailLastCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents PageFooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultControlStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents DateParameterFirst As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents DateParameterSecond As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupValueLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterLine As DevExpress.XtraReports.UI.XRLine
End Class
