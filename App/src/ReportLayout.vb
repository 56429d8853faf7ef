''' <summary>
''' Designer-generated A4 layout measured in tenths of a millimetre (Dpi 254). Usable width is 2100
''' - 51 - 51 = 1998, and every control must end before x = 1998.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public NotInheritable Class ReportLayout
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer container was created. Managed parts are
        ' released only on an explicit Dispose, not from the finalizer.
        If disposing AndAlso (components IsNot Nothing) Then
            ' InitializeComponent never assigns components, so with this layout the container is
            ' Nothing and this call is skipped.
            components.Dispose()
        End If
        ' Always runs so the base report can release its bands and controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Report Designer
    ' It can be modified using the Report Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportLayout))
        Me.ItemDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.FooterTitle = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterNote = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterDescription = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterCaption = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.FooterPageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderCaption1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCaption2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCaption3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCaption4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderCaption5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.DetailLabel01 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel02 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel03 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel04 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel05 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel06 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel07 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel08 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel09 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailPanel = New DevExpress.XtraReports.UI.XRPanel()
        Me.DetailLabel19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel28 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel29 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel30 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel32 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel33 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel34 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel35 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel36 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailLabel37 = New DevExpress.XtraReports.UI.XRLabel()
        Me.NestedReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.NestedDetail = New DevExpress.XtraReports.UI.DetailBand()
        Me.NestedTable = New DevExpress.XtraReports.UI.XRTable()
        Me.NestedRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.NestedCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.NestedCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.ReportStyle = New DevExpress.XtraReports.UI.XRControlStyle()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ItemDetail
        '
        Me.ItemDetail.Dpi = 254.0!
        Me.ItemDetail.Expanded = False
        Me.ItemDetail.HeightF = 0.0!
        Me.ItemDetail.KeepTogetherWithDetailReports = True
        Me.ItemDetail.Name = "Detail"
        Me.ItemDetail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.ItemDetail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 51.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 20.43431!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.Expanded = False
        Me.ReportHeader.HeightF = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.FooterTitle, Me.FooterNote, Me.FooterTotal, Me.FooterDescription, Me.FooterCaption, Me.FooterAmount, Me.FooterPageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 211.7724!
        Me.PageFooter.Name = "PageFooter"
        '
        'FooterTitle
        '
        Me.FooterTitle.Dpi = 254.0!
        Me.FooterTitle.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F81]")})
        Me.FooterTitle.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.FooterTitle.LocationFloat = New DevExpress.Utils.PointFloat(1045.773!, 0.999939!)
        Me.FooterTitle.Name = "XrLabel10"
        Me.FooterTitle.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterTitle.SizeF = New System.Drawing.SizeF(591.8484!, 41.43917!)
        Me.FooterTitle.StylePriority.UseFont = False
        Me.FooterTitle.StylePriority.UseTextAlignment = False
        Me.FooterTitle.Text = "XrLabel10"
        Me.FooterTitle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FooterNote
        '
        Me.FooterNote.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.FooterNote.Dpi = 254.0!
        Me.FooterNote.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.FooterNote.ForeColor = System.Drawing.Color.DimGray
        Me.FooterNote.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 0.999939!)
        Me.FooterNote.Name = "xr_lblF81"
        Me.FooterNote.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterNote.SizeF = New System.Drawing.SizeF(429.8222!, 42.43919!)
        Me.FooterNote.StylePriority.UseBorders = False
        Me.FooterNote.StylePriority.UseFont = False
        Me.FooterNote.StylePriority.UseForeColor = False
        Me.FooterNote.StylePriority.UseTextAlignment = False
        Me.FooterNote.Text = "FATTURA N."
        Me.FooterNote.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'FooterTotal
        '
        Me.FooterTotal.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterTotal.Dpi = 254.0!
        Me.FooterTotal.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F82]")})
        Me.FooterTotal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.FooterTotal.LocationFloat = New DevExpress.Utils.PointFloat(1653.485!, 42.43911!)
        Me.FooterTotal.Name = "xr_lblF82"
        Me.FooterTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterTotal.Scripts.OnPrintOnPage = "xr_lblF82"
        Me.FooterTotal.SizeF = New System.Drawing.SizeF(333.9302!, 55.56266!)
        Me.FooterTotal.StylePriority.UseBorders = False
        Me.FooterTotal.StylePriority.UseFont = False
        Me.FooterTotal.StylePriority.UseTextAlignment = False
        Me.FooterTotal.Text = "xr_lblF82"
        Me.FooterTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.FooterTotal.TextFormatString = "{0:d}"
        '
        'FooterDescription
        '
        Me.FooterDescription.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterDescription.CanGrow = False
        Me.FooterDescription.Dpi = 254.0!
        Me.FooterDescription.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F83]")})
        Me.FooterDescription.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 42.43911!)
        Me.FooterDescription.Multiline = True
        Me.FooterDescription.Name = "XrLabel5"
        Me.FooterDescription.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterDescription.Scripts.OnPrintOnPage = "xr_lblF82"
        Me.FooterDescription.SizeF = New System.Drawing.SizeF(1020.958!, 150.8125!)
        Me.FooterDescription.StylePriority.UseBorders = False
        Me.FooterDescription.Text = "XrLabel5"
        '
        'FooterCaption
        '
        Me.FooterCaption.BackColor = System.Drawing.Color.Gainsboro
        Me.FooterCaption.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterCaption.Dpi = 254.0!
        Me.FooterCaption.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.FooterCaption.ForeColor = System.Drawing.Color.DimGray
        Me.FooterCaption.LocationFloat = New DevExpress.Utils.PointFloat(1653.481!, 0.0!)
        Me.FooterCaption.Name = "XrLabel6"
        Me.FooterCaption.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterCaption.SizeF = New System.Drawing.SizeF(333.9342!, 42.43919!)
        Me.FooterCaption.StylePriority.UseBackColor = False
        Me.FooterCaption.StylePriority.UseBorders = False
        Me.FooterCaption.StylePriority.UseFont = False
        Me.FooterCaption.StylePriority.UseForeColor = False
        Me.FooterCaption.StylePriority.UseTextAlignment = False
        Me.FooterCaption.Text = "DATA:"
        Me.FooterCaption.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'FooterAmount
        '
        Me.FooterAmount.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.FooterAmount.Dpi = 254.0!
        Me.FooterAmount.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.FooterAmount.ForeColor = System.Drawing.Color.DimGray
        Me.FooterAmount.LocationFloat = New DevExpress.Utils.PointFloat(1045.773!, 42.43911!)
        Me.FooterAmount.Name = "XrLabel9"
        Me.FooterAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterAmount.SizeF = New System.Drawing.SizeF(591.8483!, 150.8125!)
        Me.FooterAmount.StylePriority.UseBorders = False
        Me.FooterAmount.StylePriority.UseFont = False
        Me.FooterAmount.StylePriority.UseForeColor = False
        Me.FooterAmount.Text = "NON SON TENUTO A SENDTI IN QUANTO GARANTITA DAL"
        '
        'FooterPageInfo
        '
        Me.FooterPageInfo.Dpi = 254.0!
        Me.FooterPageInfo.LocationFloat = New DevExpress.Utils.PointFloat(1653.481!, 153.3524!)
        Me.FooterPageInfo.Name = "XrPageInfo1"
        Me.FooterPageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.FooterPageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.FooterPageInfo.StylePriority.UseTextAlignment = False
        Me.FooterPageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.FooterPageInfo.TextFormatString = "Pagina: {0} di {1}"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderCaption1, Me.HeaderCaption2, Me.HeaderCaption3, Me.HeaderCaption4, Me.HeaderCaption5, Me.HeaderTable, Me.HeaderPanel, Me.DetailLabel09, Me.DetailLabel10, Me.DetailLabel11, Me.DetailLabel12, Me.DetailLabel13, Me.DetailLabel14, Me.DetailLabel15, Me.DetailLabel16, Me.DetailLabel17, Me.DetailLabel18, Me.DetailPanel, Me.DetailLabel37})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 751.6788!
        Me.PageHeader.Name = "PageHeader"
        '
        'HeaderCaption1
        '
        Me.HeaderCaption1.Dpi = 254.0!
        Me.HeaderCaption1.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCaption1.ForeColor = System.Drawing.Color.DimGray
        Me.HeaderCaption1.LocationFloat = New DevExpress.Utils.PointFloat(763.3465!, 223.0625!)
        Me.HeaderCaption1.Name = "xr_lblF94"
        Me.HeaderCaption1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCaption1.SizeF = New System.Drawing.SizeF(137.5834!, 45.19084!)
        Me.HeaderCaption1.StylePriority.UseFont = False
        Me.HeaderCaption1.StylePriority.UseForeColor = False
        Me.HeaderCaption1.StylePriority.UseTextAlignment = False
        Me.HeaderCaption1.Text = "CATEGORIA"
        Me.HeaderCaption1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderCaption2
        '
        Me.HeaderCaption2.Dpi = 254.0!
        Me.HeaderCaption2.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCaption2.ForeColor = System.Drawing.Color.DimGray
        Me.HeaderCaption2.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 223.0625!)
        Me.HeaderCaption2.Name = "xr_lblF92"
        Me.HeaderCaption2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCaption2.SizeF = New System.Drawing.SizeF(137.5834!, 45.19084!)
        Me.HeaderCaption2.StylePriority.UseFont = False
        Me.HeaderCaption2.StylePriority.UseForeColor = False
        Me.HeaderCaption2.StylePriority.UseTextAlignment = False
        Me.HeaderCaption2.Text = "PAGAMENTO"
        Me.HeaderCaption2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderCaption3
        '
        Me.HeaderCaption3.Dpi = 254.0!
        Me.HeaderCaption3.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCaption3.ForeColor = System.Drawing.Color.DimGray
        Me.HeaderCaption3.LocationFloat = New DevExpress.Utils.PointFloat(1194.418!, 175.8716!)
        Me.HeaderCaption3.Name = "xr_lblF91"
        Me.HeaderCaption3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCaption3.SizeF = New System.Drawing.SizeF(137.5834!, 45.19084!)
        Me.HeaderCaption3.StylePriority.UseFont = False
        Me.HeaderCaption3.StylePriority.UseForeColor = False
        Me.HeaderCaption3.StylePriority.UseTextAlignment = False
        Me.HeaderCaption3.Text = "CIG"
        Me.HeaderCaption3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderCaption4
        '
        Me.HeaderCaption4.Dpi = 254.0!
        Me.HeaderCaption4.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCaption4.ForeColor = System.Drawing.Color.DimGray
        Me.HeaderCaption4.LocationFloat = New DevExpress.Utils.PointFloat(763.3465!, 175.8716!)
        Me.HeaderCaption4.Name = "xr_lblF42"
        Me.HeaderCaption4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCaption4.SizeF = New System.Drawing.SizeF(137.5834!, 45.19084!)
        Me.HeaderCaption4.StylePriority.UseFont = False
        Me.HeaderCaption4.StylePriority.UseForeColor = False
        Me.HeaderCaption4.StylePriority.UseTextAlignment = False
        Me.HeaderCaption4.Text = "N. ORDINE"
        Me.HeaderCaption4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderCaption5
        '
        Me.HeaderCaption5.Dpi = 254.0!
        Me.HeaderCaption5.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCaption5.ForeColor = System.Drawing.Color.DimGray
        Me.HeaderCaption5.LocationFloat = New DevExpress.Utils.PointFloat(1194.418!, 127.4233!)
        Me.HeaderCaption5.Name = "xr_lblF11"
        Me.HeaderCaption5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.HeaderCaption5.SizeF = New System.Drawing.SizeF(137.5834!, 45.19084!)
        Me.HeaderCaption5.StylePriority.UseFont = False
        Me.HeaderCaption5.StylePriority.UseForeColor = False
        Me.HeaderCaption5.StylePriority.UseTextAlignment = False
        Me.HeaderCaption5.Text = "CODICE"
        Me.HeaderCaption5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'HeaderTable
        '
        Me.HeaderTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.HeaderTable.ForeColor = System.Drawing.Color.DimGray
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 685.533!)
        Me.HeaderTable.Name = "XrTable4"
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(1973.184!, 66.14581!)
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseForeColor = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = "XrTableRow1"
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = "XrTableCell1"
        Me.HeaderCell1.Text = "Descrizione"
        Me.HeaderCell1.Weight = 1.9940012498347626R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = "xr_lblF52"
        Me.HeaderCell2.Text = "Aliquota"
        Me.HeaderCell2.Weight = 2.4038436768030462R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = "xr_lblF54"
        Me.HeaderCell3.Text = "Imponibile"
        Me.HeaderCell3.Weight = 1.3632174513575368R
        '
        'HeaderCell4
        '
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = "xr_lblF56"
        Me.HeaderCell4.Text = "Iva"
        Me.HeaderCell4.Weight = 1.1441951961267816R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Name = "XrTableCell5"
        Me.HeaderCell5.Text = "Importo"
        Me.HeaderCell5.Weight = 0.8631827265648887R
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabel01, Me.DetailLabel02, Me.DetailLabel03, Me.DetailLabel04, Me.DetailLabel05, Me.DetailLabel06, Me.DetailLabel07, Me.DetailLabel08})
        Me.HeaderPanel.Dpi = 254.0!
        Me.HeaderPanel.LocationFloat = New DevExpress.Utils.PointFloat(1149.443!, 441.8225!)
        Me.HeaderPanel.Name = "XrPanel3"
        Me.HeaderPanel.SizeF = New System.Drawing.SizeF(837.972!, 231.1269!)
        Me.HeaderPanel.StylePriority.UseBorders = False
        '
        'DetailLabel01
        '
        Me.DetailLabel01.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel01.Dpi = 254.0!
        Me.DetailLabel01.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif([F201] And IsNull([F142]),'-',IIf([F102],'SI',''))")})
        Me.DetailLabel01.LocationFloat = New DevExpress.Utils.PointFloat(293.1384!, 165.4999!)
        Me.DetailLabel01.Name = "xr_lblF101"
        Me.DetailLabel01.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel01.SizeF = New System.Drawing.SizeF(402.1664!, 44.0!)
        Me.DetailLabel01.StylePriority.UseBorders = False
        Me.DetailLabel01.StylePriority.UseTextAlignment = False
        Me.DetailLabel01.Text = "xr_lblF101"
        Me.DetailLabel01.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.DetailLabel01.TextFormatString = "{0:d}"
        '
        'DetailLabel02
        '
        Me.DetailLabel02.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel02.Dpi = 254.0!
        Me.DetailLabel02.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif([F201] And IsNull([F142]),'-',[F67])")})
        Me.DetailLabel02.LocationFloat = New DevExpress.Utils.PointFloat(293.1384!, 113.4998!)
        Me.DetailLabel02.Name = "XrLabel23"
        Me.DetailLabel02.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel02.SizeF = New System.Drawing.SizeF(402.1666!, 44.0!)
        Me.DetailLabel02.StylePriority.UseBorders = False
        Me.DetailLabel02.StylePriority.UseTextAlignment = False
        Me.DetailLabel02.Text = "XrLabel23"
        Me.DetailLabel02.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.DetailLabel02.TextFormatString = "{0:d}"
        '
        'DetailLabel03
        '
        Me.DetailLabel03.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel03.Dpi = 254.0!
        Me.DetailLabel03.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif([F201] And IsNull([F142]),'-',[F27])")})
        Me.DetailLabel03.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel03.LocationFloat = New DevExpress.Utils.PointFloat(293.1384!, 61.49997!)
        Me.DetailLabel03.Name = "XrLabel22"
        Me.DetailLabel03.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel03.SizeF = New System.Drawing.SizeF(402.1665!, 44.0!)
        Me.DetailLabel03.StylePriority.UseBorders = False
        Me.DetailLabel03.StylePriority.UseFont = False
        Me.DetailLabel03.StylePriority.UseTextAlignment = False
        Me.DetailLabel03.Text = "XrLabel22"
        Me.DetailLabel03.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel04
        '
        Me.DetailLabel04.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel04.Dpi = 254.0!
        Me.DetailLabel04.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif([F201] And IsNull([F142]),'-',[F26])")})
        Me.DetailLabel04.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel04.LocationFloat = New DevExpress.Utils.PointFloat(293.1384!, 10.44986!)
        Me.DetailLabel04.Name = "XrLabel21"
        Me.DetailLabel04.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel04.SizeF = New System.Drawing.SizeF(402.1664!, 42.43915!)
        Me.DetailLabel04.StylePriority.UseBorders = False
        Me.DetailLabel04.StylePriority.UseFont = False
        Me.DetailLabel04.Text = "XrLabel21"
        '
        'DetailLabel05
        '
        Me.DetailLabel05.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel05.Dpi = 254.0!
        Me.DetailLabel05.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel05.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel05.LocationFloat = New DevExpress.Utils.PointFloat(10.89612!, 61.49997!)
        Me.DetailLabel05.Name = "xr_lblF159"
        Me.DetailLabel05.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel05.SizeF = New System.Drawing.SizeF(271.4153!, 44.0!)
        Me.DetailLabel05.StylePriority.UseBorders = False
        Me.DetailLabel05.StylePriority.UseFont = False
        Me.DetailLabel05.StylePriority.UseForeColor = False
        Me.DetailLabel05.StylePriority.UsePadding = False
        Me.DetailLabel05.StylePriority.UseTextAlignment = False
        Me.DetailLabel05.Text = "CONDUCENTE"
        Me.DetailLabel05.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel06
        '
        Me.DetailLabel06.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel06.Dpi = 254.0!
        Me.DetailLabel06.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel06.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel06.LocationFloat = New DevExpress.Utils.PointFloat(10.89612!, 113.4998!)
        Me.DetailLabel06.Name = "xr_lblF158"
        Me.DetailLabel06.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel06.SizeF = New System.Drawing.SizeF(271.4153!, 44.0!)
        Me.DetailLabel06.StylePriority.UseBorders = False
        Me.DetailLabel06.StylePriority.UseFont = False
        Me.DetailLabel06.StylePriority.UseForeColor = False
        Me.DetailLabel06.StylePriority.UsePadding = False
        Me.DetailLabel06.StylePriority.UseTextAlignment = False
        Me.DetailLabel06.Text = "TARGA"
        Me.DetailLabel06.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel07
        '
        Me.DetailLabel07.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel07.Dpi = 254.0!
        Me.DetailLabel07.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel07.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel07.LocationFloat = New DevExpress.Utils.PointFloat(10.89612!, 165.5!)
        Me.DetailLabel07.Name = "DetailLabel07"
        Me.DetailLabel07.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel07.SizeF = New System.Drawing.SizeF(271.4156!, 44.00006!)
        Me.DetailLabel07.StylePriority.UseBorders = False
        Me.DetailLabel07.StylePriority.UseFont = False
        Me.DetailLabel07.StylePriority.UseForeColor = False
        Me.DetailLabel07.StylePriority.UsePadding = False
        Me.DetailLabel07.StylePriority.UseTextAlignment = False
        Me.DetailLabel07.Text = ""
        Me.DetailLabel07.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel08
        '
        Me.DetailLabel08.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel08.Dpi = 254.0!
        Me.DetailLabel08.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel08.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel08.LocationFloat = New DevExpress.Utils.PointFloat(10.89612!, 9.499908!)
        Me.DetailLabel08.Name = "XrLabel7"
        Me.DetailLabel08.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel08.SizeF = New System.Drawing.SizeF(271.4153!, 44.0!)
        Me.DetailLabel08.StylePriority.UseBorders = False
        Me.DetailLabel08.StylePriority.UseFont = False
        Me.DetailLabel08.StylePriority.UseForeColor = False
        Me.DetailLabel08.StylePriority.UsePadding = False
        Me.DetailLabel08.StylePriority.UseTextAlignment = False
        Me.DetailLabel08.Text = "AUTISTA"
        Me.DetailLabel08.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel09
        '
        Me.DetailLabel09.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel09.Dpi = 254.0!
        Me.DetailLabel09.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "Iif([F201] And IsNull([F142]),'TUTTO IL SERVIZIO TRASPORTO E A TI E MONTAGGIO DA PARTE DEL RIVENDITORE',[F43__wm])")})
        Me.DetailLabel09.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel09.LocationFloat = New DevExpress.Utils.PointFloat(1149.439!, 345.2533!)
        Me.DetailLabel09.Name = "XrLabel49"
        Me.DetailLabel09.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel09.SizeF = New System.Drawing.SizeF(837.9763!, 55.77417!)
        Me.DetailLabel09.StylePriority.UseBorders = False
        Me.DetailLabel09.StylePriority.UseFont = False
        Me.DetailLabel09.StylePriority.UsePadding = False
        Me.DetailLabel09.StylePriority.UseTextAlignment = False
        Me.DetailLabel09.Text = "XrLabel49"
        Me.DetailLabel09.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailLabel10
        '
        Me.DetailLabel10.Dpi = 254.0!
        Me.DetailLabel10.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F156]")})
        Me.DetailLabel10.LocationFloat = New DevExpress.Utils.PointFloat(1334.005!, 172.6141!)
        Me.DetailLabel10.Name = "XrLabel48"
        Me.DetailLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel10.SizeF = New System.Drawing.SizeF(621.0999!, 48.44835!)
        Me.DetailLabel10.Text = "XrLabel48"
        '
        'DetailLabel11
        '
        Me.DetailLabel11.Dpi = 254.0!
        Me.DetailLabel11.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F157]")})
        Me.DetailLabel11.LocationFloat = New DevExpress.Utils.PointFloat(1334.005!, 127.4233!)
        Me.DetailLabel11.Name = "XrLabel47"
        Me.DetailLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel11.SizeF = New System.Drawing.SizeF(621.0999!, 45.19087!)
        Me.DetailLabel11.Text = "XrLabel47"
        '
        'DetailLabel12
        '
        Me.DetailLabel12.Dpi = 254.0!
        Me.DetailLabel12.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F71]")})
        Me.DetailLabel12.LocationFloat = New DevExpress.Utils.PointFloat(153.8148!, 223.0625!)
        Me.DetailLabel12.Name = "XrLabel4"
        Me.DetailLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel12.SizeF = New System.Drawing.SizeF(543.0416!, 45.19084!)
        Me.DetailLabel12.Text = "XrLabel4"
        '
        'DetailLabel13
        '
        Me.DetailLabel13.Dpi = 254.0!
        Me.DetailLabel13.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F92__wm]")})
        Me.DetailLabel13.LocationFloat = New DevExpress.Utils.PointFloat(912.0209!, 223.0625!)
        Me.DetailLabel13.Name = "XrLabel2"
        Me.DetailLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel13.SizeF = New System.Drawing.SizeF(1043.084!, 45.19087!)
        Me.DetailLabel13.Text = "XrLabel2"
        '
        'DetailLabel14
        '
        Me.DetailLabel14.Dpi = 254.0!
        Me.DetailLabel14.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F41__wm]")})
        Me.DetailLabel14.LocationFloat = New DevExpress.Utils.PointFloat(912.0209!, 175.8716!)
        Me.DetailLabel14.Name = "xr_lblF41"
        Me.DetailLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel14.SizeF = New System.Drawing.SizeF(254.0!, 45.19086!)
        Me.DetailLabel14.Text = "xr_lblF41"
        '
        'DetailLabel15
        '
        Me.DetailLabel15.Dpi = 254.0!
        Me.DetailLabel15.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F91__wm]")})
        Me.DetailLabel15.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 175.8716!)
        Me.DetailLabel15.Name = "XrLabel40"
        Me.DetailLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel15.SizeF = New System.Drawing.SizeF(682.6249!, 45.19084!)
        Me.DetailLabel15.Text = "XrLabel40"
        '
        'DetailLabel16
        '
        Me.DetailLabel16.Dpi = 254.0!
        Me.DetailLabel16.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F111__wm]")})
        Me.DetailLabel16.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 82.23254!)
        Me.DetailLabel16.Name = "XrLabel3"
        Me.DetailLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel16.SizeF = New System.Drawing.SizeF(1940.873!, 45.1908!)
        Me.DetailLabel16.Text = "XrLabel3"
        '
        'DetailLabel17
        '
        Me.DetailLabel17.Dpi = 254.0!
        Me.DetailLabel17.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F11__wm]")})
        Me.DetailLabel17.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 127.4233!)
        Me.DetailLabel17.Name = "XrLabel34"
        Me.DetailLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel17.SizeF = New System.Drawing.SizeF(1151.789!, 45.19084!)
        Me.DetailLabel17.Text = "XrLabel34"
        '
        'DetailLabel18
        '
        Me.DetailLabel18.Dpi = 254.0!
        Me.DetailLabel18.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F82__wm]")})
        Me.DetailLabel18.Font = New System.Drawing.Font("Times New Roman", 20.0!)
        Me.DetailLabel18.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 0.0!)
        Me.DetailLabel18.Name = "XrLabel38"
        Me.DetailLabel18.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel18.SizeF = New System.Drawing.SizeF(1941.771!, 82.23251!)
        Me.DetailLabel18.StylePriority.UseFont = False
        Me.DetailLabel18.Text = "XrLabel38"
        '
        'DetailPanel
        '
        Me.DetailPanel.BorderDashStyle = DevExpress.XtraPrinting.BorderDashStyle.Solid
        Me.DetailPanel.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailPanel.BorderWidth = 1.0!
        Me.DetailPanel.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailLabel19, Me.DetailLabel20, Me.DetailLabel21, Me.DetailLabel22, Me.DetailLabel23, Me.DetailLabel24, Me.DetailLabel25, Me.DetailLabel26, Me.DetailLabel27, Me.DetailLabel28, Me.DetailLabel29, Me.DetailLabel30, Me.DetailLabel31, Me.DetailLabel32, Me.DetailLabel33, Me.DetailLabel34, Me.DetailLabel35, Me.DetailLabel36})
        Me.DetailPanel.Dpi = 254.0!
        Me.DetailPanel.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 284.2533!)
        Me.DetailPanel.Name = "XrLabel36"
        Me.DetailPanel.SizeF = New System.Drawing.SizeF(1133.208!, 388.6961!)
        Me.DetailPanel.SnapLineMargin = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 2, 2, 254.0!)
        Me.DetailPanel.StylePriority.UseBorderDashStyle = False
        Me.DetailPanel.StylePriority.UseBorders = False
        Me.DetailPanel.StylePriority.UseBorderWidth = False
        '
        'DetailLabel19
        '
        Me.DetailLabel19.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel19.Dpi = 254.0!
        Me.DetailLabel19.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel19.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel19.LocationFloat = New DevExpress.Utils.PointFloat(10.60419!, 327.9252!)
        Me.DetailLabel19.Name = "XrLabel8"
        Me.DetailLabel19.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel19.SizeF = New System.Drawing.SizeF(249.9777!, 44.0!)
        Me.DetailLabel19.StylePriority.UseBorders = False
        Me.DetailLabel19.StylePriority.UseFont = False
        Me.DetailLabel19.StylePriority.UseForeColor = False
        Me.DetailLabel19.StylePriority.UsePadding = False
        Me.DetailLabel19.StylePriority.UseTextAlignment = False
        Me.DetailLabel19.Text = "FIRMA CONSULENTE"
        Me.DetailLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel20
        '
        Me.DetailLabel20.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel20.Dpi = 254.0!
        Me.DetailLabel20.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F141]")})
        Me.DetailLabel20.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.DetailLabel20.LocationFloat = New DevExpress.Utils.PointFloat(260.6939!, 327.9252!)
        Me.DetailLabel20.Name = "xr_lblF43"
        Me.DetailLabel20.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel20.SizeF = New System.Drawing.SizeF(396.3838!, 42.43918!)
        Me.DetailLabel20.StylePriority.UseBorders = False
        Me.DetailLabel20.StylePriority.UseFont = False
        Me.DetailLabel20.Text = "xr_lblF43"
        '
        'DetailLabel21
        '
        Me.DetailLabel21.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel21.Dpi = 254.0!
        Me.DetailLabel21.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel21.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel21.LocationFloat = New DevExpress.Utils.PointFloat(669.4021!, 327.9252!)
        Me.DetailLabel21.Name = "XrLabel11"
        Me.DetailLabel21.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel21.SizeF = New System.Drawing.SizeF(140.2291!, 42.43918!)
        Me.DetailLabel21.StylePriority.UseBorders = False
        Me.DetailLabel21.StylePriority.UseFont = False
        Me.DetailLabel21.StylePriority.UseForeColor = False
        Me.DetailLabel21.StylePriority.UseTextAlignment = False
        Me.DetailLabel21.Text = "OPERATORE"
        Me.DetailLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailLabel22
        '
        Me.DetailLabel22.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel22.Dpi = 254.0!
        Me.DetailLabel22.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F131]")})
        Me.DetailLabel22.Font = New System.Drawing.Font("Times New Roman", 8.25!)
        Me.DetailLabel22.LocationFloat = New DevExpress.Utils.PointFloat(815.6313!, 327.9252!)
        Me.DetailLabel22.Name = "XrLabel12"
        Me.DetailLabel22.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel22.SizeF = New System.Drawing.SizeF(301.4212!, 42.43915!)
        Me.DetailLabel22.StylePriority.UseBorders = False
        Me.DetailLabel22.StylePriority.UseFont = False
        Me.DetailLabel22.Text = "XrLabel12"
        '
        'DetailLabel23
        '
        Me.DetailLabel23.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel23.Dpi = 254.0!
        Me.DetailLabel23.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel23.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel23.LocationFloat = New DevExpress.Utils.PointFloat(10.60419!, 275.9252!)
        Me.DetailLabel23.Name = "XrLabel13"
        Me.DetailLabel23.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel23.SizeF = New System.Drawing.SizeF(249.9777!, 44.0!)
        Me.DetailLabel23.StylePriority.UseBorders = False
        Me.DetailLabel23.StylePriority.UseFont = False
        Me.DetailLabel23.StylePriority.UseForeColor = False
        Me.DetailLabel23.StylePriority.UsePadding = False
        Me.DetailLabel23.StylePriority.UseTextAlignment = False
        Me.DetailLabel23.Text = "CODICE PARAGONE"
        Me.DetailLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel24
        '
        Me.DetailLabel24.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel24.Dpi = 254.0!
        Me.DetailLabel24.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F132]")})
        Me.DetailLabel24.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailLabel24.LocationFloat = New DevExpress.Utils.PointFloat(260.694!, 275.9252!)
        Me.DetailLabel24.Name = "XrLabel14"
        Me.DetailLabel24.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel24.SizeF = New System.Drawing.SizeF(856.3583!, 42.43915!)
        Me.DetailLabel24.StylePriority.UseBorders = False
        Me.DetailLabel24.StylePriority.UseFont = False
        Me.DetailLabel24.Text = "XrLabel14"
        '
        'DetailLabel25
        '
        Me.DetailLabel25.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel25.Dpi = 254.0!
        Me.DetailLabel25.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F231]")})
        Me.DetailLabel25.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailLabel25.LocationFloat = New DevExpress.Utils.PointFloat(260.6731!, 172.5833!)
        Me.DetailLabel25.Name = "XrLabel15"
        Me.DetailLabel25.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel25.SizeF = New System.Drawing.SizeF(321.4294!, 42.43909!)
        Me.DetailLabel25.StylePriority.UseBorders = False
        Me.DetailLabel25.StylePriority.UseFont = False
        Me.DetailLabel25.Text = "XrLabel15"
        '
        'DetailLabel26
        '
        Me.DetailLabel26.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel26.Dpi = 254.0!
        Me.DetailLabel26.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel26.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel26.LocationFloat = New DevExpress.Utils.PointFloat(584.7292!, 172.5833!)
        Me.DetailLabel26.Name = "XrLabel16"
        Me.DetailLabel26.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel26.SizeF = New System.Drawing.SizeF(157.3735!, 43.99994!)
        Me.DetailLabel26.StylePriority.UseBorders = False
        Me.DetailLabel26.StylePriority.UseFont = False
        Me.DetailLabel26.StylePriority.UseForeColor = False
        Me.DetailLabel26.StylePriority.UsePadding = False
        Me.DetailLabel26.StylePriority.UseTextAlignment = False
        Me.DetailLabel26.Text = "FIRMA CLIENTE"
        Me.DetailLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DetailLabel27
        '
        Me.DetailLabel27.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel27.Dpi = 254.0!
        Me.DetailLabel27.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel27.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel27.LocationFloat = New DevExpress.Utils.PointFloat(10.5834!, 172.5833!)
        Me.DetailLabel27.Name = "XrLabel17"
        Me.DetailLabel27.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel27.SizeF = New System.Drawing.SizeF(249.9777!, 44.0!)
        Me.DetailLabel27.StylePriority.UseBorders = False
        Me.DetailLabel27.StylePriority.UseFont = False
        Me.DetailLabel27.StylePriority.UseForeColor = False
        Me.DetailLabel27.StylePriority.UsePadding = False
        Me.DetailLabel27.StylePriority.UseTextAlignment = False
        Me.DetailLabel27.Text = "FIRMA TASSORE"
        Me.DetailLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel28
        '
        Me.DetailLabel28.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel28.Dpi = 254.0!
        Me.DetailLabel28.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel28.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel28.LocationFloat = New DevExpress.Utils.PointFloat(10.5834!, 120.5833!)
        Me.DetailLabel28.Name = "XrLabel18"
        Me.DetailLabel28.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel28.SizeF = New System.Drawing.SizeF(249.9777!, 44.0!)
        Me.DetailLabel28.StylePriority.UseBorders = False
        Me.DetailLabel28.StylePriority.UseFont = False
        Me.DetailLabel28.StylePriority.UseForeColor = False
        Me.DetailLabel28.StylePriority.UsePadding = False
        Me.DetailLabel28.StylePriority.UseTextAlignment = False
        Me.DetailLabel28.Text = "LUOGO E DATA DI COLLAUDO"
        Me.DetailLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel29
        '
        Me.DetailLabel29.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel29.Dpi = 254.0!
        Me.DetailLabel29.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel29.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel29.LocationFloat = New DevExpress.Utils.PointFloat(10.5834!, 68.58334!)
        Me.DetailLabel29.Name = "XrLabel19"
        Me.DetailLabel29.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel29.SizeF = New System.Drawing.SizeF(249.9777!, 44.0!)
        Me.DetailLabel29.StylePriority.UseBorders = False
        Me.DetailLabel29.StylePriority.UseFont = False
        Me.DetailLabel29.StylePriority.UseForeColor = False
        Me.DetailLabel29.StylePriority.UsePadding = False
        Me.DetailLabel29.StylePriority.UseTextAlignment = False
        Me.DetailLabel29.Text = "DATA DI INSTALLAZIONE"
        Me.DetailLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel30
        '
        Me.DetailLabel30.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel30.Dpi = 254.0!
        Me.DetailLabel30.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F61]")})
        Me.DetailLabel30.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel30.LocationFloat = New DevExpress.Utils.PointFloat(260.6731!, 16.58337!)
        Me.DetailLabel30.Name = "XrLabel20"
        Me.DetailLabel30.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel30.SizeF = New System.Drawing.SizeF(856.3792!, 42.43918!)
        Me.DetailLabel30.StylePriority.UseBorders = False
        Me.DetailLabel30.StylePriority.UseFont = False
        Me.DetailLabel30.Text = "XrLabel20"
        '
        'DetailLabel31
        '
        Me.DetailLabel31.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel31.Dpi = 254.0!
        Me.DetailLabel31.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F181]")})
        Me.DetailLabel31.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailLabel31.LocationFloat = New DevExpress.Utils.PointFloat(763.3448!, 174.1443!)
        Me.DetailLabel31.Name = "XrLabel39"
        Me.DetailLabel31.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel31.SizeF = New System.Drawing.SizeF(353.7075!, 42.43918!)
        Me.DetailLabel31.StylePriority.UseBorders = False
        Me.DetailLabel31.StylePriority.UseFont = False
        Me.DetailLabel31.Text = "XrLabel39"
        '
        'DetailLabel32
        '
        Me.DetailLabel32.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel32.Dpi = 254.0!
        Me.DetailLabel32.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F171]")})
        Me.DetailLabel32.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailLabel32.LocationFloat = New DevExpress.Utils.PointFloat(260.6731!, 120.5834!)
        Me.DetailLabel32.Name = "XrLabel41"
        Me.DetailLabel32.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel32.SizeF = New System.Drawing.SizeF(856.3793!, 42.43909!)
        Me.DetailLabel32.StylePriority.UseBorders = False
        Me.DetailLabel32.StylePriority.UseFont = False
        Me.DetailLabel32.Text = "XrLabel41"
        '
        'DetailLabel33
        '
        Me.DetailLabel33.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel33.Dpi = 254.0!
        Me.DetailLabel33.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "[F132__2]")})
        Me.DetailLabel33.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DetailLabel33.LocationFloat = New DevExpress.Utils.PointFloat(269.5172!, 70.14422!)
        Me.DetailLabel33.Name = "XrLabel42"
        Me.DetailLabel33.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel33.SizeF = New System.Drawing.SizeF(847.535!, 42.43912!)
        Me.DetailLabel33.StylePriority.UseBorders = False
        Me.DetailLabel33.StylePriority.UseFont = False
        Me.DetailLabel33.Text = "XrLabel42"
        '
        'DetailLabel34
        '
        Me.DetailLabel34.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel34.Dpi = 254.0!
        Me.DetailLabel34.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel34.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel34.LocationFloat = New DevExpress.Utils.PointFloat(10.5834!, 16.58334!)
        Me.DetailLabel34.Name = "XrLabel43"
        Me.DetailLabel34.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel34.SizeF = New System.Drawing.SizeF(249.9777!, 44.0!)
        Me.DetailLabel34.StylePriority.UseBorders = False
        Me.DetailLabel34.StylePriority.UseFont = False
        Me.DetailLabel34.StylePriority.UseForeColor = False
        Me.DetailLabel34.StylePriority.UsePadding = False
        Me.DetailLabel34.StylePriority.UseTextAlignment = False
        Me.DetailLabel34.Text = "PORTO"
        Me.DetailLabel34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel35
        '
        Me.DetailLabel35.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel35.Dpi = 254.0!
        Me.DetailLabel35.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel35.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel35.LocationFloat = New DevExpress.Utils.PointFloat(10.58341!, 224.5833!)
        Me.DetailLabel35.Name = "XrLabel44"
        Me.DetailLabel35.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel35.SizeF = New System.Drawing.SizeF(249.9777!, 42.43915!)
        Me.DetailLabel35.StylePriority.UseBorders = False
        Me.DetailLabel35.StylePriority.UseFont = False
        Me.DetailLabel35.StylePriority.UseForeColor = False
        Me.DetailLabel35.StylePriority.UseTextAlignment = False
        Me.DetailLabel35.Text = "LISTINO"
        Me.DetailLabel35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailLabel36
        '
        Me.DetailLabel36.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.DetailLabel36.Dpi = 254.0!
        Me.DetailLabel36.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.DetailLabel36.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.DetailLabel36.LocationFloat = New DevExpress.Utils.PointFloat(260.6731!, 225.1944!)
        Me.DetailLabel36.Name = "XrLabel45"
        Me.DetailLabel36.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.DetailLabel36.SizeF = New System.Drawing.SizeF(856.3794!, 42.43909!)
        Me.DetailLabel36.StylePriority.UseBorders = False
        Me.DetailLabel36.StylePriority.UseFont = False
        Me.DetailLabel36.Text = "XrLabel45"
        '
        'DetailLabel37
        '
        Me.DetailLabel37.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailLabel37.Dpi = 254.0!
        Me.DetailLabel37.Font = New System.Drawing.Font("Times New Roman", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.DetailLabel37.ForeColor = System.Drawing.Color.DimGray
        Me.DetailLabel37.LocationFloat = New DevExpress.Utils.PointFloat(1149.441!, 284.2533!)
        Me.DetailLabel37.Name = "XrLabel46"
        Me.DetailLabel37.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailLabel37.SizeF = New System.Drawing.SizeF(837.974!, 60.58334!)
        Me.DetailLabel37.StylePriority.UseBorders = False
        Me.DetailLabel37.StylePriority.UseFont = False
        Me.DetailLabel37.StylePriority.UseForeColor = False
        Me.DetailLabel37.StylePriority.UsePadding = False
        Me.DetailLabel37.StylePriority.UseTextAlignment = False
        Me.DetailLabel37.Text = "PER TE OVVER"
        Me.DetailLabel37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'NestedReport
        '
        Me.NestedReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.NestedDetail})
        Me.NestedReport.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.NestedReport.DataMember = "Dettagli"
        Me.NestedReport.Dpi = 254.0!
        Me.NestedReport.Level = 0
        Me.NestedReport.Name = "DetailReport"
        '
        'NestedDetail
        '
        Me.NestedDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.NestedTable})
        Me.NestedDetail.Dpi = 254.0!
        Me.NestedDetail.HeightF = 51.43749!
        Me.NestedDetail.Name = "xr_dtReportBd7A1_info"
        '
        'NestedTable
        '
        Me.NestedTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
            Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.NestedTable.Dpi = 254.0!
        Me.NestedTable.LocationFloat = New DevExpress.Utils.PointFloat(14.23145!, 5.0!)
        Me.NestedTable.Name = "XrTable3"
        Me.NestedTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.NestedRow})
        Me.NestedTable.SizeF = New System.Drawing.SizeF(1973.184!, 46.43749!)
        Me.NestedTable.StylePriority.UseBorders = False
        Me.NestedTable.StylePriority.UseTextAlignment = False
        Me.NestedTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'NestedRow
        '
        Me.NestedRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.NestedCell1, Me.NestedCell2, Me.NestedCell3, Me.NestedCell4, Me.NestedCell5})
        Me.NestedRow.Dpi = 254.0!
        Me.NestedRow.Name = "XrTableRow5"
        Me.NestedRow.Weight = 1.0R
        '
        'NestedCell1
        '
        Me.NestedCell1.Dpi = 254.0!
        Me.NestedCell1.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.NestedCell1.Multiline = True
        Me.NestedCell1.Name = "XrTableCell9"
        Me.NestedCell1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NestedCell1.StylePriority.UsePadding = False
        Me.NestedCell1.StylePriority.UseTextAlignment = False
        Me.NestedCell1.Text = "XrTableCell9"
        Me.NestedCell1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.NestedCell1.Weight = 1.9959979883675R
        '
        'NestedCell2
        '
        Me.NestedCell2.Dpi = 254.0!
        Me.NestedCell2.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.NestedCell2.Name = "xr_lblF43__1"
        Me.NestedCell2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NestedCell2.StylePriority.UsePadding = False
        Me.NestedCell2.StylePriority.UseTextAlignment = False
        Me.NestedCell2.Text = "xr_lblF43__1"
        Me.NestedCell2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.NestedCell2.Weight = 2.4062497597041097R
        '
        'NestedCell3
        '
        Me.NestedCell3.Dpi = 254.0!
        Me.NestedCell3.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.NestedCell3.Name = "xr_lblF43__3"
        Me.NestedCell3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NestedCell3.StylePriority.UsePadding = False
        Me.NestedCell3.StylePriority.UseTextAlignment = False
        Me.NestedCell3.Text = "xr_lblF43__3"
        Me.NestedCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.NestedCell3.Weight = 1.3645836537278546R
        '
        'NestedCell4
        '
        Me.NestedCell4.Dpi = 254.0!
        Me.NestedCell4.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.NestedCell4.Name = "xr_lblF43__4"
        Me.NestedCell4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NestedCell4.StylePriority.UsePadding = False
        Me.NestedCell4.StylePriority.UseTextAlignment = False
        Me.NestedCell4.Text = "xr_lblF43__4"
        Me.NestedCell4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.NestedCell4.TextFormatString = "{0:d}"
        Me.NestedCell4.Weight = 1.145341047151821R
        '
        'NestedCell5
        '
        Me.NestedCell5.Dpi = 254.0!
        Me.NestedCell5.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "")})
        Me.NestedCell5.Name = "xr_lblF43__5"
        Me.NestedCell5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.NestedCell5.StylePriority.UsePadding = False
        Me.NestedCell5.StylePriority.UseTextAlignment = False
        Me.NestedCell5.Text = "xr_lblF43__5"
        Me.NestedCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.NestedCell5.TextFormatString = "{0:d}"
        Me.NestedCell5.Weight = 0.8640473939381721R
        '
        'ReportStyle
        '
        Me.ReportStyle.Name = "Style1"
        '
        'ReportLayout
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ItemDetail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.PageFooter, Me.PageHeader, Me.NestedReport})
        Me.DataMember = "DettagliAll"
        Me.DataSourceSchema = resources.GetString("$this.DataSourceSchema")
        Me.DisplayName = "FATTURA CONTO TERZI"
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font("Times New Roman", 9.0!)
        Me.Margins = New System.Drawing.Printing.Margins(51, 51, 51, 20)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.RequestParameters = False
        Me.ShowPrintMarginsWarning = False
        Me.ShowPrintStatusDialog = False
        Me.SnapGridSize = 31.75!
        Me.StyleSheet.AddRange(New DevExpress.XtraReports.UI.XRControlStyle() {Me.ReportStyle})
        Me.Version = "20.1"
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NestedTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    ''' <summary>
    ''' Zero height and collapsed, so the item rows come only from NestedReport. It is kept on the
    ''' same page as those rows.
    ''' </summary>
    Friend WithEvents ItemDetail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Its height of 51 equals the top value in Margins(51, 51, 51, 20) set on the report.
    ''' </summary>
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    ''' <summary>
    ''' It has zero height and is collapsed, so nothing prints once at the start of the report.
    ''' </summary>
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    ''' <summary>
    ''' It is 211.7724 tall, and its lowest controls end at about 193.25 (for example 42.43911 +
    ''' 150.8125). Its rightmost edge is 1653.481 + 333.9342 = 1987.415, inside the 1998 limit.
    ''' </summary>
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    ''' <summary>
    ''' It is bound to [F81] and sits in the same 591.85-wide column as FooterAmount, directly above
    ''' it.
    ''' </summary>
    Friend WithEvents FooterTitle As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' It has borders on the left, top and right only, and sits above FooterDescription in the left
    ''' column at x 14.23.
    ''' </summary>
    Friend WithEvents FooterNote As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Shares the OnPrintOnPage script name with FooterDescription, so editing that handler changes
    ''' both labels.
    ''' </summary>
    Friend WithEvents FooterTotal As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' CanGrow is False, so multiline [F83] text is clipped to the 150.8125 height rather than
    ''' making the footer taller.
    ''' </summary>
    Friend WithEvents FooterDescription As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This grey caption box shares x 1653.48 and a width of about 333.93 with FooterTotal, which
    ''' sits right below it.
    ''' </summary>
    Friend WithEvents FooterCaption As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' It ends at 1045.773 + 591.8483 = 1637.62, which leaves a gap before the right column at
    ''' 1653.48.
    ''' </summary>
    Friend WithEvents FooterAmount As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Prints the current page number and the total page count in the footer of every page.
    ''' </summary>
    Friend WithEvents FooterPageInfo As DevExpress.XtraReports.UI.XRPageInfo
    ''' <summary>
    ''' HeaderTable ends at 685.533 + 66.14581 = 751.679, the band's height. The column headings
    ''' therefore sit at the very bottom of every page header, right above the nested rows.
    ''' </summary>
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    ''' <summary>
    ''' These captions are 137.58 wide and right-aligned, and each is followed by its value label.
    ''' For example, HeaderCaption5 ends at 1332.0 and DetailLabel11 starts at 1334.005.
    ''' </summary>
    Friend WithEvents HeaderCaption1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCaption2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCaption3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCaption4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents HeaderCaption5 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Starts at x 14.23 and is 1973.184 wide, like NestedTable. The column weights of both tables
    ''' must change together, or the headings drift off their columns.
    ''' </summary>
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    ''' <summary>
    ''' Each cell's width is its share of the weight sum times 1973.184. HeaderCell1 gets 1.994 /
    ''' 7.768 of it, about 506.5, and NestedCell1 gets the same share.
    ''' </summary>
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' Its child labels are placed relative to the panel: captions at x 10.9 and values at x
    ''' 293.14. The panel ends at 1149.443 + 837.972 = 1987.415.
    ''' </summary>
    Friend WithEvents HeaderPanel As DevExpress.XtraReports.UI.XRPanel
    ''' <summary>
    ''' DetailLabel01 to 04 print '-' when [F201] is set and [F142] is null. Otherwise they print
    ''' their own field.
    ''' </summary>
    Friend WithEvents DetailLabel01 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel02 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel03 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel04 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Static captions in this panel use zero padding, so their text lines up with the panel's
    ''' inner edge.
    ''' </summary>
    Friend WithEvents DetailLabel05 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel06 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel07 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel08 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' It uses the same [F201]/[F142] test as DetailLabel01 to 04 and prints its fixed sentence in
    ''' that case, otherwise [F43__wm].
    ''' </summary>
    Friend WithEvents DetailLabel09 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This value is placed beside HeaderCaption3, and DetailLabel11 beside HeaderCaption5.
    ''' </summary>
    Friend WithEvents DetailLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel17 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' This 20-point line, bound to [F82__wm], spans the top of the header.
    ''' </summary>
    Friend WithEvents DetailLabel18 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' It ends at x 1147.44, just left of HeaderPanel and DetailLabel37 at 1149.44. Its bottom,
    ''' 284.2533 + 388.6961 = 672.95, matches HeaderPanel's bottom of 441.8225 + 231.1269.
    ''' </summary>
    Friend WithEvents DetailPanel As DevExpress.XtraReports.UI.XRPanel
    Friend WithEvents DetailLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel34 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailLabel37 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' It prints one NestedDetail for each row of the "Dettagli" member, nested under the master
    ''' member "DettagliAll".
    ''' </summary>
    Friend WithEvents NestedReport As DevExpress.XtraReports.UI.DetailReportBand
    ''' <summary>
    ''' Its height of 51.44 is the table's y of 5 plus its 46.44 height.
    ''' </summary>
    Friend WithEvents NestedDetail As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' Cells 4 and 5 apply the "{0:d}" format to their text.
    ''' </summary>
    Friend WithEvents NestedTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents NestedRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents NestedCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents NestedCell5 As DevExpress.XtraReports.UI.XRTableCell
    ''' <summary>
    ''' The style is registered in the StyleSheet but sets no properties here.
    ''' </summary>
    Friend WithEvents ReportStyle As DevExpress.XtraReports.UI.XRControlStyle
End Class
