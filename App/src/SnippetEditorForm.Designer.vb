<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SnippetEditorForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SnippetEditorForm))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.HeaderStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.TitleEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.SourceComboItem = New DevExpress.XtraBars.BarEditItem()
        Me.SourceComboEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.FileSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.LoadTextItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.InfoStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PathEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.MemoEditor = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.CountStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataBar = New DevExpress.XtraBars.Bar()
        Me.DataStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.DataMemoEditor = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.FilesBar = New DevExpress.XtraBars.Bar()
        Me.FileStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FileEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.FileMemoEditor = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.NoteEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.PreviewTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.PreviewBrowser = New System.Windows.Forms.WebBrowser()
        Me.MemoTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ContentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TextTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.TextMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FilesTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.FilesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FileList = New DevExpress.XtraEditors.ImageListBoxControl()
        Me.ButtonPanel = New DevExpress.XtraEditors.PanelControl()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Images = New DevExpress.Utils.ImageCollection(Me.components)
        Me.SaveDialog = New System.Windows.Forms.OpenFileDialog()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataMemoEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileMemoEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.PreviewTabPage.SuspendLayout()
        Me.MemoTabPage.SuspendLayout()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TextTabPage.SuspendLayout()
        CType(Me.TextMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilesTabPage.SuspendLayout()
        CType(Me.FilesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilesGroup.SuspendLayout()
        CType(Me.FileList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        CType(Me.Images, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.AllowQuickCustomization = False
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ActionBar, Me.MainMenuBar, Me.StatusBar, Me.InfoBar, Me.DataBar, Me.FilesBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButton, Me.CloseButton, Me.TitleEditItem, Me.PathEditItem, Me.DataEditItem, Me.FileEditItem, Me.InfoStaticItem, Me.DataStaticItem, Me.FileStaticItem, Me.HeaderStaticItem, Me.FileSubMenu, Me.LoadTextItem, Me.SourceComboItem, Me.CountStaticItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 16
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TitleEditor, Me.NoteEditor, Me.MemoEditor, Me.DataMemoEditor, Me.FileMemoEditor, Me.SourceComboEditor})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'ActionBar
        '
        Me.ActionBar.BarName = "Araçlar"
        Me.ActionBar.DockCol = 0
        Me.ActionBar.DockRow = 4
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HeaderStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.TitleEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SourceComboItem)})
        Me.ActionBar.Text = "Araçlar"
        '
        'HeaderStaticItem
        '
        Me.HeaderStaticItem.Caption = "Dosya Yolu : "
        Me.HeaderStaticItem.Id = 10
        Me.HeaderStaticItem.Name = "HeaderStaticItem"
        '
        'TitleEditItem
        '
        Me.TitleEditItem.Caption = "Kayıt Klasörü : "
        Me.TitleEditItem.Edit = Me.TitleEditor
        Me.TitleEditItem.EditWidth = 465
        Me.TitleEditItem.Id = 2
        Me.TitleEditItem.Name = "TitleEditItem"
        '
        'TitleEditor
        '
        Me.TitleEditor.AutoHeight = False
        Me.TitleEditor.Name = "TitleEditor"
        '
        'SourceComboItem
        '
        Me.SourceComboItem.Caption = "Raporlama : "
        Me.SourceComboItem.Edit = Me.SourceComboEditor
        Me.SourceComboItem.EditWidth = 150
        Me.SourceComboItem.Id = 14
        Me.SourceComboItem.ItemAppearance.Normal.BackColor = System.Drawing.Color.MistyRose
        Me.SourceComboItem.ItemAppearance.Normal.Options.UseBackColor = True
        Me.SourceComboItem.Name = "SourceComboItem"
        Me.SourceComboItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'SourceComboEditor
        '
        Me.SourceComboEditor.AutoHeight = False
        Me.SourceComboEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceComboEditor.Name = "SourceComboEditor"
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Menü"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileSubMenu)})
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Menü"
        '
        'FileSubMenu
        '
        Me.FileSubMenu.Caption = "İşlemler"
        Me.FileSubMenu.Id = 12
        Me.FileSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LoadTextItem)})
        Me.FileSubMenu.Name = "FileSubMenu"
        '
        'LoadTextItem
        '
        Me.LoadTextItem.Caption = "Dosya Aç"
        Me.LoadTextItem.Id = 13
        Me.LoadTextItem.Name = "LoadTextItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Durum Çubuğu"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Durum Çubuğu"
        '
        'SaveButton
        '
        Me.SaveButton.Caption = "TAMAM"
        Me.SaveButton.Id = 0
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap102()
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseButton
        '
        Me.CloseButton.Caption = "KAPAT"
        Me.CloseButton.Id = 1
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoBar
        '
        Me.InfoBar.BarName = "Custom 1"
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 1
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InfoStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PathEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CountStaticItem)})
        Me.InfoBar.Text = "Custom 1"
        '
        'InfoStaticItem
        '
        Me.InfoStaticItem.Caption = "Konu : "
        Me.InfoStaticItem.Id = 7
        Me.InfoStaticItem.Name = "InfoStaticItem"
        '
        'PathEditItem
        '
        Me.PathEditItem.Caption = "Dosya İçeriği : "
        Me.PathEditItem.Edit = Me.MemoEditor
        Me.PathEditItem.EditWidth = 460
        Me.PathEditItem.Id = 4
        Me.PathEditItem.Name = "PathEditItem"
        '
        'MemoEditor
        '
        Me.MemoEditor.AutoHeight = False
        Me.MemoEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MemoEditor.Name = "MemoEditor"
        Me.MemoEditor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MemoEditor.ShowIcon = False
        '
        'CountStaticItem
        '
        Me.CountStaticItem.Caption = "Yeni Mail Adresine Gönderilecek"
        Me.CountStaticItem.Id = 15
        Me.CountStaticItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.CountStaticItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountStaticItem.Name = "CountStaticItem"
        '
        'DataBar
        '
        Me.DataBar.BarName = "Custom 2"
        Me.DataBar.DockCol = 0
        Me.DataBar.DockRow = 2
        Me.DataBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DataBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DataStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DataEditItem)})
        Me.DataBar.Text = "Custom 2"
        '
        'DataStaticItem
        '
        Me.DataStaticItem.Caption = "Dosya Adı : "
        Me.DataStaticItem.Id = 8
        Me.DataStaticItem.Name = "DataStaticItem"
        '
        'DataEditItem
        '
        Me.DataEditItem.Caption = "Konu : "
        Me.DataEditItem.Edit = Me.DataMemoEditor
        Me.DataEditItem.EditWidth = 465
        Me.DataEditItem.Id = 5
        Me.DataEditItem.Name = "DataEditItem"
        '
        'DataMemoEditor
        '
        Me.DataMemoEditor.AutoHeight = False
        Me.DataMemoEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DataMemoEditor.Name = "DataMemoEditor"
        Me.DataMemoEditor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataMemoEditor.ShowIcon = False
        '
        'FilesBar
        '
        Me.FilesBar.BarName = "Custom 3"
        Me.FilesBar.DockCol = 0
        Me.FilesBar.DockRow = 3
        Me.FilesBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FilesBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FileEditItem)})
        Me.FilesBar.Text = "Custom 3"
        '
        'FileStaticItem
        '
        Me.FileStaticItem.Caption = "Hesap : "
        Me.FileStaticItem.Id = 9
        Me.FileStaticItem.Name = "FileStaticItem"
        '
        'FileEditItem
        '
        Me.FileEditItem.Caption = "Bağlı Evrak : "
        Me.FileEditItem.Edit = Me.FileMemoEditor
        Me.FileEditItem.EditWidth = 450
        Me.FileEditItem.Id = 6
        Me.FileEditItem.Name = "FileEditItem"
        '
        'FileMemoEditor
        '
        Me.FileMemoEditor.AutoHeight = False
        Me.FileMemoEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FileMemoEditor.Name = "FileMemoEditor"
        Me.FileMemoEditor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FileMemoEditor.ShowIcon = False
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(885, 104)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 632)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(885, 34)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 104)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 528)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(885, 104)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 528)
        '
        'NoteEditor
        '
        Me.NoteEditor.AutoHeight = False
        Me.NoteEditor.Name = "NoteEditor"
        '
        'TabControl
        '
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.Location = New System.Drawing.Point(0, 104)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.PreviewTabPage
        Me.TabControl.Size = New System.Drawing.Size(885, 528)
        Me.TabControl.TabIndex = 4
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PreviewTabPage, Me.MemoTabPage, Me.TextTabPage, Me.FilesTabPage})
        '
        'PreviewTabPage
        '
        Me.PreviewTabPage.Controls.Add(Me.PreviewBrowser)
        Me.PreviewTabPage.Name = "PreviewTabPage"
        Me.PreviewTabPage.Size = New System.Drawing.Size(883, 503)
        Me.PreviewTabPage.Text = "Önizleme"
        '
        'PreviewBrowser
        '
        Me.PreviewBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PreviewBrowser.Location = New System.Drawing.Point(0, 0)
        Me.PreviewBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.PreviewBrowser.Name = "PreviewBrowser"
        Me.PreviewBrowser.Size = New System.Drawing.Size(883, 503)
        Me.PreviewBrowser.TabIndex = 1
        '
        'MemoTabPage
        '
        Me.MemoTabPage.Controls.Add(Me.ContentMemo)
        Me.MemoTabPage.Name = "MemoTabPage"
        Me.MemoTabPage.Size = New System.Drawing.Size(883, 468)
        Me.MemoTabPage.Text = "İçerik"
        '
        'ContentMemo
        '
        Me.ContentMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentMemo.Location = New System.Drawing.Point(0, 0)
        Me.ContentMemo.MenuManager = Me.MainBarManager
        Me.ContentMemo.Name = "ContentMemo"
        Me.ContentMemo.Size = New System.Drawing.Size(883, 468)
        Me.ContentMemo.TabIndex = 3
        '
        'TextTabPage
        '
        Me.TextTabPage.Controls.Add(Me.TextMemo)
        Me.TextTabPage.Name = "TextTabPage"
        Me.TextTabPage.Size = New System.Drawing.Size(883, 468)
        Me.TextTabPage.Text = "İçerik HTML Kodları"
        '
        'TextMemo
        '
        Me.TextMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextMemo.Location = New System.Drawing.Point(0, 0)
        Me.TextMemo.Name = "TextMemo"
        Me.TextMemo.Size = New System.Drawing.Size(883, 468)
        Me.TextMemo.TabIndex = 2
        '
        'FilesTabPage
        '
        Me.FilesTabPage.Controls.Add(Me.FilesGroup)
        Me.FilesTabPage.Name = "FilesTabPage"
        Me.FilesTabPage.Size = New System.Drawing.Size(883, 503)
        Me.FilesTabPage.Text = "Dosyalar"
        '
        'FilesGroup
        '
        Me.FilesGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FilesGroup.Controls.Add(Me.FileList)
        Me.FilesGroup.Controls.Add(Me.ButtonPanel)
        Me.FilesGroup.Location = New System.Drawing.Point(3, 3)
        Me.FilesGroup.Name = "FilesGroup"
        Me.FilesGroup.Size = New System.Drawing.Size(631, 494)
        Me.FilesGroup.TabIndex = 42
        Me.FilesGroup.Text = "Dosyalar"
        '
        'FileList
        '
        Me.FileList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileList.Location = New System.Drawing.Point(5, 24)
        Me.FileList.Name = "FileList"
        Me.FileList.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.FileList.Size = New System.Drawing.Size(621, 435)
        Me.FileList.TabIndex = 42
        '
        'ButtonPanel
        '
        Me.ButtonPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPanel.Controls.Add(Me.RemoveButton)
        Me.ButtonPanel.Controls.Add(Me.AddButton)
        Me.ButtonPanel.Location = New System.Drawing.Point(5, 465)
        Me.ButtonPanel.Name = "ButtonPanel"
        Me.ButtonPanel.Size = New System.Drawing.Size(57, 24)
        Me.ButtonPanel.TabIndex = 41
        '
        'RemoveButton
        '
        Me.RemoveButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.RemoveButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.RemoveButton.Location = New System.Drawing.Point(28, 0)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(26, 23)
        Me.RemoveButton.TabIndex = 44
        Me.RemoveButton.Text = "SimpleButton14"
        '
        'AddButton
        '
        Me.AddButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.AddButton.Location = New System.Drawing.Point(0, 0)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.Size = New System.Drawing.Size(26, 23)
        Me.AddButton.TabIndex = 42
        Me.AddButton.Text = "SimpleButton13"
        '
        'Images
        '
        Me.Images.ImageStream = CType(resources.GetObject("MainIM.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'SnippetEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 666)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "SnippetEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Yeni SMS Oluştur"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataMemoEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileMemoEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.PreviewTabPage.ResumeLayout(False)
        Me.MemoTabPage.ResumeLayout(False)
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TextTabPage.ResumeLayout(False)
        CType(Me.TextMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilesTabPage.ResumeLayout(False)
        CType(Me.FilesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilesGroup.ResumeLayout(False)
        CType(Me.FileList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        CType(Me.Images, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PreviewTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PreviewBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TitleEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents TitleEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents NoteEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PathEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents MemoEditor As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents HeaderStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataBar As DevExpress.XtraBars.Bar
    Friend WithEvents DataStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents DataMemoEditor As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents FilesBar As DevExpress.XtraBars.Bar
    Friend WithEvents FileStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FileEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents FileMemoEditor As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents TextTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TextMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents FilesTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FilesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileList As DevExpress.XtraEditors.ImageListBoxControl
    Friend WithEvents ButtonPanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Images As DevExpress.Utils.ImageCollection
    Friend WithEvents FileSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents LoadTextItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SourceComboItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SourceComboEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SaveDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CountStaticItem As DevExpress.XtraBars.BarStaticItem
End Class
