<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public NotInheritable Class GroupedListReport4
    Inherits DevExpress.XtraReports.UI.XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary3 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary4 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary5 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary6 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary7 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GroupedListReport4))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.xrTable10 = New DevExpress.XtraReports.UI.XRTable()
        Me.xrTableRow5 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.xrTableCell35 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell38 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell37 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell36 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell39 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell40 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell41 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell42 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell43 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.xrTableCell44 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrPanel2 = New DevExpress.XtraReports.UI.XRPanel()
        Me.xrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter1 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.xrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Parameter2 = New DevExpress.XtraReports.Parameters.Parameter()
        Me.xrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelTitlu = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.XrLabelBDateSemnaturi7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelBDateSemnaturi6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelBDateSemnaturi5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabelBDateSemnaturi4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrTable1 = New DevExpress.XtraReports.UI.XRTable()
        Me.XrTableRow1 = New DevExpress.XtraReports.UI.XRTableRow()
        Me.lblCellZiua = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellOreLucrate = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellOreCI = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellOreCM = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCell50 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellOreSuplim1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellZLucrate = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellocm1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellsus = New DevExpress.XtraReports.UI.XRTableCell()
        Me.lblCellzls = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.xrLabell = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLabelS = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.xrLabel38 = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.xrLabel39 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.xrTable10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrTable10})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 52.91667!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrTable10
        '
        Me.xrTable10.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.xrTable10.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrTable10.Dpi = 254.0!
        Me.xrTable10.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.xrTable10.Name = "xrTable10"
        Me.xrTable10.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.xrTableRow5})
        Me.xrTable10.SizeF = New System.Drawing.SizeF(2799.354!, 52.91667!)
        Me.xrTable10.StylePriority.UseBorders = False
        '
        'xrTableRow5
        '
        Me.xrTableRow5.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.xrTableCell35, Me.xrTableCell38, Me.xrTableCell37, Me.xrTableCell36, Me.xrTableCell39, Me.xrTableCell40, Me.xrTableCell41, Me.xrTableCell42, Me.xrTableCell43, Me.xrTableCell44})
        Me.xrTableRow5.Dpi = 254.0!
        Me.xrTableRow5.Name = "xrTableRow5"
        Me.xrTableRow5.Weight = 1.0R
        '
        'xrTableCell35
        '
        Me.xrTableCell35.Dpi = 254.0!
        Me.xrTableCell35.Name = "xrTableCell35"
        Me.xrTableCell35.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.xrTableCell35.Summary = XrSummary1
        Me.xrTableCell35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.xrTableCell35.Weight = 0.11508332009328943R
        '
        'xrTableCell38
        '
        Me.xrTableCell38.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Produse.NumeProdus")})
        Me.xrTableCell38.Dpi = 254.0!
        Me.xrTableCell38.Name = "xrTableCell38"
        Me.xrTableCell38.Text = "xrTableCell38"
        Me.xrTableCell38.Weight = 0.2296767303200981R
        '
        'xrTableCell37
        '
        Me.xrTableCell37.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Produse.CodProdusFurnizor")})
        Me.xrTableCell37.Dpi = 254.0!
        Me.xrTableCell37.Name = "xrTableCell37"
        Me.xrTableCell37.Text = "xrTableCell37"
        Me.xrTableCell37.Weight = 0.2633885754841419R
        '
        'xrTableCell36
        '
        Me.xrTableCell36.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "GestiuneDVI1.Gestiune")})
        Me.xrTableCell36.Dpi = 254.0!
        Me.xrTableCell36.Name = "xrTableCell36"
        Me.xrTableCell36.Text = "xrTableCell36"
        Me.xrTableCell36.Weight = 0.8145107386214235R
        '
        'xrTableCell39
        '
        Me.xrTableCell39.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NrDoc")})
        Me.xrTableCell39.Dpi = 254.0!
        Me.xrTableCell39.Name = "xrTableCell39"
        Me.xrTableCell39.Text = "xrTableCell39"
        Me.xrTableCell39.Weight = 0.3243434495041455R
        '
        'xrTableCell40
        '
        Me.xrTableCell40.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Comenzi.NrComanda", "{0:dd-MM-yyyy}")})
        Me.xrTableCell40.Dpi = 254.0!
        Me.xrTableCell40.Name = "xrTableCell40"
        Me.xrTableCell40.StylePriority.UseTextAlignment = False
        Me.xrTableCell40.Text = "xrTableCell40"
        Me.xrTableCell40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.xrTableCell40.Weight = 0.23584925459553704R
        '
        'xrTableCell41
        '
        Me.xrTableCell41.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Comenzi.DataDoc1Str", "{0:dd-MM-yyyy}")})
        Me.xrTableCell41.Dpi = 254.0!
        Me.xrTableCell41.Name = "xrTableCell41"
        Me.xrTableCell41.StylePriority.UseTextAlignment = False
        Me.xrTableCell41.Text = "xrTableCell41"
        Me.xrTableCell41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.xrTableCell41.Weight = 0.2762202702139932R
        '
        'xrTableCell42
        '
        Me.xrTableCell42.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Cantitate", "{0:n2}")})
        Me.xrTableCell42.Dpi = 254.0!
        Me.xrTableCell42.Name = "xrTableCell42"
        Me.xrTableCell42.StylePriority.UseTextAlignment = False
        Me.xrTableCell42.Text = "xrTableCell42"
        Me.xrTableCell42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.xrTableCell42.Weight = 0.23837847615369218R
        '
        'xrTableCell43
        '
        Me.xrTableCell43.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PretUnitar", "{0:n2}")})
        Me.xrTableCell43.Dpi = 254.0!
        Me.xrTableCell43.Name = "xrTableCell43"
        Me.xrTableCell43.StylePriority.UseTextAlignment = False
        Me.xrTableCell43.Text = "xrTableCell43"
        Me.xrTableCell43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.xrTableCell43.Weight = 0.28488146657337055R
        '
        'xrTableCell44
        '
        Me.xrTableCell44.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ValoareRON", "{0:n2}")})
        Me.xrTableCell44.Dpi = 254.0!
        Me.xrTableCell44.Name = "xrTableCell44"
        Me.xrTableCell44.StylePriority.UseTextAlignment = False
        Me.xrTableCell44.Text = "xrTableCell44"
        Me.xrTableCell44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.xrTableCell44.Weight = 0.27922791603374164R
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
        Me.BottomMargin.HeightF = 76.41669!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPanel2, Me.XrLabelTitlu})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 127.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'XrPanel2
        '
        Me.XrPanel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrPanel2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrLabel1, Me.xrLabel11, Me.xrLabel6, Me.xrLabel2})
        Me.XrPanel2.Dpi = 254.0!
        Me.XrPanel2.LocationFloat = New DevExpress.Utils.PointFloat(1912.938!, 14.68757!)
        Me.XrPanel2.Name = "XrPanel2"
        Me.XrPanel2.SizeF = New System.Drawing.SizeF(675.561!, 71.43751!)
        Me.XrPanel2.StylePriority.UseBorders = False
        '
        'xrLabel1
        '
        Me.xrLabel1.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xrLabel1.CanGrow = False
        Me.xrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Parameter1, "Text", "")})
        Me.xrLabel1.Dpi = 254.0!
        Me.xrLabel1.Font = New System.Drawing.Font("Times", 10.0!)
        Me.xrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(126.0159!, 15.875!)
        Me.xrLabel1.Name = "xrLabel1"
        Me.xrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel1.SizeF = New System.Drawing.SizeF(196.4271!, 42.33334!)
        Me.xrLabel1.StylePriority.UseBorders = False
        Me.xrLabel1.StylePriority.UseFont = False
        Me.xrLabel1.Text = "Parameter1"
        '
        'Parameter1
        '
        Me.Parameter1.Description = "Parameter1"
        Me.Parameter1.Name = "Parameter1"
        Me.Parameter1.Type = GetType(Date)
        Me.Parameter1.ValueInfo = "2005-08-06"
        Me.Parameter1.Visible = False
        '
        'xrLabel11
        '
        Me.xrLabel11.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xrLabel11.Dpi = 254.0!
        Me.xrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(23.11761!, 15.875!)
        Me.xrLabel11.Name = "xrLabel11"
        Me.xrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel11.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.xrLabel11.StylePriority.UseBorders = False
        Me.xrLabel11.Text = "Perioada  :"
        '
        'xrLabel6
        '
        Me.xrLabel6.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xrLabel6.CanGrow = False
        Me.xrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(Me.Parameter2, "Text", "")})
        Me.xrLabel6.Dpi = 254.0!
        Me.xrLabel6.Font = New System.Drawing.Font("Times", 10.0!)
        Me.xrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(448.9243!, 15.875!)
        Me.xrLabel6.Name = "xrLabel6"
        Me.xrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel6.SizeF = New System.Drawing.SizeF(201.6367!, 42.33334!)
        Me.xrLabel6.StylePriority.UseBorders = False
        Me.xrLabel6.StylePriority.UseFont = False
        Me.xrLabel6.Text = "xrLabel6"
        '
        'Parameter2
        '
        Me.Parameter2.Description = "Parameter2"
        Me.Parameter2.Name = "Parameter2"
        Me.Parameter2.Type = GetType(Date)
        Me.Parameter2.ValueInfo = "2005-08-06"
        Me.Parameter2.Visible = False
        '
        'xrLabel2
        '
        Me.xrLabel2.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xrLabel2.Dpi = 254.0!
        Me.xrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(346.026!, 15.875!)
        Me.xrLabel2.Name = "xrLabel2"
        Me.xrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel2.SizeF = New System.Drawing.SizeF(98.46228!, 42.33334!)
        Me.xrLabel2.StylePriority.UseBorders = False
        Me.xrLabel2.Text = "Pana la:"
        '
        'XrLabelTitlu
        '
        Me.XrLabelTitlu.Dpi = 254.0!
        Me.XrLabelTitlu.Font = New System.Drawing.Font("Times", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.XrLabelTitlu.LocationFloat = New DevExpress.Utils.PointFloat(185.5981!, 14.68757!)
        Me.XrLabelTitlu.Name = "XrLabelTitlu"
        Me.XrLabelTitlu.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelTitlu.SizeF = New System.Drawing.SizeF(1443.301!, 87.31242!)
        Me.XrLabelTitlu.StylePriority.UseFont = False
        Me.XrLabelTitlu.StylePriority.UseTextAlignment = False
        Me.XrLabelTitlu.Text = "XrLabelTitlu"
        Me.XrLabelTitlu.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabelBDateSemnaturi7, Me.XrLabelBDateSemnaturi6, Me.XrLabelBDateSemnaturi5, Me.XrLabelBDateSemnaturi4})
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 89.95834!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'XrLabelBDateSemnaturi7
        '
        Me.XrLabelBDateSemnaturi7.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.XrLabelBDateSemnaturi7.Dpi = 254.0!
        Me.XrLabelBDateSemnaturi7.Font = New System.Drawing.Font("Times", 10.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabelBDateSemnaturi7.LocationFloat = New DevExpress.Utils.PointFloat(1200.275!, 19.76737!)
        Me.XrLabelBDateSemnaturi7.Name = "XrLabelBDateSemnaturi7"
        Me.XrLabelBDateSemnaturi7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelBDateSemnaturi7.SizeF = New System.Drawing.SizeF(260.7921!, 53.18748!)
        Me.XrLabelBDateSemnaturi7.StylePriority.UseBorders = False
        Me.XrLabelBDateSemnaturi7.StylePriority.UseFont = False
        Me.XrLabelBDateSemnaturi7.Text = "XrLabelBDateSemnaturi7"
        '
        'XrLabelBDateSemnaturi6
        '
        Me.XrLabelBDateSemnaturi6.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabelBDateSemnaturi6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ValoareRON")})
        Me.XrLabelBDateSemnaturi6.Dpi = 254.0!
        Me.XrLabelBDateSemnaturi6.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabelBDateSemnaturi6.LocationFloat = New DevExpress.Utils.PointFloat(2546.686!, 19.76737!)
        Me.XrLabelBDateSemnaturi6.Name = "XrLabelBDateSemnaturi6"
        Me.XrLabelBDateSemnaturi6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelBDateSemnaturi6.SizeF = New System.Drawing.SizeF(255.314!, 58.42001!)
        Me.XrLabelBDateSemnaturi6.StylePriority.UseBorders = False
        Me.XrLabelBDateSemnaturi6.StylePriority.UseFont = False
        Me.XrLabelBDateSemnaturi6.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n2}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabelBDateSemnaturi6.Summary = XrSummary2
        Me.XrLabelBDateSemnaturi6.Text = "XrLabelBDateSemnaturi6"
        Me.XrLabelBDateSemnaturi6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelBDateSemnaturi5
        '
        Me.XrLabelBDateSemnaturi5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabelBDateSemnaturi5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PretUnitar")})
        Me.XrLabelBDateSemnaturi5.Dpi = 254.0!
        Me.XrLabelBDateSemnaturi5.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabelBDateSemnaturi5.LocationFloat = New DevExpress.Utils.PointFloat(2286.201!, 19.76737!)
        Me.XrLabelBDateSemnaturi5.Name = "XrLabelBDateSemnaturi5"
        Me.XrLabelBDateSemnaturi5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelBDateSemnaturi5.SizeF = New System.Drawing.SizeF(260.4832!, 58.42001!)
        Me.XrLabelBDateSemnaturi5.StylePriority.UseBorders = False
        Me.XrLabelBDateSemnaturi5.StylePriority.UseFont = False
        Me.XrLabelBDateSemnaturi5.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:n2}"
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabelBDateSemnaturi5.Summary = XrSummary3
        Me.XrLabelBDateSemnaturi5.Text = "XrLabelBDateSemnaturi5"
        Me.XrLabelBDateSemnaturi5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelBDateSemnaturi4
        '
        Me.XrLabelBDateSemnaturi4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrLabelBDateSemnaturi4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Comenzi.NrComanda")})
        Me.XrLabelBDateSemnaturi4.Dpi = 254.0!
        Me.XrLabelBDateSemnaturi4.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabelBDateSemnaturi4.LocationFloat = New DevExpress.Utils.PointFloat(1600.027!, 14.5348!)
        Me.XrLabelBDateSemnaturi4.Name = "XrLabelBDateSemnaturi4"
        Me.XrLabelBDateSemnaturi4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabelBDateSemnaturi4.SizeF = New System.Drawing.SizeF(215.3174!, 58.42001!)
        Me.XrLabelBDateSemnaturi4.StylePriority.UseBorders = False
        Me.XrLabelBDateSemnaturi4.StylePriority.UseFont = False
        Me.XrLabelBDateSemnaturi4.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:n2}"
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabelBDateSemnaturi4.Summary = XrSummary4
        Me.XrLabelBDateSemnaturi4.Text = "XrLabelBDateSemnaturi4"
        Me.XrLabelBDateSemnaturi4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'PageHeader
        '
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'XrTable1
        '
        Me.XrTable1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrTable1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.XrTable1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrTable1.Dpi = 254.0!
        Me.XrTable1.Font = New System.Drawing.Font("Times", 12.0!, System.Drawing.FontStyle.Bold)
        Me.XrTable1.LocationFloat = New DevExpress.Utils.PointFloat(2.645914!, 127.0!)
        Me.XrTable1.Name = "XrTable1"
        Me.XrTable1.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.XrTableRow1})
        Me.XrTable1.SizeF = New System.Drawing.SizeF(2799.354!, 187.8542!)
        Me.XrTable1.StylePriority.UseBackColor = False
        Me.XrTable1.StylePriority.UseBorders = False
        Me.XrTable1.StylePriority.UseFont = False
        Me.XrTable1.StylePriority.UseTextAlignment = False
        Me.XrTable1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'XrTableRow1
        '
        Me.XrTableRow1.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.lblCellZiua, Me.lblCellOreLucrate, Me.lblCellOreCI, Me.lblCellOreCM, Me.lblCell50, Me.lblCellOreSuplim1, Me.lblCellZLucrate, Me.lblCellocm1, Me.lblCellsus, Me.lblCellzls})
        Me.XrTableRow1.Dpi = 254.0!
        Me.XrTableRow1.Name = "XrTableRow1"
        Me.XrTableRow1.Weight = 1.0R
        '
        'lblCellZiua
        '
        Me.lblCellZiua.CanGrow = False
        Me.lblCellZiua.Dpi = 254.0!
        Me.lblCellZiua.Name = "lblCellZiua"
        Me.lblCellZiua.Text = "NR CRT"
        Me.lblCellZiua.Weight = 0.11508333703873813R
        '
        'lblCellOreLucrate
        '
        Me.lblCellOreLucrate.CanGrow = False
        Me.lblCellOreLucrate.Dpi = 254.0!
        Me.lblCellOreLucrate.Name = "lblCellOreLucrate"
        Me.lblCellOreLucrate.Text = "DENUMIRE MARFA"
        Me.lblCellOreLucrate.Weight = 0.22967671337464945R
        '
        'lblCellOreCI
        '
        Me.lblCellOreCI.CanGrow = False
        Me.lblCellOreCI.Dpi = 254.0!
        Me.lblCellOreCI.Name = "lblCellOreCI"
        Me.lblCellOreCI.Text = "U.M."
        Me.lblCellOreCI.Weight = 0.26063671229409924R
        '
        'lblCellOreCM
        '
        Me.lblCellOreCM.CanGrow = False
        Me.lblCellOreCM.Dpi = 254.0!
        Me.lblCellOreCM.Name = "lblCellOreCM"
        Me.lblCellOreCM.Text = "DNI GESTIUNE"
        Me.lblCellOreCM.Weight = 0.8108250118619864R
        '
        'lblCell50
        '
        Me.lblCell50.CanGrow = False
        Me.lblCell50.Dpi = 254.0!
        Me.lblCell50.Font = New System.Drawing.Font("Times", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCell50.Name = "lblCell50"
        Me.lblCell50.StylePriority.UseFont = False
        Me.lblCell50.StylePriority.UseTextAlignment = False
        Me.lblCell50.Text = "NR DOC"
        Me.lblCell50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblCell50.Weight = 0.32287581886919264R
        '
        'lblCellOreSuplim1
        '
        Me.lblCellOreSuplim1.CanGrow = False
        Me.lblCellOreSuplim1.Dpi = 254.0!
        Me.lblCellOreSuplim1.Font = New System.Drawing.Font("Times", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCellOreSuplim1.Name = "lblCellOreSuplim1"
        Me.lblCellOreSuplim1.StylePriority.UseFont = False
        Me.lblCellOreSuplim1.StylePriority.UseTextAlignment = False
        Me.lblCellOreSuplim1.Text = "NR COM"
        Me.lblCellOreSuplim1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblCellOreSuplim1.Weight = 0.23478204909970168R
        '
        'lblCellZLucrate
        '
        Me.lblCellZLucrate.CanGrow = False
        Me.lblCellZLucrate.Dpi = 254.0!
        Me.lblCellZLucrate.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCellZLucrate.Name = "lblCellZLucrate"
        Me.lblCellZLucrate.StylePriority.UseFont = False
        Me.lblCellZLucrate.StylePriority.UseTextAlignment = False
        Me.lblCellZLucrate.Text = "DATA AVIZARE"
        Me.lblCellZLucrate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblCellZLucrate.Weight = 0.27497036804944314R
        '
        'lblCellocm1
        '
        Me.lblCellocm1.CanGrow = False
        Me.lblCellocm1.Dpi = 254.0!
        Me.lblCellocm1.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCellocm1.Name = "lblCellocm1"
        Me.lblCellocm1.StylePriority.UseFont = False
        Me.lblCellocm1.StylePriority.UseTextAlignment = False
        Me.lblCellocm1.Text = "DATA DOC"
        Me.lblCellocm1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblCellocm1.Weight = 0.23730037187525693R
        '
        'lblCellsus
        '
        Me.lblCellsus.CanGrow = False
        Me.lblCellsus.Dpi = 254.0!
        Me.lblCellsus.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCellsus.Name = "lblCellsus"
        Me.lblCellsus.StylePriority.UseFont = False
        Me.lblCellsus.StylePriority.UseTextAlignment = False
        Me.lblCellsus.Text = "CANTITATE"
        Me.lblCellsus.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblCellsus.Weight = 0.28359140438331465R
        '
        'lblCellzls
        '
        Me.lblCellzls.CanGrow = False
        Me.lblCellzls.Dpi = 254.0!
        Me.lblCellzls.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCellzls.Name = "lblCellzls"
        Me.lblCellzls.StylePriority.UseFont = False
        Me.lblCellzls.StylePriority.UseTextAlignment = False
        Me.lblCellzls.Text = "PRET UNITAR"
        Me.lblCellzls.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.lblCellzls.Weight = 0.27796493813793294R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 79.375!
        Me.PageFooter.Name = "PageFooter"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Dpi = 254.0!
        Me.XrPageInfo1.Format = "Page {0:g}"
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(2500.376!, 25.00001!)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrLabell, Me.xrLabelS, Me.XrTable1})
        Me.GroupHeader1.Dpi = 254.0!
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(TranslationModule.Translate("NumeDepartament"), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.HeightF = 314.8542!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'xrLabell
        '
        Me.xrLabell.Dpi = 254.0!
        Me.xrLabell.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 25.00001!)
        Me.xrLabell.Name = "xrLabell"
        Me.xrLabell.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabell.SizeF = New System.Drawing.SizeF(336.0208!, 55.6683!)
        Me.xrLabell.Text = "ADAOS Schimb"
        '
        'xrLabelS
        '
        Me.xrLabelS.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrLabelS.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NumeGestiune")})
        Me.xrLabelS.Dpi = 254.0!
        Me.xrLabelS.Font = New System.Drawing.Font("Times", 9.75!, System.Drawing.FontStyle.Bold)
        Me.xrLabelS.LocationFloat = New DevExpress.Utils.PointFloat(378.3542!, 25.00001!)
        Me.xrLabelS.Name = "xrLabelS"
        Me.xrLabelS.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabelS.SizeF = New System.Drawing.SizeF(1017.944!, 58.41999!)
        Me.xrLabelS.StylePriority.UseBorders = False
        Me.xrLabelS.StylePriority.UseFont = False
        Me.xrLabelS.Text = "xrLabelS"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.xrLabel38, Me.xrLabel37, Me.xrLabel36, Me.xrLabel39})
        Me.GroupFooter1.Dpi = 254.0!
        Me.GroupFooter1.HeightF = 105.8333!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.PageBreak = DevExpress.XtraReports.UI.PageBreak.AfterBandExceptLastEntry
        '
        'XrLine1
        '
        Me.XrLine1.Dpi = 254.0!
        Me.XrLine1.LineWidth = 3
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(1182.688!, 10.58333!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(1648.354!, 5.0!)
        '
        'xrLabel38
        '
        Me.xrLabel38.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrLabel38.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ValoareRON")})
        Me.xrLabel38.Dpi = 254.0!
        Me.xrLabel38.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xrLabel38.LocationFloat = New DevExpress.Utils.PointFloat(2546.686!, 25.00001!)
        Me.xrLabel38.Name = "xrLabel38"
        Me.xrLabel38.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel38.SizeF = New System.Drawing.SizeF(255.314!, 58.42001!)
        Me.xrLabel38.StylePriority.UseBorders = False
        Me.xrLabel38.StylePriority.UseFont = False
        Me.xrLabel38.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:n2}"
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.xrLabel38.Summary = XrSummary5
        Me.xrLabel38.Text = "xrLabel38"
        Me.xrLabel38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel37
        '
        Me.xrLabel37.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrLabel37.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "PretUnitar")})
        Me.xrLabel37.Dpi = 254.0!
        Me.xrLabel37.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xrLabel37.LocationFloat = New DevExpress.Utils.PointFloat(2286.202!, 25.00001!)
        Me.xrLabel37.Name = "xrLabel37"
        Me.xrLabel37.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel37.SizeF = New System.Drawing.SizeF(260.4832!, 58.42001!)
        Me.xrLabel37.StylePriority.UseBorders = False
        Me.xrLabel37.StylePriority.UseFont = False
        Me.xrLabel37.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:n2}"
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.xrLabel37.Summary = XrSummary6
        Me.xrLabel37.Text = "xrLabel37"
        Me.xrLabel37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel36
        '
        Me.xrLabel36.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.xrLabel36.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Comenzi.NrComanda")})
        Me.xrLabel36.Dpi = 254.0!
        Me.xrLabel36.Font = New System.Drawing.Font("Times", 8.0!, System.Drawing.FontStyle.Bold)
        Me.xrLabel36.LocationFloat = New DevExpress.Utils.PointFloat(1600.36!, 19.76753!)
        Me.xrLabel36.Name = "xrLabel36"
        Me.xrLabel36.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel36.SizeF = New System.Drawing.SizeF(215.3174!, 58.42001!)
        Me.xrLabel36.StylePriority.UseBorders = False
        Me.xrLabel36.StylePriority.UseFont = False
        Me.xrLabel36.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:n2}"
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.xrLabel36.Summary = XrSummary7
        Me.xrLabel36.Text = "xrLabel36"
        Me.xrLabel36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'xrLabel39
        '
        Me.xrLabel39.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.xrLabel39.Dpi = 254.0!
        Me.xrLabel39.Font = New System.Drawing.Font("Times", 10.0!, System.Drawing.FontStyle.Bold)
        Me.xrLabel39.LocationFloat = New DevExpress.Utils.PointFloat(1200.275!, 19.76753!)
        Me.xrLabel39.Name = "xrLabel39"
        Me.xrLabel39.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.xrLabel39.SizeF = New System.Drawing.SizeF(363.9796!, 53.18748!)
        Me.xrLabel39.StylePriority.UseBorders = False
        Me.xrLabel39.StylePriority.UseFont = False
        Me.xrLabel39.Text = "xrLabel39"
        '
        'GroupedListReport4
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.GroupFooter1})
        Me.DataMember = "Produse"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Aviz de insotire a marfurilor"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(64, 58, 48, 76)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.Parameter1, Me.Parameter2})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "11.2"
        CType(Me.xrTable10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XrTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents xrTable10 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents xrTableRow5 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents xrTableCell35 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell36 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell37 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell38 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell39 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents lblCellZiua As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellOreLucrate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellOreCI As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellOreCM As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell40 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell41 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell42 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLabelTitlu As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents xrTableCell43 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCell50 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellOreSuplim1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents xrTableCell44 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellZLucrate As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellocm1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellsus As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents lblCellzls As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents Parameter1 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents Parameter2 As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents XrPanel2 As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents xrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelBDateSemnaturi6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelBDateSemnaturi5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelBDateSemnaturi4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelBDateSemnaturi7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents xrLabell As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLabelS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents xrLabel38 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLabel37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLabel36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents xrLabel39 As DevExpress.XtraReports.UI.XRLabel
End Class
