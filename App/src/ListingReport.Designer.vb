<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListingReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport invalida el método Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de informes 
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de informes necesita el siguiente procedimiento 
    'Se puede modificar usando el Diseñador de informes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim summary As New DevExpress.XtraReports.UI.XRSummary()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListingReport))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailTable = New DevExpress.XtraReports.UI.XRTable()
        Me.DetailRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.RowNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.HeaderTable = New DevExpress.XtraReports.UI.XRTable()
        Me.HeaderRow = New DevExpress.XtraReports.UI.XRTableRow()
        Me.HeaderNumberCell = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell1 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell2 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell3 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell5 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell6 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell7 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell8 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell9 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.HeaderCell10 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.PageInfo = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.HeaderCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        Me.DetailCell4 = New DevExpress.XtraReports.UI.XRTableCell()
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DetailTable})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 52.91667!
        Me.Detail.Name = CallerVerifier.GetString2(-1144180372)
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailTable
        '
        Me.DetailTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top
        Me.DetailTable.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.DetailTable.Dpi = 254.0!
        Me.DetailTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.DetailTable.Name = CallerVerifier.GetString2(-1144192527)
        Me.DetailTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.DetailRow})
        Me.DetailTable.SizeF = New System.Drawing.SizeF(2845.354!, 52.91667!)
        Me.DetailTable.StylePriority.UseBorders = False
        '
        'DetailRow
        '
        Me.DetailRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.RowNumberCell, Me.DetailCell1, Me.DetailCell2, Me.DetailCell3, Me.DetailCell4, Me.DetailCell5, Me.DetailCell6, Me.DetailCell7, Me.DetailCell8, Me.DetailCell9, Me.DetailCell10})
        Me.DetailRow.Dpi = 254.0!
        Me.DetailRow.Name = CallerVerifier.GetString2(-1144178271)
        Me.DetailRow.Weight = 1.0R
        '
        'RowNumberCell
        '
        Me.RowNumberCell.Dpi = 254.0!
        Me.RowNumberCell.Name = CallerVerifier.GetString2(-1144178249)
        Me.RowNumberCell.StylePriority.UseTextAlignment = False
        summary.Func = DevExpress.XtraReports.UI.SummaryFunc.RecordNumber
        summary.Running = DevExpress.XtraReports.UI.SummaryRunning.Page
        Me.RowNumberCell.Summary = summary
        Me.RowNumberCell.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.RowNumberCell.Weight = 0.11508332009328943R
        '
        'DetailCell1
        '
        Me.DetailCell1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144377140))})
        Me.DetailCell1.Dpi = 254.0!
        Me.DetailCell1.Name = CallerVerifier.GetString2(-1144178182)
        Me.DetailCell1.Text = CallerVerifier.GetString2(-1144178182)
        Me.DetailCell1.Weight = 0.1936262651265544R
        '
        'DetailCell2
        '
        Me.DetailCell2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144785250))})
        Me.DetailCell2.Dpi = 254.0!
        Me.DetailCell2.Name = CallerVerifier.GetString2(-1144178327)
        Me.DetailCell2.Text = CallerVerifier.GetString2(-1144178327)
        Me.DetailCell2.Weight = 0.8101151711998488R
        '
        'DetailCell3
        '
        Me.DetailCell3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795152))})
        Me.DetailCell3.Dpi = 254.0!
        Me.DetailCell3.Name = CallerVerifier.GetString2(-1144178569)
        Me.DetailCell3.StylePriority.UseTextAlignment = False
        Me.DetailCell3.Text = CallerVerifier.GetString2(-1144178569)
        Me.DetailCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        Me.DetailCell3.Weight = 0.22033230040973883R
        '
        'DetailCell5
        '
        Me.DetailCell5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795229))})
        Me.DetailCell5.Dpi = 254.0!
        Me.DetailCell5.Name = CallerVerifier.GetString2(-1144178641)
        Me.DetailCell5.Text = CallerVerifier.GetString2(-1144178641)
        Me.DetailCell5.Weight = 0.21115682216682327R
        '
        'DetailCell6
        '
        Me.DetailCell6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795264))})
        Me.DetailCell6.Dpi = 254.0!
        Me.DetailCell6.Name = CallerVerifier.GetString2(-1144178212)
        Me.DetailCell6.Text = CallerVerifier.GetString2(-1144178212)
        Me.DetailCell6.Weight = 0.2792545514423337R
        '
        'DetailCell7
        '
        Me.DetailCell7.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144795267))})
        Me.DetailCell7.Dpi = 254.0!
        Me.DetailCell7.Name = CallerVerifier.GetString2(-1144192656)
        Me.DetailCell7.Text = CallerVerifier.GetString2(-1144192656)
        Me.DetailCell7.Weight = 0.27621986970129325R
        '
        'DetailCell8
        '
        Me.DetailCell8.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144922631), CallerVerifier.GetString2(-1144795367))})
        Me.DetailCell8.Dpi = 254.0!
        Me.DetailCell8.Name = CallerVerifier.GetString2(-1144795372)
        Me.DetailCell8.StylePriority.UseTextAlignment = False
        Me.DetailCell8.Text = CallerVerifier.GetString2(-1144795372)
        Me.DetailCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell8.Weight = 0.18918643831402698R
        '
        'DetailCell9
        '
        Me.DetailCell9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144922706), CallerVerifier.GetString2(-1144795367))})
        Me.DetailCell9.Dpi = 254.0!
        Me.DetailCell9.Name = CallerVerifier.GetString2(-1144011333)
        Me.DetailCell9.StylePriority.UseTextAlignment = False
        Me.DetailCell9.Text = CallerVerifier.GetString2(-1144011333)
        Me.DetailCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell9.Weight = 0.24614654832049523R
        '
        'DetailCell10
        '
        Me.DetailCell10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144922779), CallerVerifier.GetString2(-1144795367))})
        Me.DetailCell10.Dpi = 254.0!
        Me.DetailCell10.Name = CallerVerifier.GetString2(-1144795029)
        Me.DetailCell10.StylePriority.UseTextAlignment = False
        Me.DetailCell10.Text = CallerVerifier.GetString2(-1144795029)
        Me.DetailCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.DetailCell10.Weight = 0.2698866248289657R
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 48.0!
        Me.TopMargin.Name = CallerVerifier.GetString2(-1144179997)
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 76.41669!
        Me.BottomMargin.Name = CallerVerifier.GetString2(-1144179981)
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.TitleLabel})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 127.0!
        Me.ReportHeader.Name = CallerVerifier.GetString2(-1144180032)
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(847.99!, 1.458365!)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1144178889)
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(914.1346!, 100.5416!)
        Me.TitleLabel.StylePriority.UseFont = False
        Me.TitleLabel.StylePriority.UseTextAlignment = False
        Me.TitleLabel.Text = CallerVerifier.GetString2(-1144922818)
        Me.TitleLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'ReportFooter
        '
        Me.ReportFooter.Dpi = 254.0!
        Me.ReportFooter.HeightF = 21.16667!
        Me.ReportFooter.Name = CallerVerifier.GetString2(-1144179827)
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.HeaderTable})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 134.9375!
        Me.PageHeader.Name = CallerVerifier.GetString2(-1144376896)
        '
        'HeaderTable
        '
        Me.HeaderTable.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.HeaderTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.HeaderTable.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.HeaderTable.Dpi = 254.0!
        Me.HeaderTable.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 12.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderTable.LocationFloat = New DevExpress.Utils.PointFloat(2.645833!, 0.0!)
        Me.HeaderTable.Name = CallerVerifier.GetString2(-1144192710)
        Me.HeaderTable.Rows.AddRange(New DevExpress.XtraReports.UI.XRTableRow() {Me.HeaderRow})
        Me.HeaderTable.SizeF = New System.Drawing.SizeF(2845.354!, 134.9375!)
        Me.HeaderTable.StylePriority.UseBackColor = False
        Me.HeaderTable.StylePriority.UseBorders = False
        Me.HeaderTable.StylePriority.UseFont = False
        Me.HeaderTable.StylePriority.UseTextAlignment = False
        Me.HeaderTable.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'HeaderRow
        '
        Me.HeaderRow.Cells.AddRange(New DevExpress.XtraReports.UI.XRTableCell() {Me.HeaderNumberCell, Me.HeaderCell1, Me.HeaderCell2, Me.HeaderCell3, Me.HeaderCell4, Me.HeaderCell5, Me.HeaderCell6, Me.HeaderCell7, Me.HeaderCell8, Me.HeaderCell9, Me.HeaderCell10})
        Me.HeaderRow.Dpi = 254.0!
        Me.HeaderRow.Name = CallerVerifier.GetString2(-1144178681)
        Me.HeaderRow.Weight = 1.0R
        '
        'HeaderNumberCell
        '
        Me.HeaderNumberCell.CanGrow = False
        Me.HeaderNumberCell.Dpi = 254.0!
        Me.HeaderNumberCell.Name = CallerVerifier.GetString2(-1144192269)
        Me.HeaderNumberCell.Text = CallerVerifier.GetString2(-1144376843)
        Me.HeaderNumberCell.Weight = 0.11508333703873813R
        '
        'HeaderCell1
        '
        Me.HeaderCell1.CanGrow = False
        Me.HeaderCell1.Dpi = 254.0!
        Me.HeaderCell1.Name = CallerVerifier.GetString2(-1144192743)
        Me.HeaderCell1.Text = CallerVerifier.GetString2(-1144246835)
        Me.HeaderCell1.Weight = 0.19222934393940228R
        '
        'HeaderCell2
        '
        Me.HeaderCell2.CanGrow = False
        Me.HeaderCell2.Dpi = 254.0!
        Me.HeaderCell2.Name = CallerVerifier.GetString2(-1144178300)
        Me.HeaderCell2.Text = CallerVerifier.GetString2(-1144250686)
        Me.HeaderCell2.Weight = 0.806449494556569R
        '
        'HeaderCell3
        '
        Me.HeaderCell3.CanGrow = False
        Me.HeaderCell3.Dpi = 254.0!
        Me.HeaderCell3.Name = CallerVerifier.GetString2(-1144178307)
        Me.HeaderCell3.StylePriority.UseTextAlignment = False
        Me.HeaderCell3.Text = CallerVerifier.GetString2(-1144242360)
        Me.HeaderCell3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell3.Weight = 0.2193353647066918R
        '
        'HeaderCell5
        '
        Me.HeaderCell5.CanGrow = False
        Me.HeaderCell5.Dpi = 254.0!
        Me.HeaderCell5.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell5.Name = CallerVerifier.GetString2(-1144192560)
        Me.HeaderCell5.StylePriority.UseFont = False
        Me.HeaderCell5.StylePriority.UseTextAlignment = False
        Me.HeaderCell5.Text = CallerVerifier.GetString2(-1144891563)
        Me.HeaderCell5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell5.Weight = 0.2102014112116287R
        '
        'HeaderCell6
        '
        Me.HeaderCell6.CanGrow = False
        Me.HeaderCell6.Dpi = 254.0!
        Me.HeaderCell6.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell6.Name = CallerVerifier.GetString2(-1144192274)
        Me.HeaderCell6.StylePriority.UseFont = False
        Me.HeaderCell6.StylePriority.UseTextAlignment = False
        Me.HeaderCell6.Text = CallerVerifier.GetString2(-1144794664)
        Me.HeaderCell6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell6.Weight = 0.27799080531561987R
        '
        'HeaderCell7
        '
        Me.HeaderCell7.CanGrow = False
        Me.HeaderCell7.Dpi = 254.0!
        Me.HeaderCell7.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell7.Name = CallerVerifier.GetString2(-1144177834)
        Me.HeaderCell7.StylePriority.UseFont = False
        Me.HeaderCell7.StylePriority.UseTextAlignment = False
        Me.HeaderCell7.Text = CallerVerifier.GetString2(-1144794737)
        Me.HeaderCell7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell7.Weight = 0.2749701022491823R
        '
        'HeaderCell8
        '
        Me.HeaderCell8.CanGrow = False
        Me.HeaderCell8.Dpi = 254.0!
        Me.HeaderCell8.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell8.Name = CallerVerifier.GetString2(-1144192610)
        Me.HeaderCell8.StylePriority.UseFont = False
        Me.HeaderCell8.StylePriority.UseTextAlignment = False
        Me.HeaderCell8.Text = CallerVerifier.GetString2(-1144863881)
        Me.HeaderCell8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell8.Weight = 0.18833039500383078R
        '
        'HeaderCell9
        '
        Me.HeaderCell9.CanGrow = False
        Me.HeaderCell9.Dpi = 254.0!
        Me.HeaderCell9.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell9.Name = CallerVerifier.GetString2(-1144177501)
        Me.HeaderCell9.StylePriority.UseFont = False
        Me.HeaderCell9.StylePriority.UseTextAlignment = False
        Me.HeaderCell9.Text = CallerVerifier.GetString2(-1144922863)
        Me.HeaderCell9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell9.Weight = 0.24503249148191975R
        '
        'HeaderCell10
        '
        Me.HeaderCell10.CanGrow = False
        Me.HeaderCell10.Dpi = 254.0!
        Me.HeaderCell10.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144180417), 10.0!, System.Drawing.FontStyle.Bold)
        Me.HeaderCell10.Name = CallerVerifier.GetString2(-1144178667)
        Me.HeaderCell10.StylePriority.UseFont = False
        Me.HeaderCell10.StylePriority.UseTextAlignment = False
        Me.HeaderCell10.Text = CallerVerifier.GetString2(-1144922408)
        Me.HeaderCell10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.HeaderCell10.Weight = 0.26866565020927774R
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageInfo})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 79.375!
        Me.PageFooter.Name = CallerVerifier.GetString2(-1144178046)
        '
        'PageInfo
        '
        Me.PageInfo.Dpi = 254.0!
        Me.PageInfo.Format = CallerVerifier.GetString2(-1144178031)
        Me.PageInfo.LocationFloat = New DevExpress.Utils.PointFloat(2452.688!, 14.47586!)
        Me.PageInfo.Name = CallerVerifier.GetString2(-1144178098)
        Me.PageInfo.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageInfo.SizeF = New System.Drawing.SizeF(301.6238!, 39.89915!)
        Me.PageInfo.StylePriority.UseTextAlignment = False
        Me.PageInfo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'HeaderCell4
        '
        Me.HeaderCell4.CanGrow = False
        Me.HeaderCell4.Dpi = 254.0!
        Me.HeaderCell4.Name = CallerVerifier.GetString2(-1144178225)
        Me.HeaderCell4.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))
        Me.HeaderCell4.Weight = 0.29949908543327874R
        '
        'DetailCell4
        '
        Me.DetailCell4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(CallerVerifier.GetString2(-1144180353), Nothing, CallerVerifier.GetString2(-1144925375))})
        Me.DetailCell4.Dpi = 254.0!
        Me.DetailCell4.Name = CallerVerifier.GetString2(-1144177743)
        Me.DetailCell4.Text = CallerVerifier.GetString2(-1144177743)
        Me.DetailCell4.Weight = 0.3008606862286759R
        '
        'ListingReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ReportHeader, Me.ReportFooter, Me.PageHeader, Me.PageFooter})
        Me.DataSourceSchema = resources.GetString(CallerVerifier.GetString2(-1144177212))
        Me.DisplayName = CallerVerifier.GetString2(-1144794371)
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(64, 58, 48, 76)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = CallerVerifier.GetString2(-1144177252)
        CType(Me.DetailTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents DetailTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents DetailRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents RowNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents HeaderTable As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents HeaderRow As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents HeaderNumberCell As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell5 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell6 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell7 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell8 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell9 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageInfo As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell10 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents DetailCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents HeaderCell4 As DevExpress.XtraReports.UI.XRTableCell
End Class
