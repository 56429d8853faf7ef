<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm28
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm28))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.MenuSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.HideAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.NewWindowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ColumnHeaderItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.NavigationBar = New DevExpress.XtraBars.Bar()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewWindowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AlternateRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolsBar, Me.NavigationBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarToggleItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusTextItem, Me.ColumnHeaderItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.LayoutItem, Me.ViewSubItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.MenuSubItem, Me.HideAllItem, Me.ShowAllItem, Me.ColumnAutoWidthItem, Me.NewWindowItem, Me.EditItem, Me.DeleteItem, Me.ShowFormItem, Me.ReloadItem, Me.SaveItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 33
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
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
        Me.ViewSubItem.Caption = "Görüntüle"
        Me.ViewSubItem.Id = 20
        Me.ViewSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MenuSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewSubItem.Name = "ViewSubItem"
        '
        'MenuSubItem
        '
        Me.MenuSubItem.Caption = "Kolonlar"
        Me.MenuSubItem.Id = 23
        Me.MenuSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HideAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowAllItem)})
        Me.MenuSubItem.Name = "MenuSubItem"
        '
        'HideAllItem
        '
        Me.HideAllItem.Caption = "Tümünü Gizle"
        Me.HideAllItem.Id = 24
        Me.HideAllItem.Name = "HideAllItem"
        '
        'ShowAllItem
        '
        Me.ShowAllItem.Caption = "Tümünü Göster"
        Me.ShowAllItem.Id = 25
        Me.ShowAllItem.Name = "ShowAllItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.Caption = "Çoklu Seçim"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 2"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewWindowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFormItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 2"
        '
        'NewWindowItem
        '
        Me.NewWindowItem.Caption = "&Ekle"
        Me.NewWindowItem.Glyph = ImageResources.GetBitmap303()
        Me.NewWindowItem.Id = 27
        Me.NewWindowItem.Name = "NewWindowItem"
        Me.NewWindowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditItem
        '
        Me.EditItem.Caption = "&Düzelt"
        Me.EditItem.Glyph = ImageResources.BitmapResource024()
        Me.EditItem.Id = 28
        Me.EditItem.Name = "EditItem"
        Me.EditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "&Sil"
        Me.DeleteItem.Glyph = ImageResources.BitmapResource008()
        Me.DeleteItem.Id = 29
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Kaydet"
        Me.SaveItem.Glyph = ImageResources.GetBitmap0992()
        Me.SaveItem.Id = 32
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFormItem
        '
        Me.ShowFormItem.Caption = "Yazdır"
        Me.ShowFormItem.Glyph = ImageResources.BitmapResource078()
        Me.ShowFormItem.Id = 30
        Me.ShowFormItem.Name = "ShowFormItem"
        Me.ShowFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Tabloyu Eşitle"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap1072()
        Me.ReloadItem.Id = 31
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = "Main menu 5"
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 2
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnHeaderItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.ToolsBar.Text = "Main menu 5"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Yenile"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = "&Çoklu Seçimi Kapat"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Arama"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Filtre"
        Me.AutoFilterRowItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Arama Kriteri"
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Gruplama"
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnHeaderItem
        '
        Me.ColumnHeaderItem.Caption = "Kolonlar"
        Me.ColumnHeaderItem.Glyph = ImageResources.GetBitmap0682()
        Me.ColumnHeaderItem.Id = 12
        Me.ColumnHeaderItem.Name = "ColumnHeaderItem"
        Me.ColumnHeaderItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Sabitle"
        Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NavigationBar
        '
        Me.NavigationBar.BarName = "Main menu 2"
        Me.NavigationBar.DockCol = 0
        Me.NavigationBar.DockRow = 1
        Me.NavigationBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.NavigationBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusTextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LayoutItem)})
        Me.NavigationBar.Text = "Main menu 2"
        '
        'StatusTextItem
        '
        Me.StatusTextItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusTextItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusTextItem.Id = 9
        Me.StatusTextItem.Name = "StatusTextItem"
        Me.StatusTextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusTextItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Göster"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboEditItem
        '
        Me.ComboEditItem.Caption = "Konsolide"
        Me.ComboEditItem.Edit = Me.ComboRepository
        Me.ComboEditItem.Id = 17
        Me.ComboEditItem.Name = "ComboEditItem"
        Me.ComboEditItem.Width = 170
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.ComboRepository.Name = "ComboRepository"
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'LayoutItem
        '
        Me.LayoutItem.Caption = "Dışa Aktar"
        Me.LayoutItem.Glyph = ImageResources.BitmapResource038()
        Me.LayoutItem.Id = 18
        Me.LayoutItem.Name = "LayoutItem"
        Me.LayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(796, 92)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 566)
        Me.BottomDock.Size = New System.Drawing.Size(796, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 92)
        Me.LeftDock.Size = New System.Drawing.Size(0, 474)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(796, 92)
        Me.RightDock.Size = New System.Drawing.Size(0, 474)
        '
        'ToolbarToggleItem
        '
        Me.ToolbarToggleItem.Caption = "Araç Çubuğu"
        Me.ToolbarToggleItem.Id = 1
        Me.ToolbarToggleItem.Name = "ToolbarToggleItem"
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.ContextMenu
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 92)
        Me.GridControl.LookAndFeel.SkinName = "Office 2010 Black"
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(796, 474)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowMenuItem, Me.OpenMenuItem, Me.DeleteMenuItem, Me.MenuSeparator, Me.SaveMenuItem})
        Me.ContextMenu.Name = "ContextMenu"
        Me.ContextMenu.Size = New System.Drawing.Size(141, 98)
        '
        'NewWindowMenuItem
        '
        Me.NewWindowMenuItem.Image = ImageResources.GetBitmap303()
        Me.NewWindowMenuItem.Name = "NewWindowMenuItem"
        Me.NewWindowMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.NewWindowMenuItem.Text = "&Ekle"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.BitmapResource024()
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.OpenMenuItem.Text = "&Düzelt"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DeleteMenuItem.Text = "&Sil"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(137, 6)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.GetBitmap0992()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SaveMenuItem.Text = "Kaydet"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        '
        'AlternateRefreshItem
        '
        Me.AlternateRefreshItem.Caption = "Yenile"
        Me.AlternateRefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.AlternateRefreshItem.Id = 7
        Me.AlternateRefreshItem.Name = "AlternateRefreshItem"
        Me.AlternateRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGridForm28
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 593)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DataGridForm28"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ekstre  Listesi"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusTextItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents ColumnHeaderItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AlternateRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MenuSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HideAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents NavigationBar As DevExpress.XtraBars.Bar
    Friend WithEvents NewWindowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewWindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
