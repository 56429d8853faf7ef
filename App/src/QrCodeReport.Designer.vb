<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class QrCodeReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport designer
    'It can be modified using the XtraReport designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim qrCodeGenerator1 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.xrBarCodeCard = New DevExpress.XtraReports.UI.XRBarCode()
        Me.CardNoParameter = New DevExpress.XtraReports.Parameters.Parameter()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.xrBarCodeCard})
        Me.Detail.HeightF = 416.6667!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xrBarCodeCard
        '
        Me.xrBarCodeCard.Alignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        Me.xrBarCodeCard.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom
        Me.xrBarCodeCard.AutoModule = True
        Me.xrBarCodeCard.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {(New DevExpress.XtraReports.UI.XRBinding(Me.CardNoParameter, "Tag", System.String.Empty))})
        Me.xrBarCodeCard.LocationFloat = New DevExpress.Utils.PointFloat(134.375!, 0.0!)
        Me.xrBarCodeCard.Name = "xrBarCodeCard"
        Me.xrBarCodeCard.Padding = New DevExpress.XtraPrinting.PaddingInfo(10, 10, 0, 0, 100.0!)
        Me.xrBarCodeCard.ShowText = False
        Me.xrBarCodeCard.SizeF = New System.Drawing.SizeF(479.6337!, 416.6667!)
        Me.xrBarCodeCard.StylePriority.UseTextAlignment = False
        qrCodeGenerator1.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        qrCodeGenerator1.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.Q
        qrCodeGenerator1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version8
        Me.xrBarCodeCard.Symbology = qrCodeGenerator1
        Me.xrBarCodeCard.Text = "xrBarCodeCard"
        Me.xrBarCodeCard.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'CardNoParameter
        '
        Me.CardNoParameter.Description = "cardNo"
        Me.CardNoParameter.Name = "CardNoParameter"
        Me.CardNoParameter.Visible = False
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 29.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 34.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'xtraReportMatch
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin})
        Me.DisplayName = "xtraReportMatch"
        Me.Margins = New System.Drawing.Printing.Margins(53, 91, 29, 34)
        Me.Parameters.AddRange(New DevExpress.XtraReports.Parameters.Parameter() {Me.CardNoParameter})
        Me.RequestParameters = False
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "22.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents xrBarCodeCard As DevExpress.XtraReports.UI.XRBarCode
    Friend WithEvents CardNoParameter As DevExpress.XtraReports.Parameters.Parameter

End Class
