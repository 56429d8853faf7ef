<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryListingReport
    Inherits DevExpress.XtraReports.UI.XtraReport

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryListingReport))
        Me.GroupRowCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupTitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupRowTable = New DevExpress.XtraReports.UI.XRTable()
        Me.GroupRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.GroupRowCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.GroupRowCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailLine = New DevExpress.XtraReports.UI.XRLine()
        Me.DetailLabelTop = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelEnd = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooterBand = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageHeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailLabelStart = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelMiddle = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabelWide = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageFooterBand = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.PageHeaderCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.PageHeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.PageHeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell11 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell12 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderCell13 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageHeaderLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeaderBand = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.ReportDateLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.DetailReportBand = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedGroupHeaderBand = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        Me.CalculatedField = New DevExpress.XtraReports.UI.CalculatedField()
        Me.ReportHeaderBand = New DevExpress.XtraReports.UI.ReportHeaderBand()
        CType(Me.GroupRowTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'GroupRowCell12
        '
        Me.GroupRowCell12.CanGrow = False
        Me.GroupRowCell12.Dpi = 254.0!
        Me.GroupRowCell12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell12.Name = "XrTableCell1"
        Me.GroupRowCell12.StylePriority.UseFont = False
        Me.GroupRowCell12.StylePriority.UseTextAlignment = False
        Me.GroupRowCell12.Text = "TT"
        Me.GroupRowCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell12.Weight = 0.21529990663262727R
        '
        'GroupHeaderBand
        '
        Me.GroupHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.GroupTitleLabel, Me.GroupRowTable})
        Me.GroupHeaderBand.Dpi = 254.0!
        Me.GroupHeaderBand.HeightF = 243.4167!
        Me.GroupHeaderBand.Name = "GroupHeaderBand1"
        Me.GroupHeaderBand.RepeatEveryPage = True
        '
        'GroupTitleLabel
        '
        Me.GroupTitleLabel.Dpi = 254.0!
        Me.GroupTitleLabel.Font = New System.Drawing.Font("Times New Roman", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.GroupTitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(1072.855!, 10.58333!)
        Me.GroupTitleLabel.Name = "lblBillFromDate"
        Me.GroupTitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.GroupTitleLabel.SizeF = New System.Drawing.SizeF(665.4572!, 66.14584!)
        Me.GroupTitleLabel.StylePriority.UseFont = False
        Me.GroupTitleLabel.StylePriority.UseTextAlignment = False
        Me.GroupTitleLabel.Text = "BÁO CÁO TỔNG HỢP TỒN KHO/TỒN NGÀY HÓA ĐƠN MUA VÀO"
        Me.GroupTitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'GroupRowTable
        '
        Me.GroupRowTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.GroupRowTable.BackColor = System.Drawing.Color.LightGray
        Me.GroupRowTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.GroupRowTable.Dpi = 254.0!
        Me.GroupRowTable.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupRowTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 100.5417!)
        Me.GroupRowTable.Name = "XrTable2"
        Me.GroupRowTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.GroupRow})
        Me.GroupRowTable.SizeF = New System.Drawing.SizeF(2848.0!, 142.8749!)
        Me.GroupRowTable.StylePriority.UseBackColor = False
        Me.GroupRowTable.StylePriority.UseBorders = False
        Me.GroupRowTable.StylePriority.UseFont = False
        Me.GroupRowTable.StylePriority.UseTextAlignment = False
        Me.GroupRowTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'GroupRow
        '
        Me.GroupRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.GroupRowCell1, Me.GroupRowCell2, Me.GroupRowCell3, Me.GroupRowCell4, Me.GroupRowCell5, Me.GroupRowCell6, Me.GroupRowCell7, Me.GroupRowCell8, Me.GroupRowCell9, Me.GroupRowCell10, Me.GroupRowCell11, Me.GroupRowCell12, Me.GroupRowCell13})
        Me.GroupRow.Dpi = 254.0!
        Me.GroupRow.Name = "XrTableRow2"
        Me.GroupRow.Weight = 1.0R
        '
        'GroupRowCell1
        '
        Me.GroupRowCell1.CanGrow = False
        Me.GroupRowCell1.Dpi = 254.0!
        Me.GroupRowCell1.Name = "XrTableCell2"
        Me.GroupRowCell1.Text = "Mã HH"
        Me.GroupRowCell1.Weight = 0.089616532006231535R
        '
        'GroupRowCell2
        '
        Me.GroupRowCell2.CanGrow = False
        Me.GroupRowCell2.Dpi = 254.0!
        Me.GroupRowCell2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell2.Name = "XrTableCell44"
        Me.GroupRowCell2.StylePriority.UseFont = False
        Me.GroupRowCell2.StylePriority.UseTextAlignment = False
        Me.GroupRowCell2.Text = "NCC"
        Me.GroupRowCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell2.Weight = 0.18212294009725796R
        '
        'GroupRowCell3
        '
        Me.GroupRowCell3.CanGrow = False
        Me.GroupRowCell3.Dpi = 254.0!
        Me.GroupRowCell3.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell3.Name = "XrTableCell18"
        Me.GroupRowCell3.StylePriority.UseFont = False
        Me.GroupRowCell3.Text = "Tên Hàng"
        Me.GroupRowCell3.Weight = 0.61472449807766017R
        '
        'GroupRowCell4
        '
        Me.GroupRowCell4.CanGrow = False
        Me.GroupRowCell4.Dpi = 254.0!
        Me.GroupRowCell4.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell4.Name = "XrTableCell22"
        Me.GroupRowCell4.StylePriority.UseFont = False
        Me.GroupRowCell4.StylePriority.UseTextAlignment = False
        Me.GroupRowCell4.Text = "ĐVT"
        Me.GroupRowCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell4.Weight = 0.15653363376676841R
        '
        'GroupRowCell5
        '
        Me.GroupRowCell5.CanGrow = False
        Me.GroupRowCell5.Dpi = 254.0!
        Me.GroupRowCell5.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell5.Name = "XrTableCell24"
        Me.GroupRowCell5.StylePriority.UseFont = False
        Me.GroupRowCell5.StylePriority.UseTextAlignment = False
        Me.GroupRowCell5.Text = "Số ĐK"
        Me.GroupRowCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell5.Weight = 0.15653361984551198R
        '
        'GroupRowCell6
        '
        Me.GroupRowCell6.CanGrow = False
        Me.GroupRowCell6.Dpi = 254.0!
        Me.GroupRowCell6.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell6.Name = "XrTableCell45"
        Me.GroupRowCell6.StylePriority.UseFont = False
        Me.GroupRowCell6.StylePriority.UseTextAlignment = False
        Me.GroupRowCell6.Text = "Số Đợt"
        Me.GroupRowCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell6.Weight = 0.13722242878877347R
        '
        'GroupRowCell7
        '
        Me.GroupRowCell7.CanGrow = False
        Me.GroupRowCell7.Dpi = 254.0!
        Me.GroupRowCell7.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell7.Name = "xrTableCell48"
        Me.GroupRowCell7.StylePriority.UseFont = False
        Me.GroupRowCell7.StylePriority.UseTextAlignment = False
        Me.GroupRowCell7.Text = "SL"
        Me.GroupRowCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell7.Weight = 0.14947698790900682R
        '
        'GroupRowCell8
        '
        Me.GroupRowCell8.CanGrow = False
        Me.GroupRowCell8.Dpi = 254.0!
        Me.GroupRowCell8.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell8.Name = "xrTableCell50"
        Me.GroupRowCell8.StylePriority.UseFont = False
        Me.GroupRowCell8.StylePriority.UseTextAlignment = False
        Me.GroupRowCell8.Text = "Trọng lượng"
        Me.GroupRowCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell8.Weight = 0.13016586645855051R
        '
        'GroupRowCell9
        '
        Me.GroupRowCell9.CanGrow = False
        Me.GroupRowCell9.Dpi = 254.0!
        Me.GroupRowCell9.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell9.Name = "xrTableCell70"
        Me.GroupRowCell9.StylePriority.UseFont = False
        Me.GroupRowCell9.StylePriority.UseTextAlignment = False
        Me.GroupRowCell9.Text = "Đơn giá/Kg hàng hóa"
        Me.GroupRowCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell9.Weight = 0.17824698186332041R
        '
        'GroupRowCell10
        '
        Me.GroupRowCell10.CanGrow = False
        Me.GroupRowCell10.Dpi = 254.0!
        Me.GroupRowCell10.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell10.Name = "xrTableCell71"
        Me.GroupRowCell10.StylePriority.UseFont = False
        Me.GroupRowCell10.StylePriority.UseTextAlignment = False
        Me.GroupRowCell10.Text = "Thành tiền/Số tiền"
        Me.GroupRowCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell10.Weight = 0.17059052484944661R
        '
        'GroupRowCell11
        '
        Me.GroupRowCell11.CanGrow = False
        Me.GroupRowCell11.Dpi = 254.0!
        Me.GroupRowCell11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell11.Name = "xrTableCell72"
        Me.GroupRowCell11.StylePriority.UseFont = False
        Me.GroupRowCell11.StylePriority.UseTextAlignment = False
        Me.GroupRowCell11.Text = "Thị trường"
        Me.GroupRowCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell11.Weight = 0.23491016208368979R
        '
        'GroupRowCell13
        '
        Me.GroupRowCell13.CanGrow = False
        Me.GroupRowCell13.Dpi = 254.0!
        Me.GroupRowCell13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupRowCell13.Name = "xrTableCell74"
        Me.GroupRowCell13.StylePriority.UseFont = False
        Me.GroupRowCell13.StylePriority.UseTextAlignment = False
        Me.GroupRowCell13.Text = "Giá Nhập"
        Me.GroupRowCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.GroupRowCell13.Weight = 0.18291009715384069R
        '
        'DetailLine
        '
        Me.DetailLine.Dpi = 254.0!
        Me.DetailLine.LineWidth = 3.0!
        Me.DetailLine.LocationFloat = New DevExpress.Utils.PointFloat(7.864992!, 129.6459!)
        Me.DetailLine.Name = "XrLine2"
        Me.DetailLine.SizeF = New System.Drawing.SizeF(2840.135!, 10.58331!)
        '
        'DetailLabelTop
        '
        Me.DetailLabelTop.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[BillDate]")})
        Me.DetailLabelTop.Dpi = 254.0!
        Me.DetailLabelTop.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabelTop.LocationFloat = New DevExpress.Utils.PointFloat(212.2553!, 74.08334!)
        Me.DetailLabelTop.Name = "XrLabel2"
        Me.DetailLabelTop.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelTop.SizeF = New System.Drawing.SizeF(313.8171!, 55.56252!)
        Me.DetailLabelTop.StylePriority.UseFont = False
        Me.DetailLabelTop.Text = "XrLabel2"
        '
        'DetailLabelEnd
        '
        Me.DetailLabelEnd.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelEnd.Dpi = 254.0!
        Me.DetailLabelEnd.LocationFloat = New DevExpress.Utils.PointFloat(2350.677!, 74.08334!)
        Me.DetailLabelEnd.Name = "XrLabel1"
        Me.DetailLabelEnd.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelEnd.SizeF = New System.Drawing.SizeF(129.6459!, 55.56249!)
        Me.DetailLabelEnd.StylePriority.UseBorders = False
        Me.DetailLabelEnd.Text = "Đặt Hàng"
        '
        'ReportFooterBand
        '
        Me.ReportFooterBand.Dpi = 254.0!
        Me.ReportFooterBand.HeightF = 0.0!
        Me.ReportFooterBand.Name = "ReportFooterBand1"
        '
        'PageHeaderCell3
        '
        Me.PageHeaderCell3.CanGrow = False
        Me.PageHeaderCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]")})
        Me.PageHeaderCell3.Dpi = 254.0!
        Me.PageHeaderCell3.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderCell3.Name = "XrTableCell11"
        Me.PageHeaderCell3.StylePriority.UseFont = False
        Me.PageHeaderCell3.Text = "xrTableCell48"
        Me.PageHeaderCell3.Weight = 0.58686964446971287R
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabelEnd, Me.DetailLabelStart, Me.DetailLabelMiddle, Me.DetailLabelTop, Me.DetailLabelAmount, Me.DetailLabelWide, Me.DetailHeaderLabel, Me.DetailLine})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 140.2292!
        Me.DetailBand.Name = "Detail1"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabelStart
        '
        Me.DetailLabelStart.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[Nhóm]")})
        Me.DetailLabelStart.Dpi = 254.0!
        Me.DetailLabelStart.Font = New System.Drawing.Font("Times New Roman", 10.0!)
        Me.DetailLabelStart.LocationFloat = New DevExpress.Utils.PointFloat(2480.323!, 74.08334!)
        Me.DetailLabelStart.Name = "lblTitle"
        Me.DetailLabelStart.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelStart.SizeF = New System.Drawing.SizeF(360.4685!, 55.56254!)
        Me.DetailLabelStart.StylePriority.UseFont = False
        Me.DetailLabelStart.Text = "lblTitle"
        '
        'DetailLabelMiddle
        '
        Me.DetailLabelMiddle.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelMiddle.Dpi = 254.0!
        Me.DetailLabelMiddle.LocationFloat = New DevExpress.Utils.PointFloat(25.00001!, 74.08334!)
        Me.DetailLabelMiddle.Name = "lblSupplier"
        Me.DetailLabelMiddle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelMiddle.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabelMiddle.StylePriority.UseBorders = False
        Me.DetailLabelMiddle.Text = "Nhà cung cấp"
        '
        'DetailLabelAmount
        '
        Me.DetailLabelAmount.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabelAmount.Dpi = 254.0!
        Me.DetailLabelAmount.LocationFloat = New DevExpress.Utils.PointFloat(536.6557!, 74.08334!)
        Me.DetailLabelAmount.Name = "lblDueDate"
        Me.DetailLabelAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelAmount.SizeF = New System.Drawing.SizeF(174.625!, 55.5625!)
        Me.DetailLabelAmount.StylePriority.UseBorders = False
        Me.DetailLabelAmount.Text = "Đáo hạn"
        '
        'DetailLabelWide
        '
        Me.DetailLabelWide.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]")})
        Me.DetailLabelWide.Dpi = 254.0!
        Me.DetailLabelWide.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabelWide.LocationFloat = New DevExpress.Utils.PointFloat(728.479!, 74.08334!)
        Me.DetailLabelWide.Name = "lblBillDate"
        Me.DetailLabelWide.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabelWide.SizeF = New System.Drawing.SizeF(1592.791!, 55.56255!)
        Me.DetailLabelWide.StylePriority.UseFont = False
        Me.DetailLabelWide.Text = "lblBillDate"
        '
        'DetailHeaderLabel
        '
        Me.DetailHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DetailHeaderLabel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailHeaderLabel.Dpi = 254.0!
        Me.DetailHeaderLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DetailHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(7.864992!, 0.0!)
        Me.DetailHeaderLabel.Name = "lblStockCode"
        Me.DetailHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailHeaderLabel.SizeF = New System.Drawing.SizeF(2840.135!, 59.39584!)
        Me.DetailHeaderLabel.StylePriority.UseBackColor = False
        Me.DetailHeaderLabel.StylePriority.UseBorders = False
        Me.DetailHeaderLabel.StylePriority.UseFont = False
        Me.DetailHeaderLabel.StylePriority.UseTextAlignment = False
        Me.DetailHeaderLabel.Text = "MÃ HÀNG: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[代理商]"
        Me.DetailHeaderLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'PageHeaderCell1
        '
        Me.PageHeaderCell1.CanGrow = False
        Me.PageHeaderCell1.Dpi = 254.0!
        Me.PageHeaderCell1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderCell1.Name = "xrTableCell8"
        Me.PageHeaderCell1.StylePriority.UseFont = False
        Me.PageHeaderCell1.StylePriority.UseTextAlignment = False
        XrSummary1.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.PageHeaderCell1.Summary = XrSummary1
        Me.PageHeaderCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageHeaderCell1.Weight = 0.08555575979983884R
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 94.0!
        Me.BottomMarginBand.Name = "BottomMarginBand1"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageFooterBand
        '
        Me.PageFooterBand.Dpi = 254.0!
        Me.PageFooterBand.HeightF = 0.0!
        Me.PageFooterBand.Name = "PageFooterBand1"
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 48.0!
        Me.TopMarginBand.Name = "TopMarginBand1"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeaderCell9
        '
        Me.PageHeaderCell9.CanGrow = False
        Me.PageHeaderCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell9.Dpi = 254.0!
        Me.PageHeaderCell9.Name = "XrTableCell30"
        Me.PageHeaderCell9.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell9.Text = "XrTableCell30"
        Me.PageHeaderCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell9.Weight = 0.17017021793272302R
        '
        'PageHeaderTable
        '
        Me.PageHeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.PageHeaderTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.PageHeaderTable.Dpi = 254.0!
        Me.PageHeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.PageHeaderTable.Name = "XrTable1"
        Me.PageHeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.PageHeaderRow})
        Me.PageHeaderTable.SizeF = New System.Drawing.SizeF(2848.0!, 52.91667!)
        Me.PageHeaderTable.StylePriority.UseBorders = False
        '
        'PageHeaderRow
        '
        Me.PageHeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.PageHeaderCell1, Me.PageHeaderCell2, Me.PageHeaderCell3, Me.PageHeaderCell4, Me.PageHeaderCell5, Me.PageHeaderCell6, Me.PageHeaderCell7, Me.PageHeaderCell8, Me.PageHeaderCell9, Me.PageHeaderCell10, Me.PageHeaderCell11, Me.PageHeaderCell12, Me.PageHeaderCell13})
        Me.PageHeaderRow.Dpi = 254.0!
        Me.PageHeaderRow.Name = "XrTableRow1"
        Me.PageHeaderRow.Weight = 1.0R
        '
        'PageHeaderCell2
        '
        Me.PageHeaderCell2.CanGrow = False
        Me.PageHeaderCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell2.Dpi = 254.0!
        Me.PageHeaderCell2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderCell2.Name = "xrTableCell20"
        Me.PageHeaderCell2.StylePriority.UseFont = False
        Me.PageHeaderCell2.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell2.Text = "xrTableCell35"
        Me.PageHeaderCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.PageHeaderCell2.Weight = 0.17387042959159911R
        '
        'PageHeaderCell4
        '
        Me.PageHeaderCell4.CanGrow = False
        Me.PageHeaderCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell4.Dpi = 254.0!
        Me.PageHeaderCell4.Name = "xrTableCell22"
        Me.PageHeaderCell4.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell4.Text = "xrTableCell22"
        Me.PageHeaderCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell4.Weight = 0.14944053186379336R
        '
        'PageHeaderCell5
        '
        Me.PageHeaderCell5.CanGrow = False
        Me.PageHeaderCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell5.Dpi = 254.0!
        Me.PageHeaderCell5.Name = "xrTableCell25"
        Me.PageHeaderCell5.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell5.Text = "xrTableCell25"
        Me.PageHeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell5.Weight = 0.14917312810528574R
        '
        'PageHeaderCell6
        '
        Me.PageHeaderCell6.CanGrow = False
        Me.PageHeaderCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell6.Dpi = 254.0!
        Me.PageHeaderCell6.Name = "xrTableCell29"
        Me.PageHeaderCell6.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell6.Text = "xrTableCell29"
        Me.PageHeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell6.Weight = 0.13100445251864712R
        '
        'PageHeaderCell7
        '
        Me.PageHeaderCell7.CanGrow = False
        Me.PageHeaderCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell7.Dpi = 254.0!
        Me.PageHeaderCell7.Name = "xrTableCell31"
        Me.PageHeaderCell7.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell7.Text = "xrTableCell31"
        Me.PageHeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell7.Weight = 0.14297127574878609R
        '
        'PageHeaderCell8
        '
        Me.PageHeaderCell8.CanGrow = False
        Me.PageHeaderCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell8.Dpi = 254.0!
        Me.PageHeaderCell8.Name = "xrTableCell32"
        Me.PageHeaderCell8.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell8.Text = "xrTableCell32"
        Me.PageHeaderCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell8.Weight = 0.12426768530480786R
        '
        'PageHeaderCell10
        '
        Me.PageHeaderCell10.CanGrow = False
        Me.PageHeaderCell10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell10.Dpi = 254.0!
        Me.PageHeaderCell10.Name = "xrTableCell34"
        Me.PageHeaderCell10.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell10.Text = "xrTableCell34"
        Me.PageHeaderCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell10.Weight = 0.16286068618705551R
        '
        'PageHeaderCell11
        '
        Me.PageHeaderCell11.CanGrow = False
        Me.PageHeaderCell11.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell11.Dpi = 254.0!
        Me.PageHeaderCell11.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderCell11.Name = "xrTableCell35"
        Me.PageHeaderCell11.StylePriority.UseFont = False
        Me.PageHeaderCell11.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell11.Text = "xrTableCell35"
        Me.PageHeaderCell11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell11.Weight = 0.22426552132821231R
        '
        'PageHeaderCell12
        '
        Me.PageHeaderCell12.CanGrow = False
        Me.PageHeaderCell12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell12.Dpi = 254.0!
        Me.PageHeaderCell12.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderCell12.Name = "xrTableCell40"
        Me.PageHeaderCell12.StylePriority.UseFont = False
        Me.PageHeaderCell12.StylePriority.UseTextAlignment = False
        Me.PageHeaderCell12.Text = "xrTableCell40"
        Me.PageHeaderCell12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell12.Weight = 0.20554447314257723R
        '
        'PageHeaderCell13
        '
        Me.PageHeaderCell13.CanGrow = False
        Me.PageHeaderCell13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]", "{0}")})
        Me.PageHeaderCell13.Dpi = 254.0!
        Me.PageHeaderCell13.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold)
        Me.PageHeaderCell13.Name = "xrTableCell66"
        Me.PageHeaderCell13.StylePriority.UseFont = False
        Me.PageHeaderCell13.StylePriority.UseTextAlignment = False
        XrSummary2.Func = DevExpress.XtraReports.UI.SummaryFunc.Custom
        Me.PageHeaderCell13.Summary = XrSummary2
        Me.PageHeaderCell13.Text = "xrTableCell66"
        Me.PageHeaderCell13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageHeaderCell13.Weight = 0.17462165621428186R
        '
        'PageHeaderLabel
        '
        Me.PageHeaderLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "[代理商]")})
        Me.PageHeaderLabel.Dpi = 254.0!
        Me.PageHeaderLabel.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PageHeaderLabel.LocationFloat = New DevExpress.Utils.PointFloat(24.99993!, 7.0!)
        Me.PageHeaderLabel.Name = "XrLabel3"
        Me.PageHeaderLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageHeaderLabel.SizeF = New System.Drawing.SizeF(1154.855!, 39.89915!)
        Me.PageHeaderLabel.StylePriority.UseFont = False
        Me.PageHeaderLabel.Text = "XrLabel3"
        '
        'PageHeaderBand
        '
        Me.PageHeaderBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderLabel, Me.ReportDateLabel, Me.PageNumberInfo})
        Me.PageHeaderBand.Dpi = 254.0!
        Me.PageHeaderBand.HeightF = 58.20833!
        Me.PageHeaderBand.Name = "PageHeader"
        '
        'ReportDateLabel
        '
        Me.ReportDateLabel.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Số lượng", "{0}")})
        Me.ReportDateLabel.Dpi = 254.0!
        Me.ReportDateLabel.LocationFloat = New DevExpress.Utils.PointFloat(1202.973!, 7.0!)
        Me.ReportDateLabel.Name = "xrTableCell7"
        Me.ReportDateLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.ReportDateLabel.SizeF = New System.Drawing.SizeF(383.646!, 39.89915!)
        Me.ReportDateLabel.Text = "xrTableCell7"
        '
        'PageNumberInfo
        '
        Me.PageNumberInfo.Dpi = 254.0!
        Me.PageNumberInfo.Format = "Trang {0}"
        Me.PageNumberInfo.LocationFloat = New DevExpress.Utils.PointFloat(2512.151!, 0.0!)
        Me.PageNumberInfo.Name = "XrPageInfo1"
        Me.PageNumberInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageNumberInfo.StylePriority.UseTextAlignment = False
        Me.PageNumberInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DetailReportBand
        '
        Me.DetailReportBand.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetailBand, Me.GroupHeaderBand})
        Me.DetailReportBand.DataMember = "code"
        Me.DetailReportBand.Dpi = 254.0!
        Me.DetailReportBand.Level = 0
        Me.DetailReportBand.Name = "DetailReport"
        Me.DetailReportBand.ReportPrintOptions.PrintOnEmptyDataSource = False
        '
        'NestedDetailBand
        '
        Me.NestedDetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageHeaderTable})
        Me.NestedDetailBand.Dpi = 254.0!
        Me.NestedDetailBand.HeightF = 52.91667!
        Me.NestedDetailBand.Name = "Detail"
        '
        'NestedGroupHeaderBand
        '
        Me.NestedGroupHeaderBand.Dpi = 254.0!
        Me.NestedGroupHeaderBand.HeightF = 0.0!
        Me.NestedGroupHeaderBand.Name = "hdGroup"
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = "xrControlStyle"
        '
        'CalculatedField
        '
        Me.CalculatedField.Expression = "FormatString('{0:0.000}', [代理商])"
        Me.CalculatedField.Name = "Số lượng"
        '
        'ReportHeaderBand
        '
        Me.ReportHeaderBand.Dpi = 254.0!
        Me.ReportHeaderBand.HeightF = 0.0!
        Me.ReportHeaderBand.Name = "ReportHeader"
        '
        'InventoryListingReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand, Me.ReportHeaderBand, Me.ReportFooterBand, Me.DetailReportBand, Me.NestedGroupHeaderBand, Me.PageFooterBand, Me.PageHeaderBand})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedField})
        Me.DataMember = "product"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "Tổng hợp tồn kho/Tồn ngày hóa đơn mua vào"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(53, 58, 48, 94)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "14.2"
        CType(Me.GroupRowTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageHeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents GroupRowCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupTitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRowTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents GroupRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents GroupRowCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailLine As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailLabelTop As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelEnd As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooterBand As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailLabelStart As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelMiddle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelAmount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabelWide As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRowCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupRowCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents GroupRowCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PageFooterBand As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents PageHeaderCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents PageHeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents PageHeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell11 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell12 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderCell13 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageHeaderLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeaderBand As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents ReportDateLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageNumberInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReportBand As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents NestedDetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents NestedGroupHeaderBand As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
    Friend WithEvents CalculatedField As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents ReportHeaderBand As DevExpress.XtraReports.UI.ReportHeaderBand
End Class
