<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class SalesSummaryReport3
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Dal designer di report
    'הערה: יש צורך בהליך זה על ידי Designer המוכן
    'עליך לשנות אותו באמצעות הפעלת ה-Designer
    'של המוכן להלן.  אל תשנה אותו באמצעות העורך    
    'Runtime.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Dal designer di report
    'הערה: יש צורך בהליך זה על ידי המעצב Report
    'ניתן לשנות אותו באמצעות Report Designer
    'עורך ישיר. אין עריכה באמצעות עורך לקוד.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary28 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary29 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary30 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary31 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary32 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary33 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary34 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary35 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesSummaryReport3))
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.DetailSummaryCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailFifthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailFourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSumCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSixthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailSeventhCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderFirstCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderSecondCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderThirdCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderFourthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderFifthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderSixthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderSeventhCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderEighthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderNinthCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.FooterPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DefaultStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.GroupFooterLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupNameLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterBand = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.ReportFooterLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 52.62502!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.StylePriority.UseBorders = False
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(10.13573!, 0.0!)
        Me.DetailTable.Name = "XrTable2"
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2719.53!, 52.62502!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.DetailSummaryCell, Me.DetailFirstCell, Me.DetailSecondCell, Me.DetailFifthCell, Me.DetailThirdCell, Me.DetailFourthCell, Me.DetailSumCell, Me.DetailSixthCell, Me.DetailSeventhCell})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = "XrTableRow1"
        Me.DetailRow.Weight = 1.0R
        '
        'DetailSummaryCell
        '
        Me.DetailSummaryCell.CanGrow = False
        Me.DetailSummaryCell.Dpi = 254.0!
        Me.DetailSummaryCell.Name = "TableCell37"
        Me.DetailSummaryCell.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.DetailSummaryCell.Summary = XrSummary1
        Me.DetailSummaryCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailSummaryCell.Weight = 0.09658952749925825R
        '
        'DetailFirstCell
        '
        Me.DetailFirstCell.CanGrow = False
        Me.DetailFirstCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sql_fat.ITEM_NAME")})
        Me.DetailFirstCell.Dpi = 254.0!
        Me.DetailFirstCell.Name = "TableCell1"
        Me.DetailFirstCell.StylePriority.UseTextAlignment = False
        Me.DetailFirstCell.Text = "TableCell1"
        Me.DetailFirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailFirstCell.Weight = 0.25880715021976475R
        '
        'DetailSecondCell
        '
        Me.DetailSecondCell.CanGrow = False
        Me.DetailSecondCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sql_fat.ITEM_DESC")})
        Me.DetailSecondCell.Dpi = 254.0!
        Me.DetailSecondCell.Name = "TableCell19"
        Me.DetailSecondCell.Text = "TableCell19"
        Me.DetailSecondCell.Weight = 0.6226121040422781R
        '
        'DetailFifthCell
        '
        Me.DetailFifthCell.CanGrow = False
        Me.DetailFifthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.Dir", "{0:n0}")})
        Me.DetailFifthCell.Dpi = 254.0!
        Me.DetailFifthCell.Name = "TableCell30"
        Me.DetailFifthCell.StylePriority.UseTextAlignment = False
        Me.DetailFifthCell.Text = "TableCell30"
        Me.DetailFifthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailFifthCell.Weight = 0.2826964314931373R
        '
        'DetailThirdCell
        '
        Me.DetailThirdCell.CanGrow = False
        Me.DetailThirdCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.quantity", "{0:n2}")})
        Me.DetailThirdCell.Dpi = 254.0!
        Me.DetailThirdCell.Name = "TableCell20"
        Me.DetailThirdCell.StylePriority.UseTextAlignment = False
        Me.DetailThirdCell.Text = "TableCell20"
        Me.DetailThirdCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailThirdCell.Weight = 0.2658852437310338R
        '
        'DetailFourthCell
        '
        Me.DetailFourthCell.CanGrow = False
        Me.DetailFourthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.unitsumline", "{0:n2}")})
        Me.DetailFourthCell.Dpi = 254.0!
        Me.DetailFourthCell.Name = "TableCell21"
        Me.DetailFourthCell.StylePriority.UseTextAlignment = False
        Me.DetailFourthCell.Text = "TableCell21"
        Me.DetailFourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailFourthCell.Weight = 0.23796930752203255R
        '
        'DetailSumCell
        '
        Me.DetailSumCell.CanGrow = False
        Me.DetailSumCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.price", "{0:n2}")})
        Me.DetailSumCell.Dpi = 254.0!
        Me.DetailSumCell.Name = "TableCell23"
        Me.DetailSumCell.StylePriority.UseTextAlignment = False
        XrSummary2.FormatString = "{0:n2}"
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        Me.DetailSumCell.Summary = XrSummary2
        Me.DetailSumCell.Text = "TableCell23"
        Me.DetailSumCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailSumCell.Weight = 0.1785243871602706R
        '
        'DetailSixthCell
        '
        Me.DetailSixthCell.CanGrow = False
        Me.DetailSixthCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.Discount", "{0:n2}")})
        Me.DetailSixthCell.Dpi = 254.0!
        Me.DetailSixthCell.Name = "TableCell24"
        Me.DetailSixthCell.StylePriority.UseTextAlignment = False
        Me.DetailSixthCell.Text = "TableCell24"
        Me.DetailSixthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailSixthCell.Weight = 0.27714355116276923R
        '
        'DetailSeventhCell
        '
        Me.DetailSeventhCell.CanGrow = False
        Me.DetailSeventhCell.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.linesale", "{0:n2}")})
        Me.DetailSeventhCell.Dpi = 254.0!
        Me.DetailSeventhCell.Name = "XrTableCell38"
        Me.DetailSeventhCell.StylePriority.UseTextAlignment = False
        Me.DetailSeventhCell.Text = "XrTableCell38"
        Me.DetailSeventhCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailSeventhCell.Weight = 0.3062788856877494R
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 41.0!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 43.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font("Calibri", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(939.536!, 0.0!)
        Me.TitleLabel.Name = "XrLabel8"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(734.249!, 66.14586!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = "xrlabel8"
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
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(10.13476!, 92.6042!)
        Me.HeaderTable.Name = "XrTable3"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2719.531!, 113.7708!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderFirstCell, Me.HeaderSecondCell, Me.HeaderThirdCell, Me.HeaderFourthCell, Me.HeaderFifthCell, Me.HeaderSixthCell, Me.HeaderSeventhCell, Me.HeaderEighthCell, Me.HeaderNinthCell})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow16"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderFirstCell
        '
        Me.HeaderFirstCell.CanGrow = False
        Me.HeaderFirstCell.Dpi = 254.0!
        Me.HeaderFirstCell.Name = "XrTableCell3"
        Me.HeaderFirstCell.StylePriority.UseTextAlignment = False
        Me.HeaderFirstCell.Text = "Item No."
        Me.HeaderFirstCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderFirstCell.Weight = 0.10892779962988045R
        '
        'HeaderSecondCell
        '
        Me.HeaderSecondCell.CanGrow = False
        Me.HeaderSecondCell.Dpi = 254.0!
        Me.HeaderSecondCell.Name = "XrTableCell4"
        Me.HeaderSecondCell.StylePriority.UseTextAlignment = False
        Me.HeaderSecondCell.Text = "Description"
        Me.HeaderSecondCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderSecondCell.Weight = 0.2918638811157035R
        '
        'HeaderThirdCell
        '
        Me.HeaderThirdCell.CanGrow = False
        Me.HeaderThirdCell.Dpi = 254.0!
        Me.HeaderThirdCell.Name = "XrTableCell31"
        Me.HeaderThirdCell.Text = "Item_Desc"
        Me.HeaderThirdCell.Weight = 0.7021363438268597R
        '
        'HeaderFourthCell
        '
        Me.HeaderFourthCell.CanGrow = False
        Me.HeaderFourthCell.Dpi = 254.0!
        Me.HeaderFourthCell.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderFourthCell.Name = "XrTableCell32"
        Me.HeaderFourthCell.StylePriority.UseFont = False
        Me.HeaderFourthCell.StylePriority.UseTextAlignment = False
        Me.HeaderFourthCell.Text = "Quantity"
        Me.HeaderFourthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderFourthCell.Weight = 0.31880477489571335R
        '
        'HeaderFifthCell
        '
        Me.HeaderFifthCell.CanGrow = False
        Me.HeaderFifthCell.Dpi = 254.0!
        Me.HeaderFifthCell.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderFifthCell.Name = "XrTableCell33"
        Me.HeaderFifthCell.StylePriority.UseFont = False
        Me.HeaderFifthCell.StylePriority.UseTextAlignment = False
        Me.HeaderFifthCell.Text = "Unit Price"
        Me.HeaderFifthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderFifthCell.Weight = 0.2998458826351418R
        '
        'HeaderSixthCell
        '
        Me.HeaderSixthCell.CanGrow = False
        Me.HeaderSixthCell.Dpi = 254.0!
        Me.HeaderSixthCell.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderSixthCell.Name = "XrTableCell34"
        Me.HeaderSixthCell.StylePriority.UseFont = False
        Me.HeaderSixthCell.StylePriority.UseTextAlignment = False
        Me.HeaderSixthCell.Text = "Total"
        Me.HeaderSixthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderSixthCell.Weight = 0.2683646728729721R
        '
        'HeaderSeventhCell
        '
        Me.HeaderSeventhCell.CanGrow = False
        Me.HeaderSeventhCell.Dpi = 254.0!
        Me.HeaderSeventhCell.Name = "XrTableCell35"
        Me.HeaderSeventhCell.StylePriority.UseTextAlignment = False
        Me.HeaderSeventhCell.Text = "Discount"
        Me.HeaderSeventhCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderSeventhCell.Weight = 0.20132613791812506R
        '
        'HeaderEighthCell
        '
        Me.HeaderEighthCell.CanGrow = False
        Me.HeaderEighthCell.Dpi = 254.0!
        Me.HeaderEighthCell.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderEighthCell.Name = "XrTableCell36"
        Me.HeaderEighthCell.StylePriority.UseFont = False
        Me.HeaderEighthCell.StylePriority.UseTextAlignment = False
        Me.HeaderEighthCell.Text = "Goods"
        Me.HeaderEighthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderEighthCell.Weight = 0.3125412507773262R
        '
        'HeaderNinthCell
        '
        Me.HeaderNinthCell.CanGrow = False
        Me.HeaderNinthCell.Dpi = 254.0!
        Me.HeaderNinthCell.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderNinthCell.Name = "XrTableCell41"
        Me.HeaderNinthCell.StylePriority.UseFont = False
        Me.HeaderNinthCell.StylePriority.UseTextAlignment = False
        Me.HeaderNinthCell.Text = "Vat %"
        Me.HeaderNinthCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.HeaderNinthCell.Weight = 0.3454001566241192R
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterPageInfo})
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 64.95833!
        Me.PageFooterBand.Name = "PageFooter"
        '
        'FooterPageInfo
        '
        Me.FooterPageInfo.Dpi = 254.0!
        Me.FooterPageInfo.Format = "{0:dd/MM/yyyy}"
        Me.FooterPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.47586!)
        Me.FooterPageInfo.Name = "XrPageInfo1"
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
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 74.08334!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'GroupFooterLabel5
        '
        Me.GroupFooterLabel5.Dpi = 254.0!
        Me.GroupFooterLabel5.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.GroupFooterLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1012.245!, 14.41659!)
        Me.GroupFooterLabel5.Name = "XrLabel9"
        Me.GroupFooterLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel5.SizeF = New System.Drawing.SizeF(325.5693!, 47.89582!)
        Me.GroupFooterLabel5.StylePriority.UseFont = False
        Me.GroupFooterLabel5.Text = "xrLabel9"
        '
        'GroupFooterLabel2
        '
        Me.GroupFooterLabel2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.quantity")})
        Me.GroupFooterLabel2.Dpi = 254.0!
        Me.GroupFooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(1364.296!, 14.41659!)
        Me.GroupFooterLabel2.Name = "XrLabel30"
        Me.GroupFooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel2.SizeF = New System.Drawing.SizeF(286.1984!, 52.91666!)
        Me.GroupFooterLabel2.StylePriority.UseBorders = False
        Me.GroupFooterLabel2.StylePriority.UseTextAlignment = False
        XrSummary28.FormatString = "{0:n2}"
        XrSummary28.IgnoreNullValues = True
        XrSummary28.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabel2.Summary = XrSummary28
        Me.GroupFooterLabel2.Text = "XrLabel30"
        Me.GroupFooterLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabel3
        '
        Me.GroupFooterLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.unitsumline")})
        Me.GroupFooterLabel3.Dpi = 254.0!
        Me.GroupFooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1650.494!, 14.41659!)
        Me.GroupFooterLabel3.Name = "XrLabel44"
        Me.GroupFooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel3.SizeF = New System.Drawing.SizeF(252.9502!, 52.91666!)
        Me.GroupFooterLabel3.StylePriority.UseBorders = False
        Me.GroupFooterLabel3.StylePriority.UseTextAlignment = False
        XrSummary29.FormatString = "{0:n2}"
        XrSummary29.IgnoreNullValues = True
        XrSummary29.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabel3.Summary = XrSummary29
        Me.GroupFooterLabel3.Text = "XrLabel44"
        Me.GroupFooterLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabel4
        '
        Me.GroupFooterLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.Discount")})
        Me.GroupFooterLabel4.Dpi = 254.0!
        Me.GroupFooterLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2145.463!, 14.41659!)
        Me.GroupFooterLabel4.Name = "XrLabel32"
        Me.GroupFooterLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel4.SizeF = New System.Drawing.SizeF(251.6609!, 52.91666!)
        Me.GroupFooterLabel4.StylePriority.UseBorders = False
        Me.GroupFooterLabel4.StylePriority.UseTextAlignment = False
        XrSummary30.FormatString = "{0:n2}"
        XrSummary30.IgnoreNullValues = True
        XrSummary30.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabel4.Summary = XrSummary30
        Me.GroupFooterLabel4.Text = "XrLabel32"
        Me.GroupFooterLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupFooterLabel1
        '
        Me.GroupFooterLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.GroupFooterLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.linesale")})
        Me.GroupFooterLabel1.Dpi = 254.0!
        Me.GroupFooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2397.125!, 14.41659!)
        Me.GroupFooterLabel1.Name = "XrLabel36"
        Me.GroupFooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupFooterLabel1.SizeF = New System.Drawing.SizeF(329.6785!, 52.91666!)
        Me.GroupFooterLabel1.StylePriority.UseBorders = False
        Me.GroupFooterLabel1.StylePriority.UseTextAlignment = False
        XrSummary31.FormatString = "{0:n2}"
        XrSummary31.IgnoreNullValues = True
        XrSummary31.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.GroupFooterLabel1.Summary = XrSummary31
        Me.GroupFooterLabel1.Text = "XrLabel36"
        Me.GroupFooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'GroupNameLabel
        '
        Me.GroupNameLabel.Dpi = 254.0!
        Me.GroupNameLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupNameLabel.LocationFloat = New DevExpress.Utils.PointFloat(21.16687!, 13.22917!)
        Me.GroupNameLabel.Name = "XrLabel12"
        Me.GroupNameLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupNameLabel.SizeF = New System.Drawing.SizeF(158.75!, 58.42!)
        Me.GroupNameLabel.StylePriority.UseFont = False
        Me.GroupNameLabel.Text = "xrLabel12"
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupHeaderLabel, Me.HeaderTable, Me.GroupNameLabel})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("InvoicegroupN2", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderBand.HeightF = 206.375!
        Me.GroupHeaderBand.Name = "GroupHeader2"
        Me.GroupHeaderBand.RepeatEveryPage = True
        '
        'GroupHeaderLabel
        '
        Me.GroupHeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Sql_fat.Dir")})
        Me.GroupHeaderLabel.Dpi = 254.0!
        Me.GroupHeaderLabel.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(190.5!, 13.22917!)
        Me.GroupHeaderLabel.Name = "TableCell11"
        Me.GroupHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupHeaderLabel.SizeF = New System.Drawing.SizeF(275.1667!, 58.42!)
        Me.GroupHeaderLabel.StylePriority.UseFont = False
        Me.GroupHeaderLabel.Text = "TableCell11"
        '
        'GroupFooterBand
        '
        Me.GroupFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupFooterLabel1, Me.GroupFooterLabel4, Me.GroupFooterLabel3, Me.GroupFooterLabel2, Me.GroupFooterLabel5})
        Me.GroupFooterBand.Dpi = 254.0!
        Me.GroupFooterBand.GroupUnion = DevExpress.XtraReports.UI.GroupFooterUnion.WithLastDetail
        Me.GroupFooterBand.HeightF = 95.25!
        Me.GroupFooterBand.KeepTogether = True
        Me.GroupFooterBand.Name = "GroupFooter2"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.ReportFooterLabel1, Me.ReportFooterLabel2, Me.ReportFooterLabel3, Me.ReportFooterLabel4, Me.ReportFooterLabel5})
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 119.0625!
        Me.ReportFooterBand.Name = "ReportFooter"
        '
        'ReportFooterLabel4
        '
        Me.ReportFooterLabel4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportFooterLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.linesale")})
        Me.ReportFooterLabel4.Dpi = 254.0!
        Me.ReportFooterLabel4.LocationFloat = New DevExpress.Utils.PointFloat(2349.368!, 39.6875!)
        Me.ReportFooterLabel4.Name = "XrLabel41"
        Me.ReportFooterLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel4.SizeF = New System.Drawing.SizeF(329.6785!, 52.91666!)
        Me.ReportFooterLabel4.StylePriority.UseBorders = False
        Me.ReportFooterLabel4.StylePriority.UseTextAlignment = False
        XrSummary32.FormatString = "{0:n2}"
        XrSummary32.IgnoreNullValues = True
        XrSummary32.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel4.Summary = XrSummary32
        Me.ReportFooterLabel4.Text = "XrLabel41"
        Me.ReportFooterLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooterLabel5
        '
        Me.ReportFooterLabel5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportFooterLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.quantity")})
        Me.ReportFooterLabel5.Dpi = 254.0!
        Me.ReportFooterLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1316.539!, 39.6875!)
        Me.ReportFooterLabel5.Name = "xrlabel5"
        Me.ReportFooterLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel5.SizeF = New System.Drawing.SizeF(286.1984!, 52.91666!)
        Me.ReportFooterLabel5.StylePriority.UseBorders = False
        Me.ReportFooterLabel5.StylePriority.UseTextAlignment = False
        XrSummary33.FormatString = "{0:n2}"
        XrSummary33.IgnoreNullValues = True
        XrSummary33.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel5.Summary = XrSummary33
        Me.ReportFooterLabel5.Text = "xrlabel5"
        Me.ReportFooterLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooterLabel3
        '
        Me.ReportFooterLabel3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportFooterLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.unitsumline")})
        Me.ReportFooterLabel3.Dpi = 254.0!
        Me.ReportFooterLabel3.LocationFloat = New DevExpress.Utils.PointFloat(1602.737!, 39.6875!)
        Me.ReportFooterLabel3.Name = "XrLabel26"
        Me.ReportFooterLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel3.SizeF = New System.Drawing.SizeF(252.9502!, 52.91666!)
        Me.ReportFooterLabel3.StylePriority.UseBorders = False
        Me.ReportFooterLabel3.StylePriority.UseTextAlignment = False
        XrSummary34.FormatString = "{0:n2}"
        XrSummary34.IgnoreNullValues = True
        XrSummary34.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel3.Summary = XrSummary34
        Me.ReportFooterLabel3.Text = "XrLabel26"
        Me.ReportFooterLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooterLabel1
        '
        Me.ReportFooterLabel1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.ReportFooterLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "sql_fat.Discount")})
        Me.ReportFooterLabel1.Dpi = 254.0!
        Me.ReportFooterLabel1.LocationFloat = New DevExpress.Utils.PointFloat(2097.706!, 39.6875!)
        Me.ReportFooterLabel1.Name = "XrLabel20"
        Me.ReportFooterLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel1.SizeF = New System.Drawing.SizeF(251.6609!, 52.91666!)
        Me.ReportFooterLabel1.StylePriority.UseBorders = False
        Me.ReportFooterLabel1.StylePriority.UseTextAlignment = False
        XrSummary35.FormatString = "{0:n2}"
        XrSummary35.IgnoreNullValues = True
        XrSummary35.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.ReportFooterLabel1.Summary = XrSummary35
        Me.ReportFooterLabel1.Text = "XrLabel20"
        Me.ReportFooterLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'ReportFooterLabel2
        '
        Me.ReportFooterLabel2.Dpi = 254.0!
        Me.ReportFooterLabel2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ReportFooterLabel2.LocationFloat = New DevExpress.Utils.PointFloat(939.536!, 39.6875!)
        Me.ReportFooterLabel2.Name = "XrLabel19"
        Me.ReportFooterLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportFooterLabel2.SizeF = New System.Drawing.SizeF(324.0634!, 47.89583!)
        Me.ReportFooterLabel2.StylePriority.UseFont = False
        Me.ReportFooterLabel2.Text = "xrlabel19"
        '
        'SalesSummaryReport3
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.PageFooterBand, Me.PageHeaderBand, Me.GroupHeaderBand, Me.GroupFooterBand, Me.ReportFooterBand})
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Blank"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(104, 69, 41, 43)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.DefaultStyle})
        Me.Version = "20.2"
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents DetailSummaryCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSumCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderFirstCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderSecondCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderThirdCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderFifthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderSixthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderSeventhCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents FooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DefaultStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DetailFifthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderFourthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSixthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailSeventhCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderEighthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderNinthCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupNameLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterBand As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents ReportFooterLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterLabel5 As DevExpress.XtraReports.UI.XRLabel
End Class
