<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LandscapeReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport özel durumu olan XtraReport1 sınıfına ait bir simge şablonu sağlayan tasarımcı tarafından gereklidir
    'Bu prosedürü değiştirmek için Tasarımcıyı kullanın.  Kod düzenleyicisini kullanarak değiştirmeyin.
    Private components As System.ComponentModel.IContainer

    'Windows Yazıcı Tasarımcısı için gerekli
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOT: Aşağıdaki yordam, Windows Yazıcı Tasarımcısı için gereklidir
    'Yordamı değiştirmek için Windows Yazıcı Tasarımcısı'nı kullanın. 
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DetailBand = New DevExpress.XtraReports.UI.DetailBand()
        Me.PictureBox = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.TopMarginBand = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMarginBand = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.TitleLabel = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageNumberLabel = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DetailBand
        '
        Me.DetailBand.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.PageNumberLabel, Me.TitleLabel, Me.PictureBox})
        Me.DetailBand.Dpi = 254.0!
        Me.DetailBand.HeightF = 1955.625!
        Me.DetailBand.Name = "Detail"
        Me.DetailBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.DetailBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PictureBox
        '
        Me.PictureBox.Dpi = 254.0!
        Me.PictureBox.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 55.5625!)
        Me.PictureBox.Name = "XrPictureBox1"
        Me.PictureBox.SizeF = New System.Drawing.SizeF(2863.0!, 1900.063!)
        Me.PictureBox.Sizing = DevExpress.XtraPrinting.ImageSizeMode.Squeeze
        '
        'TopMarginBand
        '
        Me.TopMarginBand.Dpi = 254.0!
        Me.TopMarginBand.HeightF = 25.0625!
        Me.TopMarginBand.Name = "TopMargin"
        Me.TopMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMarginBand
        '
        Me.BottomMarginBand.Dpi = 254.0!
        Me.BottomMarginBand.HeightF = 41.0!
        Me.BottomMarginBand.Name = "BottomMargin"
        Me.BottomMarginBand.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMarginBand.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'TitleLabel
        '
        Me.TitleLabel.Dpi = 254.0!
        Me.TitleLabel.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 7.9375!)
        Me.TitleLabel.Multiline = True
        Me.TitleLabel.Name = "XrHederBir"
        Me.TitleLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 96.0!)
        Me.TitleLabel.SizeF = New System.Drawing.SizeF(2280.708!, 47.625!)
        '
        'PageNumberLabel
        '
        Me.PageNumberLabel.Dpi = 254.0!
        Me.PageNumberLabel.ExpressionBindings.AddRange(New DevExpress.XtraReports.UI.ExpressionBinding() {New DevExpress.XtraReports.UI.ExpressionBinding("BeforePrint", "Text", "'SERGİ PAZARI SATIŞ KİTAPÇIĞIDIR.' +  Environment.NewLine + DateTime.No" &
            "w.ToString( ""dd/MM/yyyy"" )")})
        Me.PageNumberLabel.LocationFloat = New DevExpress.Utils.PointFloat(2355.0!, 7.9375!)
        Me.PageNumberLabel.Multiline = True
        Me.PageNumberLabel.Name = "XrHederIki"
        Me.PageNumberLabel.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.PageNumberLabel.SizeF = New System.Drawing.SizeF(508.0002!, 47.625!)
        Me.PageNumberLabel.StylePriority.UseTextAlignment = False
        Me.PageNumberLabel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.PageNumberLabel.TextFormatString = "{0}"
        '
        'LandscapeReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBand, Me.TopMarginBand, Me.BottomMarginBand})
        Me.DisplayName = "ajl"
        Me.Dpi = 254.0!
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(51, 56, 25, 41)
        Me.PageHeight = 2100
        Me.PageWidth = 2970
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 31.75!
        Me.Version = "19.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents DetailBand As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMarginBand As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMarginBand As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents PictureBox As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents PageNumberLabel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents TitleLabel As DevExpress.XtraReports.UI.XRLabel
End Class
