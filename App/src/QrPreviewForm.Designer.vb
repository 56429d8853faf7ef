<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class QrPreviewForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim QrCodeGenerator1 As DevExpress.XtraPrinting.BarCode.QRCodeGenerator = New DevExpress.XtraPrinting.BarCode.QRCodeGenerator()
        Me.Manager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.OpenExternalItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ActionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportImageItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NewWindowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PictureEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.PictureRepository = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.QrCodeControl = New DevExpress.XtraEditors.BarCodeControl()
        Me.ImagePreview = New DevExpress.XtraEditors.PictureEdit()
        Me.UrlEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.WebView = New Microsoft.Web.WebView2.WinForms.WebView2()
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagePreview.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Manager
        '
        Me.Manager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.HiddenBar, Me.MainMenuBar, Me.StatusBar})
        Me.Manager.DockControls.Add(Me.TopDock)
        Me.Manager.DockControls.Add(Me.BottomDock)
        Me.Manager.DockControls.Add(Me.LeftDock)
        Me.Manager.DockControls.Add(Me.RightDock)
        Me.Manager.Form = Me
        Me.Manager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OpenExternalItem, Me.PictureEditItem, Me.ActionItem, Me.ExportImageItem, Me.NewWindowItem, Me.SaveItem})
        Me.Manager.MainMenu = Me.MainMenuBar
        Me.Manager.MaxItemId = 6
        Me.Manager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PictureRepository})
        Me.Manager.StatusBar = Me.StatusBar
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = "Custom 3"
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 1
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.HiddenBar.Text = "Custom 3"
        Me.HiddenBar.Visible = False
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenExternalItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ActionItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportImageItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NewWindowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem)})
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'OpenExternalItem
        '
        Me.OpenExternalItem.Caption = "Refresh"
        Me.OpenExternalItem.Id = 0
        Me.OpenExternalItem.ImageOptions.Image = ImageResources.LoadBitmap073()
        Me.OpenExternalItem.Name = "OpenExternalItem"
        Me.OpenExternalItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.OpenExternalItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ActionItem
        '
        Me.ActionItem.Caption = "Simpan"
        Me.ActionItem.Id = 2
        Me.ActionItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ActionItem.Name = "ActionItem"
        Me.ActionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportImageItem
        '
        Me.ExportImageItem.Caption = "Browser"
        Me.ExportImageItem.Id = 3
        Me.ExportImageItem.ImageOptions.Image = ImageResources.LoadBitmap096()
        Me.ExportImageItem.Name = "ExportImageItem"
        Me.ExportImageItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NewWindowItem
        '
        Me.NewWindowItem.Caption = "SetMite"
        Me.NewWindowItem.Id = 4
        Me.NewWindowItem.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.NewWindowItem.Name = "NewWindowItem"
        Me.NewWindowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Save QR"
        Me.SaveItem.Id = 5
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap1182()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        Me.StatusBar.Visible = False
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.Manager
        Me.TopDock.Size = New System.Drawing.Size(958, 45)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 673)
        Me.BottomDock.Manager = Me.Manager
        Me.BottomDock.Size = New System.Drawing.Size(958, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 45)
        Me.LeftDock.Manager = Me.Manager
        Me.LeftDock.Size = New System.Drawing.Size(0, 628)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(958, 45)
        Me.RightDock.Manager = Me.Manager
        Me.RightDock.Size = New System.Drawing.Size(0, 628)
        '
        'PictureEditItem
        '
        Me.PictureEditItem.Caption = "PictureEditItem"
        Me.PictureEditItem.Edit = Me.PictureRepository
        Me.PictureEditItem.Id = 1
        Me.PictureEditItem.Name = "PictureEditItem"
        '
        'PictureRepository
        '
        Me.PictureRepository.Name = "PictureRepository"
        '
        'QrCodeControl
        '
        Me.QrCodeControl.AutoModule = True
        Me.QrCodeControl.HorizontalAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.QrCodeControl.HorizontalTextAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.QrCodeControl.Location = New System.Drawing.Point(0, 51)
        Me.QrCodeControl.Name = "QrCodeControl"
        Me.QrCodeControl.Padding = New System.Windows.Forms.Padding(10, 2, 10, 0)
        Me.QrCodeControl.Size = New System.Drawing.Size(191, 172)
        QrCodeGenerator1.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.[Byte]
        QrCodeGenerator1.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.Q
        QrCodeGenerator1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version10
        Me.QrCodeControl.Symbology = QrCodeGenerator1
        Me.QrCodeControl.TabIndex = 7
        Me.QrCodeControl.VerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.QrCodeControl.VerticalTextAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'ImagePreview
        '
        Me.ImagePreview.Location = New System.Drawing.Point(276, 126)
        Me.ImagePreview.MenuManager = Me.Manager
        Me.ImagePreview.Name = "ImagePreview"
        Me.ImagePreview.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.ImagePreview.Size = New System.Drawing.Size(126, 97)
        Me.ImagePreview.TabIndex = 283
        Me.ImagePreview.Visible = False
        '
        'UrlEdit
        '
        Me.UrlEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UrlEdit.EditValue = "HyperLink"
        Me.UrlEdit.Location = New System.Drawing.Point(193, 51)
        Me.UrlEdit.Name = "UrlEdit"
        Me.UrlEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.UrlEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.[Near]
        Me.UrlEdit.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.UrlEdit.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.UrlEdit.Properties.AutoHeight = False
        Me.UrlEdit.Properties.ReadOnly = True
        Me.UrlEdit.Size = New System.Drawing.Size(753, 53)
        Me.UrlEdit.TabIndex = 288
        Me.UrlEdit.Visible = False
        '
        'InfoLabel
        '
        Me.InfoLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.InfoLabel.Appearance.Options.UseForeColor = True
        Me.InfoLabel.Appearance.Options.UseTextOptions = True
        Me.InfoLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.InfoLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.InfoLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoLabel.Location = New System.Drawing.Point(193, 110)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(753, 47)
        Me.InfoLabel.TabIndex = 540
        Me.InfoLabel.Tag = ""
        Me.InfoLabel.Text = "HyperLink"
        '
        'SourceMemo
        '
        Me.SourceMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceMemo.Location = New System.Drawing.Point(193, 51)
        Me.SourceMemo.Name = "SourceMemo"
        Me.SourceMemo.Size = New System.Drawing.Size(753, 172)
        Me.SourceMemo.TabIndex = 545
        '
        'WebView
        '
        Me.WebView.AllowExternalDrop = True
        Me.WebView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebView.CreationProperties = Nothing
        Me.WebView.DefaultBackgroundColor = System.Drawing.Color.White
        Me.WebView.Location = New System.Drawing.Point(0, 229)
        Me.WebView.Name = "WebView"
        Me.WebView.Size = New System.Drawing.Size(958, 438)
        Me.WebView.TabIndex = 550
        Me.WebView.ZoomFactor = 1R
        '
        'QrPreviewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 693)
        Me.Controls.Add(Me.WebView)
        Me.Controls.Add(Me.SourceMemo)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.UrlEdit)
        Me.Controls.Add(Me.ImagePreview)
        Me.Controls.Add(Me.QrCodeControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "QrPreviewForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Browser"
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePreview.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Manager As DevExpress.XtraBars.BarManager
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents OpenExternalItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PictureEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents PictureRepository As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents QrCodeControl As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents ImagePreview As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents UrlEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ActionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportImageItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NewWindowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents WebView As Microsoft.Web.WebView2.WinForms.WebView2
End Class
