<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListingReport5
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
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
        Dim XrSummary8 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport5))
        Me.GroupHeaderCellSix = New DevExpress.XtraReports.UI.XRTableCell()
        Me.MainCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.MainDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedDetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.NestedDetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NestedDetailCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellSix = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellSeven = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellEight = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellNine = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterLabelEight = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeaderSection = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.GroupHeaderCellFour = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.GroupHeaderCellNine = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterLabelSix = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupHeaderCellOne = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCellTwo = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCellThree = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCellFive = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCellSeven = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderCellEight = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.StartDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.EndDateParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.GroupFooterLabelFive = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelFour = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeaderDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderSubtitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.DetailLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelSeven = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLine = New DevExpress.XtraReports.UI.XRLine()
        Me.NestedCalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.NestedDetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedGroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.NestedGroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderCellTen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedDetailCellTen = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupFooterLabelThree = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelTwo = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabelOne = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.NestedDetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'GroupHeaderCellSix
        '
        Me.GroupHeaderCellSix.CanGrow = False
        Me.GroupHeaderCellSix.Dpi = 254.0!
        Me.GroupHeaderCellSix.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCellSix.Name = "XrTableCell44"
        Me.GroupHeaderCellSix.StylePriority.UseFont = False
        Me.GroupHeaderCellSix.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellSix.Text = "Kode Kantor Cab"
        Me.GroupHeaderCellSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellSix.Weight = 0.23699880964679534R
        '
        'MainCalculatedField
        '
        Me.MainCalculatedField.Expression = "([nm_kacab])"
        Me.MainCalculatedField.Name = "CalculatedField1"
        '
        'MainDetailBand
        '
        Me.MainDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabelOne, Me.DetailLine, Me.DetailLabelTwo, Me.DetailLabelThree})
        Me.MainDetailBand.Dpi = 254.0!
        Me.MainDetailBand.HeightF = 99.35408!
        Me.MainDetailBand.KeepTogether = True
        Me.MainDetailBand.Name = "Detail"
        Me.MainDetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.MainDetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'NestedDetailTable
        '
        Me.NestedDetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.NestedDetailTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.NestedDetailTable.Dpi = 254.0!
        Me.NestedDetailTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.NestedDetailTable.Name = "XrTable1"
        Me.NestedDetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.NestedDetailRow})
        Me.NestedDetailTable.SizeF = New System.Drawing.SizeF(2736.417!, 63.5!)
        Me.NestedDetailTable.StylePriority.UseBorders = False
        '
        'NestedDetailRow
        '
        Me.NestedDetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NestedDetailCellOne, Me.NestedDetailCellTwo, Me.NestedDetailCellThree, Me.NestedDetailCellFour, Me.NestedDetailCellFive, Me.NestedDetailCellSix, Me.NestedDetailCellSeven, Me.NestedDetailCellEight, Me.NestedDetailCellNine, Me.NestedDetailCellTen})
        Me.NestedDetailRow.Dpi = 254.0!
        Me.NestedDetailRow.Name = "XrTableRow1"
        Me.NestedDetailRow.Weight = 1.0R
        '
        'NestedDetailCellOne
        '
        Me.NestedDetailCellOne.CanGrow = False
        Me.NestedDetailCellOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "ch_kosong")})
        Me.NestedDetailCellOne.Dpi = 254.0!
        Me.NestedDetailCellOne.Name = "xrNoKepesertaan"
        Me.NestedDetailCellOne.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.NestedDetailCellOne.Summary = XrSummary1
        Me.NestedDetailCellOne.Text = "xrNoKepesertaan"
        Me.NestedDetailCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.NestedDetailCellOne.Weight = 0.1039919797114225R
        '
        'NestedDetailCellTwo
        '
        Me.NestedDetailCellTwo.CanGrow = False
        Me.NestedDetailCellTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nm_nasabah")})
        Me.NestedDetailCellTwo.Dpi = 254.0!
        Me.NestedDetailCellTwo.Name = "xrNamaKepesertaan"
        Me.NestedDetailCellTwo.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellTwo.Text = "xrNomorResi"
        Me.NestedDetailCellTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.NestedDetailCellTwo.Weight = 0.3934337626770059R
        '
        'NestedDetailCellThree
        '
        Me.NestedDetailCellThree.CanGrow = False
        Me.NestedDetailCellThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nomor_sjr")})
        Me.NestedDetailCellThree.Dpi = 254.0!
        Me.NestedDetailCellThree.Name = "xrNomorResi"
        Me.NestedDetailCellThree.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellThree.Text = "xrNomorResi"
        Me.NestedDetailCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.NestedDetailCellThree.Weight = 0.46774851515321314R
        '
        'NestedDetailCellFour
        '
        Me.NestedDetailCellFour.CanGrow = False
        Me.NestedDetailCellFour.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tgl_sjr", "{0:d}")})
        Me.NestedDetailCellFour.Dpi = 254.0!
        Me.NestedDetailCellFour.Name = "xrTanggalKirimDokumen"
        Me.NestedDetailCellFour.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellFour.Text = "xrTanggalKirimDokumen"
        Me.NestedDetailCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellFour.Weight = 0.2166639905855223R
        '
        'NestedDetailCellFive
        '
        Me.NestedDetailCellFive.CanGrow = False
        Me.NestedDetailCellFive.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "jmlh_hari_tb", "{0:N0}")})
        Me.NestedDetailCellFive.Dpi = 254.0!
        Me.NestedDetailCellFive.Name = "xrJmlSJP"
        Me.NestedDetailCellFive.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellFive.Text = "0"
        Me.NestedDetailCellFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellFive.Weight = 0.22387158956204625R
        '
        'NestedDetailCellSix
        '
        Me.NestedDetailCellSix.CanGrow = False
        Me.NestedDetailCellSix.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "total_data_kepesertaan", "{0:N0}")})
        Me.NestedDetailCellSix.Dpi = 254.0!
        Me.NestedDetailCellSix.Name = "xrUSPro_ID"
        Me.NestedDetailCellSix.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellSix.Text = "xrTableCell79"
        Me.NestedDetailCellSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellSix.Weight = 0.22625983405834707R
        '
        'NestedDetailCellSeven
        '
        Me.NestedDetailCellSeven.CanGrow = False
        Me.NestedDetailCellSeven.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tgl_dokter", "{0:d}")})
        Me.NestedDetailCellSeven.Dpi = 254.0!
        Me.NestedDetailCellSeven.Name = "xrStatusSJP"
        Me.NestedDetailCellSeven.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellSeven.Text = "xrStatusSJP"
        Me.NestedDetailCellSeven.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellSeven.Weight = 0.2114249218313206R
        '
        'NestedDetailCellEight
        '
        Me.NestedDetailCellEight.CanGrow = False
        Me.NestedDetailCellEight.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "total_data_kepesertaan_terima_data", "{0:N0}")})
        Me.NestedDetailCellEight.Dpi = 254.0!
        Me.NestedDetailCellEight.Name = "xrTanggalTerimaHasilSJP"
        Me.NestedDetailCellEight.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellEight.Text = "xrTanggalTerimaHasilSJP"
        Me.NestedDetailCellEight.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellEight.Weight = 0.19703443599491197R
        '
        'NestedDetailCellNine
        '
        Me.NestedDetailCellNine.CanGrow = False
        Me.NestedDetailCellNine.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "user_nama", "{0:N0}")})
        Me.NestedDetailCellNine.Dpi = 254.0!
        Me.NestedDetailCellNine.Name = "xrJmlBiayaSJP"
        Me.NestedDetailCellNine.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellNine.Text = "0"
        Me.NestedDetailCellNine.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellNine.Weight = 0.20452218437464695R
        '
        'GroupFooterLabelEight
        '
        Me.GroupFooterLabelEight.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooterLabelEight.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelEight.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tgl_dokter")})
        Me.GroupFooterLabelEight.Dpi = 254.0!
        Me.GroupFooterLabelEight.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelEight.LocationFloat = New DevExpress.Utils.PointFloat(1800.259!, 13.22917!)
        Me.GroupFooterLabelEight.Name = "XrLabel4"
        Me.GroupFooterLabelEight.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelEight.SizeF = New System.Drawing.SizeF(233.2271!, 62.31249!)
        Me.GroupFooterLabelEight.StylePriority.UseBackColor = False
        Me.GroupFooterLabelEight.StylePriority.UseBorders = False
        Me.GroupFooterLabelEight.StylePriority.UseFont = False
        Me.GroupFooterLabelEight.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:N0}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary2.IgnoreNullValues = True
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelEight.Summary = XrSummary2
        Me.GroupFooterLabelEight.Text = "XrLabel4"
        Me.GroupFooterLabelEight.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportHeaderSection
        '
        Me.ReportHeaderSection.Dpi = 254.0!
        Me.ReportHeaderSection.Expanded = False
        Me.ReportHeaderSection.HeightF = 0.0!
        Me.ReportHeaderSection.Name = "ReportHeader"
        '
        'GroupHeaderCellFour
        '
        Me.GroupHeaderCellFour.CanGrow = False
        Me.GroupHeaderCellFour.Dpi = 254.0!
        Me.GroupHeaderCellFour.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCellFour.Name = "XRTableCell25"
        Me.GroupHeaderCellFour.StylePriority.UseFont = False
        Me.GroupHeaderCellFour.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellFour.Text = "keterangan"
        Me.GroupHeaderCellFour.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellFour.Weight = 0.22694755103370137R
        '
        'PageHeaderPageInfo
        '
        Me.PageHeaderPageInfo.Dpi = 254.0!
        Me.PageHeaderPageInfo.Format = "Page {0} of {1}"
        Me.PageHeaderPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2425.503!, 11.99999!)
        Me.PageHeaderPageInfo.Name = "xrPageInfo2"
        Me.PageHeaderPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderPageInfo.SizeF = New System.Drawing.SizeF(333.3735!, 39.89915!)
        Me.PageHeaderPageInfo.StylePriority.UseTextAlignment = False
        Me.PageHeaderPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupHeaderCellNine
        '
        Me.GroupHeaderCellNine.CanGrow = False
        Me.GroupHeaderCellNine.Dpi = 254.0!
        Me.GroupHeaderCellNine.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCellNine.Name = "XRTableCell26"
        Me.GroupHeaderCellNine.StylePriority.UseFont = False
        Me.GroupHeaderCellNine.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellNine.Text = "nama kepesertaan"
        Me.GroupHeaderCellNine.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellNine.Weight = 0.21422975955832402R
        '
        'GroupFooterLabelSix
        '
        Me.GroupFooterLabelSix.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooterLabelSix.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelSix.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "total_data_kepesertaan")})
        Me.GroupFooterLabelSix.Dpi = 254.0!
        Me.GroupFooterLabelSix.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelSix.LocationFloat = New DevExpress.Utils.PointFloat(1551.099!, 13.22917!)
        Me.GroupFooterLabelSix.Name = "XrLabel24"
        Me.GroupFooterLabelSix.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelSix.SizeF = New System.Drawing.SizeF(249.1597!, 62.31249!)
        Me.GroupFooterLabelSix.StylePriority.UseBackColor = False
        Me.GroupFooterLabelSix.StylePriority.UseBorders = False
        Me.GroupFooterLabelSix.StylePriority.UseFont = False
        Me.GroupFooterLabelSix.StylePriority.UseTextAlignment = False
        XrSummary3.FormatString = "{0:N0}"
        XrSummary3.IgnoreNullValues = True
        XrSummary3.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelSix.Summary = XrSummary3
        Me.GroupFooterLabelSix.Text = "XrLabel24"
        Me.GroupFooterLabelSix.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupHeaderRow
        '
        Me.GroupHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupHeaderCellOne, Me.GroupHeaderCellTwo, Me.GroupHeaderCellThree, Me.GroupHeaderCellFour, Me.GroupHeaderCellFive, Me.GroupHeaderCellSix, Me.GroupHeaderCellSeven, Me.GroupHeaderCellEight, Me.GroupHeaderCellNine, Me.GroupHeaderCellTen})
        Me.GroupHeaderRow.Dpi = 254.0!
        Me.GroupHeaderRow.Name = "xrTableRow16"
        Me.GroupHeaderRow.Weight = 0.7872338872146901R
        '
        'GroupHeaderCellOne
        '
        Me.GroupHeaderCellOne.CanGrow = False
        Me.GroupHeaderCellOne.Dpi = 254.0!
        Me.GroupHeaderCellOne.Name = "xrTableCell75"
        Me.GroupHeaderCellOne.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellOne.Text = "THEEE"
        Me.GroupHeaderCellOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellOne.Weight = 0.10892779962988045R
        '
        'GroupHeaderCellTwo
        '
        Me.GroupHeaderCellTwo.CanGrow = False
        Me.GroupHeaderCellTwo.Dpi = 254.0!
        Me.GroupHeaderCellTwo.Name = "xrTableCell76"
        Me.GroupHeaderCellTwo.Text = "xrTableCell76"
        Me.GroupHeaderCellTwo.Weight = 0.40704221157019543R
        '
        'GroupHeaderCellThree
        '
        Me.GroupHeaderCellThree.CanGrow = False
        Me.GroupHeaderCellThree.Dpi = 254.0!
        Me.GroupHeaderCellThree.Name = "xrTableCell81"
        Me.GroupHeaderCellThree.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellThree.Text = "XrTabl"
        Me.GroupHeaderCellThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellThree.Weight = 0.4899496613545296R
        '
        'GroupHeaderCellFive
        '
        Me.GroupHeaderCellFive.CanGrow = False
        Me.GroupHeaderCellFive.Dpi = 254.0!
        Me.GroupHeaderCellFive.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCellFive.Name = "xrTableCell80"
        Me.GroupHeaderCellFive.StylePriority.UseFont = False
        Me.GroupHeaderCellFive.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellFive.Text = "keterangan"
        Me.GroupHeaderCellFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellFive.Weight = 0.23449744031381528R
        '
        'GroupHeaderCellSeven
        '
        Me.GroupHeaderCellSeven.CanGrow = False
        Me.GroupHeaderCellSeven.Dpi = 254.0!
        Me.GroupHeaderCellSeven.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCellSeven.Name = "xrTableCell79"
        Me.GroupHeaderCellSeven.StylePriority.UseFont = False
        Me.GroupHeaderCellSeven.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellSeven.Text = "nama user"
        Me.GroupHeaderCellSeven.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellSeven.Weight = 0.22145994384861242R
        '
        'GroupHeaderCellEight
        '
        Me.GroupHeaderCellEight.CanGrow = False
        Me.GroupHeaderCellEight.Dpi = 254.0!
        Me.GroupHeaderCellEight.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCellEight.Name = "xrTableCell78"
        Me.GroupHeaderCellEight.StylePriority.UseFont = False
        Me.GroupHeaderCellEight.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellEight.Text = "tanggal login"
        Me.GroupHeaderCellEight.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellEight.Weight = 0.20638626117364514R
        '
        'PageHeaderTitleLabel
        '
        Me.PageHeaderTitleLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "lapxls_Printed_On")})
        Me.PageHeaderTitleLabel.Dpi = 254.0!
        Me.PageHeaderTitleLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(25.00013!, 12.0!)
        Me.PageHeaderTitleLabel.Name = "xrLabel21"
        Me.PageHeaderTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderTitleLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.PageHeaderTitleLabel.StylePriority.UseFont = False
        Me.PageHeaderTitleLabel.Text = "xrLabel21"
        '
        'StartDateParameter
        '
        Me.StartDateParameter.Description = "LastPeriod"
        Me.StartDateParameter.Name = "LastPeriod"
        Me.StartDateParameter.Type = GetType(Date)
        Me.StartDateParameter.ValueInfo = "[lapxls_LastPeriod]"
        Me.StartDateParameter.Visible = False
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'EndDateParameter
        '
        Me.EndDateParameter.Description = "FirstPeriod"
        Me.EndDateParameter.Name = "FirstPeriod"
        Me.EndDateParameter.Type = GetType(Date)
        Me.EndDateParameter.ValueInfo = "[lapxls_LastPeriod]"
        Me.EndDateParameter.Visible = False
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.Expanded = False
        Me.ReportFooter.HeightF = 66.14584!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'GroupFooterLabelFive
        '
        Me.GroupFooterLabelFive.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooterLabelFive.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelFive.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "tgl_sjr")})
        Me.GroupFooterLabelFive.Dpi = 254.0!
        Me.GroupFooterLabelFive.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelFive.LocationFloat = New DevExpress.Utils.PointFloat(1064.703!, 13.22917!)
        Me.GroupFooterLabelFive.Name = "xrLabel2"
        Me.GroupFooterLabelFive.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelFive.SizeF = New System.Drawing.SizeF(239.0063!, 62.31249!)
        Me.GroupFooterLabelFive.StylePriority.UseBackColor = False
        Me.GroupFooterLabelFive.StylePriority.UseBorders = False
        Me.GroupFooterLabelFive.StylePriority.UseFont = False
        Me.GroupFooterLabelFive.StylePriority.UseTextAlignment = False
        XrSummary4.FormatString = "{0:N0}"
        XrSummary4.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary4.IgnoreNullValues = True
        XrSummary4.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelFive.Summary = XrSummary4
        Me.GroupFooterLabelFive.Text = "xrLabel2"
        Me.GroupFooterLabelFive.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabelFour
        '
        Me.GroupFooterLabelFour.Dpi = 254.0!
        Me.GroupFooterLabelFour.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupFooterLabelFour.LocationFloat = New DevExpress.Utils.PointFloat(743.4185!, 13.22917!)
        Me.GroupFooterLabelFour.Name = "xrLabel11"
        Me.GroupFooterLabelFour.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelFour.SizeF = New System.Drawing.SizeF(301.625!, 62.31249!)
        Me.GroupFooterLabelFour.StylePriority.UseFont = False
        Me.GroupFooterLabelFour.Text = "s/d"
        '
        'GroupHeaderTable
        '
        Me.GroupHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupHeaderTable.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupHeaderTable.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupHeaderTable.Dpi = 254.0!
        Me.GroupHeaderTable.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.GroupHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(5.334502!, 2.645914!)
        Me.GroupHeaderTable.Name = "xrTable9"
        Me.GroupHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupHeaderRow})
        Me.GroupHeaderTable.SizeF = New System.Drawing.SizeF(2736.417!, 95.24996!)
        Me.GroupHeaderTable.StylePriority.UseBackColor = False
        Me.GroupHeaderTable.StylePriority.UseBorders = False
        Me.GroupHeaderTable.StylePriority.UseFont = False
        Me.GroupHeaderTable.StylePriority.UseTextAlignment = False
        Me.GroupHeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 50.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeaderDateLabel
        '
        Me.PageHeaderDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CalculatedField1", "{0}")})
        Me.PageHeaderDateLabel.Dpi = 254.0!
        Me.PageHeaderDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 12.0!)
        Me.PageHeaderDateLabel.Name = "xrLabel18"
        Me.PageHeaderDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderDateLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.PageHeaderDateLabel.Text = "xrLabel18"
        '
        'PageHeaderSubtitleLabel
        '
        Me.PageHeaderSubtitleLabel.Dpi = 254.0!
        Me.PageHeaderSubtitleLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.PageHeaderSubtitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(665.137!, 67.60416!)
        Me.PageHeaderSubtitleLabel.Name = "XrLabel3"
        Me.PageHeaderSubtitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderSubtitleLabel.SizeF = New System.Drawing.SizeF(1165.52!, 66.14586!)
        Me.PageHeaderSubtitleLabel.StylePriority.UseFont = False
        Me.PageHeaderSubtitleLabel.StylePriority.UseTextAlignment = False
        Me.PageHeaderSubtitleLabel.Text = "XrLabel3"
        Me.PageHeaderSubtitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DefaultStyle
        '
        Me.DefaultStyle.Name = "MyStyle"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderTitleLabel, Me.PageHeaderDateLabel, Me.PageHeaderSubtitleLabel, Me.PageHeaderPageInfo})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 158.75!
        Me.PageHeader.Name = "PageHeader"
        '
        'DetailLabelThree
        '
        Me.DetailLabelThree.Dpi = 254.0!
        Me.DetailLabelThree.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(14.52184!, 25.00001!)
        Me.DetailLabelThree.Name = "DetailLabelThree"
        Me.DetailLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelThree.SizeF = New System.Drawing.SizeF(158.75!, 62.31248!)
        Me.DetailLabelThree.StylePriority.UseFont = False
        Me.DetailLabelThree.Text = "DetailLabelThree"
        '
        'DetailLabelOne
        '
        Me.DetailLabelOne.BackColor = System.Drawing.Color.LightGray
        Me.DetailLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailLabelOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "")})
        Me.DetailLabelOne.Dpi = 254.0!
        Me.DetailLabelOne.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(186.5011!, 25.00001!)
        Me.DetailLabelOne.Name = "DetailLabelOne"
        Me.DetailLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelOne.SizeF = New System.Drawing.SizeF(378.3542!, 62.31247!)
        Me.DetailLabelOne.StylePriority.UseBackColor = False
        Me.DetailLabelOne.StylePriority.UseBorders = False
        Me.DetailLabelOne.StylePriority.UseFont = False
        Me.DetailLabelOne.Text = "DetailLabelOne"
        '
        'DetailLabelTwo
        '
        Me.DetailLabelTwo.BackColor = System.Drawing.Color.LightGray
        Me.DetailLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.DetailLabelTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nm_cabang")})
        Me.DetailLabelTwo.Dpi = 254.0!
        Me.DetailLabelTwo.Font = New System.Drawing.Font("Times New Roman", 12.0!)
        Me.DetailLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(618.9611!, 25.00001!)
        Me.DetailLabelTwo.Name = "DetailLabelTwo"
        Me.DetailLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelTwo.SizeF = New System.Drawing.SizeF(2092.854!, 62.31247!)
        Me.DetailLabelTwo.StylePriority.UseBackColor = False
        Me.DetailLabelTwo.StylePriority.UseBorders = False
        Me.DetailLabelTwo.StylePriority.UseFont = False
        Me.DetailLabelTwo.Text = "DetailLabelTwo"
        '
        'GroupFooterLabelSeven
        '
        Me.GroupFooterLabelSeven.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooterLabelSeven.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelSeven.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "jmlh_hari_tb")})
        Me.GroupFooterLabelSeven.Dpi = 254.0!
        Me.GroupFooterLabelSeven.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelSeven.LocationFloat = New DevExpress.Utils.PointFloat(1303.71!, 13.22917!)
        Me.GroupFooterLabelSeven.Name = "xrLabel5"
        Me.GroupFooterLabelSeven.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelSeven.SizeF = New System.Drawing.SizeF(246.9573!, 62.31249!)
        Me.GroupFooterLabelSeven.StylePriority.UseBackColor = False
        Me.GroupFooterLabelSeven.StylePriority.UseBorders = False
        Me.GroupFooterLabelSeven.StylePriority.UseFont = False
        Me.GroupFooterLabelSeven.StylePriority.UseTextAlignment = False
        XrSummary5.FormatString = "{0:N0}"
        XrSummary5.IgnoreNullValues = True
        XrSummary5.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelSeven.Summary = XrSummary5
        Me.GroupFooterLabelSeven.Text = "xrLabel5"
        Me.GroupFooterLabelSeven.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailLine
        '
        Me.DetailLine.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.DetailLine.Dpi = 254.0!
        Me.DetailLine.LineStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
        Me.DetailLine.LineWidth = 3.0!
        Me.DetailLine.LocationFloat = New DevExpress.Utils.PointFloat(5.334502!, 0.0!)
        Me.DetailLine.Name = "XrLabel12"
        Me.DetailLine.SizeF = New System.Drawing.SizeF(2754.313!, 5.291667!)
        Me.DetailLine.StylePriority.UseBorderDashStyle = False
        '
        'NestedCalculatedField
        '
        Me.NestedCalculatedField.DataMember = "Report"
        Me.NestedCalculatedField.DisplayName = "CalculatedField1"
        Me.NestedCalculatedField.Expression = "[nm_kacab]"
        Me.NestedCalculatedField.Name = "CalculatedField1"
        '
        'NestedDetailReport
        '
        Me.NestedDetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetailBand, Me.NestedGroupHeaderBand, Me.NestedGroupFooterBand})
        Me.NestedDetailReport.DataMember = "rpt_ProddByKepesertaan"
        Me.NestedDetailReport.Dpi = 254.0!
        Me.NestedDetailReport.Level = 0
        Me.NestedDetailReport.Name = "DetailReportCell3"
        '
        'NestedDetailBand
        '
        Me.NestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NestedDetailTable})
        Me.NestedDetailBand.Dpi = 254.0!
        Me.NestedDetailBand.HeightF = 63.5!
        Me.NestedDetailBand.Name = "DetailReportCell3Detail"
        '
        'NestedGroupHeaderBand
        '
        Me.NestedGroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderTable})
        Me.NestedGroupHeaderBand.Dpi = 254.0!
        Me.NestedGroupHeaderBand.HeightF = 97.89587!
        Me.NestedGroupHeaderBand.Name = "GroupHeader2"
        '
        'NestedGroupFooterBand
        '
        Me.NestedGroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterLabelOne, Me.GroupFooterLabelTwo, Me.GroupFooterLabelThree, Me.GroupFooterLabelFour, Me.GroupFooterLabelFive, Me.GroupFooterLabelSix, Me.GroupFooterLabelSeven, Me.GroupFooterLabelEight})
        Me.NestedGroupFooterBand.Dpi = 254.0!
        Me.NestedGroupFooterBand.HeightF = 100.5417!
        Me.NestedGroupFooterBand.Name = "GroupFooter1"
        '
        'GroupHeaderCellTen
        '
        Me.GroupHeaderCellTen.CanGrow = False
        Me.GroupHeaderCellTen.Dpi = 254.0!
        Me.GroupHeaderCellTen.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupHeaderCellTen.Name = "xrTableCell62"
        Me.GroupHeaderCellTen.StylePriority.UseFont = False
        Me.GroupHeaderCellTen.StylePriority.UseTextAlignment = False
        Me.GroupHeaderCellTen.Text = "kantor cabang"
        Me.GroupHeaderCellTen.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupHeaderCellTen.Weight = 0.25191474140318626R
        '
        'NestedDetailCellTen
        '
        Me.NestedDetailCellTen.CanGrow = False
        Me.NestedDetailCellTen.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nm_kacab", "{0:N0}")})
        Me.NestedDetailCellTen.Dpi = 254.0!
        Me.NestedDetailCellTen.Name = "xrTableCell63"
        Me.NestedDetailCellTen.StylePriority.UseTextAlignment = False
        Me.NestedDetailCellTen.Text = "xrTableCell63"
        Me.NestedDetailCellTen.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedDetailCellTen.Weight = 0.2356642482588841R
        '
        'GroupFooterLabelThree
        '
        Me.GroupFooterLabelThree.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooterLabelThree.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelThree.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "total_data_kepesertaan_terima_data")})
        Me.GroupFooterLabelThree.Dpi = 254.0!
        Me.GroupFooterLabelThree.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelThree.LocationFloat = New DevExpress.Utils.PointFloat(2033.486!, 13.22917!)
        Me.GroupFooterLabelThree.Name = "xrLabel6"
        Me.GroupFooterLabelThree.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelThree.SizeF = New System.Drawing.SizeF(217.3522!, 62.31249!)
        Me.GroupFooterLabelThree.StylePriority.UseBackColor = False
        Me.GroupFooterLabelThree.StylePriority.UseBorders = False
        Me.GroupFooterLabelThree.StylePriority.UseFont = False
        Me.GroupFooterLabelThree.StylePriority.UseTextAlignment = False
        XrSummary6.FormatString = "{0:N0}"
        XrSummary6.IgnoreNullValues = True
        XrSummary6.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelThree.Summary = XrSummary6
        Me.GroupFooterLabelThree.Text = "xrLabel6"
        Me.GroupFooterLabelThree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabelTwo
        '
        Me.GroupFooterLabelTwo.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooterLabelTwo.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelTwo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "user_nama")})
        Me.GroupFooterLabelTwo.Dpi = 254.0!
        Me.GroupFooterLabelTwo.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelTwo.LocationFloat = New DevExpress.Utils.PointFloat(2250.838!, 13.22917!)
        Me.GroupFooterLabelTwo.Name = "xrLabel10"
        Me.GroupFooterLabelTwo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelTwo.SizeF = New System.Drawing.SizeF(225.6128!, 62.31249!)
        Me.GroupFooterLabelTwo.StylePriority.UseBackColor = False
        Me.GroupFooterLabelTwo.StylePriority.UseBorders = False
        Me.GroupFooterLabelTwo.StylePriority.UseFont = False
        Me.GroupFooterLabelTwo.StylePriority.UseTextAlignment = False
        XrSummary7.FormatString = "{0:N0}"
        XrSummary7.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary7.IgnoreNullValues = True
        XrSummary7.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelTwo.Summary = XrSummary7
        Me.GroupFooterLabelTwo.Text = "xrLabel10"
        Me.GroupFooterLabelTwo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabelOne
        '
        Me.GroupFooterLabelOne.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupFooterLabelOne.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.GroupFooterLabelOne.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "nm_kacab")})
        Me.GroupFooterLabelOne.Dpi = 254.0!
        Me.GroupFooterLabelOne.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.GroupFooterLabelOne.LocationFloat = New DevExpress.Utils.PointFloat(2476.451!, 13.22917!)
        Me.GroupFooterLabelOne.Name = "XrLabel1"
        Me.GroupFooterLabelOne.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabelOne.SizeF = New System.Drawing.SizeF(257.8286!, 62.31249!)
        Me.GroupFooterLabelOne.StylePriority.UseBackColor = False
        Me.GroupFooterLabelOne.StylePriority.UseBorders = False
        Me.GroupFooterLabelOne.StylePriority.UseFont = False
        Me.GroupFooterLabelOne.StylePriority.UseTextAlignment = False
        XrSummary8.FormatString = "{0:N0}"
        XrSummary8.Func = DevExpress.XtraReports.UI.SummaryFunc.Count
        XrSummary8.IgnoreNullValues = True
        XrSummary8.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabelOne.Summary = XrSummary8
        Me.GroupFooterLabelOne.Text = "XrLabel1"
        Me.GroupFooterLabelOne.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ListingReport5
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.MainDetailBand, Me.TopMargin, Me.BottomMargin, Me.ReportHeaderSection, Me.ReportFooter, Me.PageHeader, Me.NestedDetailReport})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.MainCalculatedField, Me.NestedCalculatedField})
        Me.DataMember = "rpt_ProddByKepesertaan"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "CalculatedField11"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(108, 69, 48, 50)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.StartDateParameter, Me.EndDateParameter})
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "11.2"
        CType(Me.NestedDetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub 'InitializeComponent

    Friend WithEvents GroupHeaderCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents MainCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents MainDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents NestedDetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents NestedDetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedDetailCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellSix As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedDetailCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterLabelEight As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeaderSection As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents GroupHeaderCellFour As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents GroupHeaderCellNine As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterLabelSix As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupHeaderCellOne As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellTwo As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellFive As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellEight As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents StartDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents EndDateParameter As DevExpress.XtraReports.Parameters.Parameter
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents GroupFooterLabelFive As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelFour As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageHeaderDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderSubtitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DetailLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NestedDetailCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellThree As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailLabelThree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NestedDetailCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellSeven As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterLabelSeven As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents NestedCalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents NestedDetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents NestedGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents NestedGroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents NestedDetailCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderCellTen As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterLabelOne As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelTwo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabelThree As DevExpress.XtraReports.UI.XRLabel

End Class
