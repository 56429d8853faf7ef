<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageSourceForm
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
        Me.BrowserControl = New System.Windows.Forms.WebBrowser()
        Me.ItemManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.AddressItem = New DevExpress.XtraBars.BarEditItem()
        Me.PictureRepository = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.QrCodeControl = New DevExpress.XtraEditors.BarCodeControl()
        Me.PreviewPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.UrlEdit = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.UrlLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.NewWindowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveHtmlItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BrowserControl
        '
        Me.BrowserControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.BrowserControl.Location = New System.Drawing.Point(0, 229)
        Me.BrowserControl.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BrowserControl.Name = "BrowserControl"
        Me.BrowserControl.Size = New System.Drawing.Size(958, 503)
        Me.BrowserControl.TabIndex = 2
        '
        'ItemManager
        '
        Me.ItemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.MainMenuBar, Me.StatusBar})
        Me.ItemManager.DockControls.Add(Me.TopDock)
        Me.ItemManager.DockControls.Add(Me.BottomDock)
        Me.ItemManager.DockControls.Add(Me.LeftDock)
        Me.ItemManager.DockControls.Add(Me.RightDock)
        Me.ItemManager.Form = Me
        Me.ItemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ReloadItem, Me.AddressItem, Me.PrintItem, Me.ExportItem, Me.NewWindowItem, Me.SaveHtmlItem})
        Me.ItemManager.MainMenu = Me.MainMenuBar
        Me.ItemManager.MaxItemId = 6
        Me.ItemManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PictureRepository})
        Me.ItemManager.StatusBar = Me.StatusBar
        '
        'TopBar
        '
        Me.TopBar.BarName = "Tools"
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 1
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.Text = "Tools"
        Me.TopBar.Visible = False
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NewWindowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveHtmlItem)})
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Demo Webpage"
        Me.ReloadItem.Id = 0
        Me.ReloadItem.ImageOptions.Image = ImageResources.LoadBitmap073()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ReloadItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Print Button"
        Me.PrintItem.Id = 2
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Create Email Template"
        Me.ExportItem.Id = 3
        Me.ExportItem.ImageOptions.Image = ImageResources.LoadBitmap096()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.TopDock.Manager = Me.ItemManager
        Me.TopDock.Size = New System.Drawing.Size(958, 45)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 732)
        Me.BottomDock.Manager = Me.ItemManager
        Me.BottomDock.Size = New System.Drawing.Size(958, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 45)
        Me.LeftDock.Manager = Me.ItemManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 687)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(958, 45)
        Me.RightDock.Manager = Me.ItemManager
        Me.RightDock.Size = New System.Drawing.Size(0, 687)
        '
        'AddressItem
        '
        Me.AddressItem.Caption = "AddressItem"
        Me.AddressItem.Edit = Me.PictureRepository
        Me.AddressItem.Id = 1
        Me.AddressItem.Name = "AddressItem"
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
        QrCodeGenerator1.CompactionMode = DevExpress.XtraPrinting.BarCode.QRCodeCompactionMode.Byte
        QrCodeGenerator1.ErrorCorrectionLevel = DevExpress.XtraPrinting.BarCode.QRCodeErrorCorrectionLevel.H
        QrCodeGenerator1.Version = DevExpress.XtraPrinting.BarCode.QRCodeVersion.Version10
        Me.QrCodeControl.Symbology = QrCodeGenerator1
        Me.QrCodeControl.TabIndex = 7
        Me.QrCodeControl.VerticalAlignment = DevExpress.Utils.VertAlignment.Center
        Me.QrCodeControl.VerticalTextAlignment = DevExpress.Utils.VertAlignment.Center
        '
        'PreviewPicture
        '
        Me.PreviewPicture.Location = New System.Drawing.Point(276, 126)
        Me.PreviewPicture.MenuManager = Me.ItemManager
        Me.PreviewPicture.Name = "PreviewPicture"
        Me.PreviewPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PreviewPicture.Size = New System.Drawing.Size(126, 97)
        Me.PreviewPicture.TabIndex = 283
        Me.PreviewPicture.Visible = False
        '
        'UrlEdit
        '
        Me.UrlEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UrlEdit.EditValue = ""
        Me.UrlEdit.Location = New System.Drawing.Point(193, 51)
        Me.UrlEdit.Name = "UrlEdit"
        Me.UrlEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.UrlEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.UrlEdit.Properties.Appearance.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.UrlEdit.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.UrlEdit.Properties.AutoHeight = False
        Me.UrlEdit.Properties.ReadOnly = True
        Me.UrlEdit.Size = New System.Drawing.Size(753, 53)
        Me.UrlEdit.TabIndex = 288
        Me.UrlEdit.Visible = False
        '
        'UrlLabel
        '
        Me.UrlLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UrlLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UrlLabel.Appearance.Options.UseForeColor = True
        Me.UrlLabel.Appearance.Options.UseTextOptions = True
        Me.UrlLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UrlLabel.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.UrlLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.UrlLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UrlLabel.Location = New System.Drawing.Point(193, 110)
        Me.UrlLabel.Name = "UrlLabel"
        Me.UrlLabel.Size = New System.Drawing.Size(753, 47)
        Me.UrlLabel.TabIndex = 540
        Me.UrlLabel.Tag = ""
        Me.UrlLabel.Text = ""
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
        'NewWindowItem
        '
        Me.NewWindowItem.Caption = "Open"
        Me.NewWindowItem.Id = 4
        Me.NewWindowItem.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.NewWindowItem.Name = "NewWindowItem"
        Me.NewWindowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveHtmlItem
        '
        Me.SaveHtmlItem.Caption = "Save"
        Me.SaveHtmlItem.Id = 5
        Me.SaveHtmlItem.ImageOptions.Image = ImageResources.GetBitmap1182()
        Me.SaveHtmlItem.Name = "SaveHtmlItem"
        Me.SaveHtmlItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PageSourceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 752)
        Me.Controls.Add(Me.SourceMemo)
        Me.Controls.Add(Me.UrlLabel)
        Me.Controls.Add(Me.UrlEdit)
        Me.Controls.Add(Me.PreviewPicture)
        Me.Controls.Add(Me.QrCodeControl)
        Me.Controls.Add(Me.BrowserControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "PageSourceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email Template Editor"
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UrlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BrowserControl As WebBrowser

    Friend WithEvents ItemManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents AddressItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents PictureRepository As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents QrCodeControl As DevExpress.XtraEditors.BarCodeControl
    Friend WithEvents PreviewPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents UrlEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents UrlLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NewWindowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveHtmlItem As DevExpress.XtraBars.BarButtonItem
End Class
