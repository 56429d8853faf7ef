<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class SummaryReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose method to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SummaryReport4))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.SubDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.RightLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.LeftLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NameCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.AmountCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PriceCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.PageHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.CodeCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TotalCell = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.Expanded = False
        Me.DetailBand.HeightF = 2.645833!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 68.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 124.0!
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
        Me.ReportFooterBand.HeightF = 108.4792!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'DetailReportBand
        '
        Me.DetailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.SubDetailBand, Me.GroupHeaderBand, Me.GroupFooterBand})
        Me.DetailReportBand.DataMember = "Kwi_All"
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = "DetailReport"
        '
        'SubDetailBand
        '
        Me.SubDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.SubDetailBand.Dpi = 254.0!
        Me.SubDetailBand.HeightF = 52.91667!
        Me.SubDetailBand.Name = "Detail1"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.LeftLabel, Me.RightLabel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 103.1875!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 82.02084!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'RightLabel
        '
        Me.RightLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kwi_All.Alamat1")})
        Me.RightLabel.Dpi = 254.0!
        Me.RightLabel.LocationFloat = New DevExpress.Utils.PointFloat(177.2708!, 19.76749!)
        Me.RightLabel.Name = "XrLabel1"
        Me.RightLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.RightLabel.SizeF = New System.Drawing.SizeF(269.8749!, 39.89917!)
        Me.RightLabel.Text = "XrLabel1"
        '
        'LeftLabel
        '
        Me.LeftLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kwi_All.Alamat2")})
        Me.LeftLabel.Dpi = 254.0!
        Me.LeftLabel.LocationFloat = New DevExpress.Utils.PointFloat(478.8958!, 19.76749!)
        Me.LeftLabel.Name = "XrLabel2"
        Me.LeftLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.LeftLabel.SizeF = New System.Drawing.SizeF(264.5834!, 39.89917!)
        Me.LeftLabel.Text = "XrLabel2"
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderTable})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.HeightF = 84.66666!
        Me.GroupHeaderBand.Name = "GroupHeader1"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.HeightF = 66.14584!
        Me.GroupFooterBand.Name = "GroupFooter1"
        '
        'DetailTable
        '
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.DetailTable.Name = "XrTable2"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(1873.0!, 46.4375!)
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NameCell, Me.CodeCell, Me.AmountCell, Me.TotalCell, Me.PriceCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow3"
        Me.DetailRow.Weight = 1.0R
        '
        'NameCell
        '
        Me.NameCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kwi_All.NoFaktur")})
        Me.NameCell.Dpi = 254.0!
        Me.NameCell.Name = "XrTableCell7"
        Me.NameCell.Text = "XrTableCell7"
        Me.NameCell.Weight = 1.0R
        '
        'AmountCell
        '
        Me.AmountCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kwi_All.Tanggal")})
        Me.AmountCell.Dpi = 254.0!
        Me.AmountCell.Name = "XrTableCell1"
        Me.AmountCell.Text = "XrTableCell1"
        Me.AmountCell.Weight = 0.5R
        '
        'PriceCell
        '
        Me.PriceCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kwi_All.NamaFaktur")})
        Me.PriceCell.Dpi = 254.0!
        Me.PriceCell.Name = "XrTableCell2"
        Me.PriceCell.Text = "XrTableCell2"
        Me.PriceCell.Weight = 0.5R
        '
        'PageHeaderTable
        '
        Me.PageHeaderTable.Dpi = 254.0!
        Me.PageHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(10.58333!, 26.45833!)
        Me.PageHeaderTable.Name = "XrTable1"
        Me.PageHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.PageHeaderRow})
        Me.PageHeaderTable.SizeF = New System.Drawing.SizeF(1862.417!, 58.20833!)
        '
        'PageHeaderRow
        '
        Me.PageHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCellOne, Me.HeaderCellTwo, Me.HeaderCellThree})
        Me.PageHeaderRow.Dpi = 254.0!
        Me.PageHeaderRow.Name = "XrTableRow1"
        Me.PageHeaderRow.Weight = 1.0R
        '
        'HeaderCellOne
        '
        Me.HeaderCellOne.Dpi = 254.0!
        Me.HeaderCellOne.Name = "XrTableCell3"
        Me.HeaderCellOne.Text = "XrTableCell3"
        Me.HeaderCellOne.Weight = 1.0R
        '
        'HeaderCellTwo
        '
        Me.HeaderCellTwo.Dpi = 254.0!
        Me.HeaderCellTwo.Name = "XrTableCell4"
        Me.HeaderCellTwo.Text = "XrTableCell4"
        Me.HeaderCellTwo.Weight = 1.0R
        '
        'HeaderCellThree
        '
        Me.HeaderCellThree.Dpi = 254.0!
        Me.HeaderCellThree.Name = "XrTableCell5"
        Me.HeaderCellThree.Text = "XrTableCell5"
        Me.HeaderCellThree.Weight = 1.0R
        '
        'CodeCell
        '
        Me.CodeCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kwi_All.Customer")})
        Me.CodeCell.Dpi = 254.0!
        Me.CodeCell.Name = "XrTableCell10"
        Me.CodeCell.Text = "XrTableCell10"
        Me.CodeCell.Weight = 0.5R
        '
        'TotalCell
        '
        Me.TotalCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Kwi_All.Usernames")})
        Me.TotalCell.Dpi = 254.0!
        Me.TotalCell.Name = "XrTableCell11"
        Me.TotalCell.Text = "XrTableCell11"
        Me.TotalCell.Weight = 0.5R
        '
        'SummaryReport4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.DetailReportBand, Me.PageHeaderBand, Me.PageFooterBand})
        Me.DataMember = "Kwi_All"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = ""
        Me.Dpi = 254.0!
        Me.Margins = New System.Drawing.Printing.Margins(143, 143, 68, 124)
        Me.PageHeight = 2794
        Me.PageWidth = 2159
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "20.2"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents SubDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents LeftLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RightLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NameCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents CodeCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents AmountCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TotalCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PriceCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents PageHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCellThree As DevExpress.XtraReports.UI.XRTableCell
End Class
