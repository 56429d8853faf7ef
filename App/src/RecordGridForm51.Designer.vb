<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm51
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm51))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CopySelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenLinkItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditorBarItem = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.SearchButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnChooserItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.MultiSelectButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.TopCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextRefreshItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextCopyItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDetailsItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMiddleSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextViewItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextTopSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextEditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextBottomSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextLinkItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextNotifyItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextLookupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FilterCustomizeItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.SecondaryBar})
        Me.BarManager.DockControls.Add(Me.TopDockControl)
        Me.BarManager.DockControls.Add(Me.BottomDockControl)
        Me.BarManager.DockControls.Add(Me.LeftDockControl)
        Me.BarManager.DockControls.Add(Me.RightDockControl)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.TopCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusLabelItem, Me.MultiSelectButton, Me.GroupPanelItem, Me.FilterEditorItem, Me.EditorBarItem, Me.SearchButtonItem, Me.ViewSubItem, Me.MultiSelectModeItem, Me.MultiSelectCheckItem, Me.ExportSubItem, Me.CopySelectedItem, Me.OpenLinkItem, Me.AutoWidthItem, Me.FooterItem, Me.ColumnChooserItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 29
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryComboBox})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ViewSubItem
        '
        Me.ViewSubItem.Caption = "Görünüm"
        Me.ViewSubItem.Id = 20
        Me.ViewSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectCheckItem)})
        Me.ViewSubItem.Name = "ViewSubItem"
        '
        'ExportSubItem
        '
        Me.ExportSubItem.Caption = "Imaladeki Medyalar"
        Me.ExportSubItem.Id = 23
        Me.ExportSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CopySelectedItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenLinkItem)})
        Me.ExportSubItem.Name = "ExportSubItem"
        '
        'CopySelectedItem
        '
        Me.CopySelectedItem.Caption = "Seçim Alındaki Imalata Ait Tüm Yazarları Diğer Listeye Ekle"
        Me.CopySelectedItem.Id = 24
        Me.CopySelectedItem.Name = "CopySelectedItem"
        '
        'OpenLinkItem
        '
        Me.OpenLinkItem.Caption = "Imalatı Seçime Atanmış Yazar Ile Atandır"
        Me.OpenLinkItem.Id = 25
        Me.OpenLinkItem.Name = "OpenLinkItem"
        '
        'MultiSelectCheckItem
        '
        Me.MultiSelectCheckItem.BindableChecked = True
        Me.MultiSelectCheckItem.Caption = "Otomatik Genişlik"
        Me.MultiSelectCheckItem.Checked = True
        Me.MultiSelectCheckItem.Id = 22
        Me.MultiSelectCheckItem.Name = "MultiSelectCheckItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditorBarItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnChooserItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "StatusLabelItem"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "TMML"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditorBarItem
        '
        Me.EditorBarItem.Caption = "BarEditItem2"
        Me.EditorBarItem.Edit = Me.RepositoryComboBox
        Me.EditorBarItem.EditWidth = 170
        Me.EditorBarItem.Id = 17
        Me.EditorBarItem.Name = "EditorBarItem"
        '
        'RepositoryComboBox
        '
        Me.RepositoryComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryComboBox.Name = "RepositoryComboBox"
        Me.RepositoryComboBox.ValidateOnEnterKey = True
        '
        'SearchButtonItem
        '
        Me.SearchButtonItem.Caption = "Grupla"
        Me.SearchButtonItem.Id = 18
        Me.SearchButtonItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.SearchButtonItem.Name = "SearchButtonItem"
        Me.SearchButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnChooserItem
        '
        Me.ColumnChooserItem.Caption = "Ayracı Temizle"
        Me.ColumnChooserItem.Id = 28
        Me.ColumnChooserItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.ColumnChooserItem.Name = "ColumnChooserItem"
        Me.ColumnChooserItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Custom 3"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.SecondaryBar.Text = "Custom 3"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "TMMP"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Çoklu Seçim"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "TMMF"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "TMME"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "TGS"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Tüm Pasif Medyalar"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectButton
        '
        Me.MultiSelectButton.Caption = "Imaladeki Medyalar"
        Me.MultiSelectButton.Id = 12
        Me.MultiSelectButton.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.MultiSelectButton.Name = "MultiSelectButton"
        Me.MultiSelectButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "Günlük Medya TOplamı Göster"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "AutoWidthItem"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Bilgi Sütunları"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.BarManager
        Me.TopDockControl.Size = New System.Drawing.Size(1030, 53)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 604)
        Me.BottomDockControl.Manager = Me.BarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(1030, 26)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 53)
        Me.LeftDockControl.Manager = Me.BarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 551)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(1030, 53)
        Me.RightDockControl.Manager = Me.BarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 551)
        '
        'TopCheckItem
        '
        Me.TopCheckItem.Caption = "BarCheckItem1"
        Me.TopCheckItem.Id = 1
        Me.TopCheckItem.Name = "TopCheckItem"
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1030, 551)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextRefreshItem, Me.ContextCopyItem, Me.ContextDetailsItem, Me.ContextMiddleSeparator, Me.ContextViewItem, Me.ContextOpenItem, Me.ContextTopSeparator, Me.ContextEditItem, Me.ContextDeleteItem, Me.ContextBottomSeparator, Me.ContextLinkItem, Me.ContextNotifyItem, Me.ContextLookupItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(262, 242)
        '
        'ContextRefreshItem
        '
        Me.ContextRefreshItem.Image = ImageResources.BitmapResource024()
        Me.ContextRefreshItem.Name = "ContextRefreshItem"
        Me.ContextRefreshItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextRefreshItem.Text = "Filtre İşlemleri"
        '
        'ContextCopyItem
        '
        Me.ContextCopyItem.Image = ImageResources.BitmapResource008()
        Me.ContextCopyItem.Name = "ContextCopyItem"
        Me.ContextCopyItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextCopyItem.Text = "BarEditItem2"
        '
        'ContextDetailsItem
        '
        Me.ContextDetailsItem.Image = ImageResources.GetBitmap0992()
        Me.ContextDetailsItem.Name = "ContextDetailsItem"
        Me.ContextDetailsItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextDetailsItem.Text = "Aranan Değeri Tüm Hücrelerden Seç"
        '
        'ContextMiddleSeparator
        '
        Me.ContextMiddleSeparator.Name = "ContextMiddleSeparator"
        Me.ContextMiddleSeparator.Size = New System.Drawing.Size(258, 6)
        '
        'ContextViewItem
        '
        Me.ContextViewItem.Image = ImageResources.GetBitmap410()
        Me.ContextViewItem.Name = "ContextViewItem"
        Me.ContextViewItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextViewItem.Text = "Kopyala"
        '
        'ContextOpenItem
        '
        Me.ContextOpenItem.Image = ImageResources.GetBitmap410()
        Me.ContextOpenItem.Name = "ContextOpenItem"
        Me.ContextOpenItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextOpenItem.Text = "Kopyala Parçalı Bölümlere "
        '
        'ContextTopSeparator
        '
        Me.ContextTopSeparator.Name = "ContextTopSeparator"
        Me.ContextTopSeparator.Size = New System.Drawing.Size(258, 6)
        '
        'ContextEditItem
        '
        Me.ContextEditItem.Image = ImageResources.GetBitmap410()
        Me.ContextEditItem.Name = "ContextEditItem"
        Me.ContextEditItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextEditItem.Text = "Seçimden Çıkar veya Ekle"
        '
        'ContextDeleteItem
        '
        Me.ContextDeleteItem.Image = ImageResources.GetBitmap410()
        Me.ContextDeleteItem.Name = "ContextDeleteItem"
        Me.ContextDeleteItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextDeleteItem.Text = "Bul"
        '
        'ContextBottomSeparator
        '
        Me.ContextBottomSeparator.Name = "ContextBottomSeparator"
        Me.ContextBottomSeparator.Size = New System.Drawing.Size(258, 6)
        '
        'ContextLinkItem
        '
        Me.ContextLinkItem.Image = ImageResources.GetBitmap1103()
        Me.ContextLinkItem.Name = "ContextLinkItem"
        Me.ContextLinkItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextLinkItem.Text = "YDX Sayfa Düzeni"
        '
        'ContextNotifyItem
        '
        Me.ContextNotifyItem.Image = ImageResources.LoadBitmap092()
        Me.ContextNotifyItem.Name = "ContextNotifyItem"
        Me.ContextNotifyItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextNotifyItem.Text = "Durum"
        '
        'ContextLookupItem
        '
        Me.ContextLookupItem.Image = ImageResources.LoadBitmap091()
        Me.ContextLookupItem.Name = "ContextLookupItem"
        Me.ContextLookupItem.Size = New System.Drawing.Size(261, 22)
        Me.ContextLookupItem.Text = "Yazar Görünümü"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GridView.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView.OptionsMenu.ShowFooterItem = True
        Me.GridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        '
        'FilterCustomizeItem
        '
        Me.FilterCustomizeItem.Caption = "TMMP"
        Me.FilterCustomizeItem.Id = 7
        Me.FilterCustomizeItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.FilterCustomizeItem.Name = "FilterCustomizeItem"
        Me.FilterCustomizeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.GridControl
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = "SplitContainer"
        Me.SplitContainer.Panel1.Controls.Add(Me.GridControl)
        Me.SplitContainer.Size = New System.Drawing.Size(1030, 551)
        Me.SplitContainer.TabIndex = 9
        '
        'RecordGridForm51
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 630)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "RecordGridForm51"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Medya Çekme"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TopCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents MultiSelectButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FilterCustomizeItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditorBarItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SearchButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CopySelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenLinkItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnChooserItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextViewItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextTopSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextEditItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRefreshItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMiddleSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextCopyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextBottomSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextLinkItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextNotifyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextLookupItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDetailsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
