<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBrowserForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBrowserForm4))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.FileMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ViewMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ClearFiltersItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowFiltersItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.PrintMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.LookUpItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.CustomizationItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AutoFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ContextReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MenuBar, Me.StatusBar, Me.ToolBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterItem, Me.StatusItem, Me.CustomizationItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.SearchEditItem, Me.DeleteItem, Me.FileMenuItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ViewMenuItem, Me.ClearFiltersItem, Me.ShowFiltersItem, Me.ColumnAutoWidthItem, Me.PrintMenuItem, Me.LookUpItem, Me.DetailsItem, Me.DeleteButtonItem, Me.OpenFormItem})
        Me.BarManager.MainMenu = Me.MenuBar
        Me.BarManager.MaxItemId = 33
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MenuBar
        '
        Me.MenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileMenuItem)})
        Me.MenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MenuBar.OptionsBar.DrawDragBorder = False
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'FileMenuItem
        '
        Me.FileMenuItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.FileMenuItem.Id = 20
        Me.FileMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.FileMenuItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ViewMenuItem.Id = 23
        Me.ViewMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearFiltersItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFiltersItem)})
        Me.ViewMenuItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'ClearFiltersItem
        '
        Me.ClearFiltersItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.ClearFiltersItem.Id = 24
        Me.ClearFiltersItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ShowFiltersItem
        '
        Me.ShowFiltersItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ShowFiltersItem.Id = 25
        Me.ShowFiltersItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenFormItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = CallerVerifier.GetString2(-1144319879)
        Me.SearchEditItem.Edit = Me.SearchComboBox
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.Name = CallerVerifier.GetString2(-1144319921)
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchComboBox.Name = CallerVerifier.GetString2(-1144291671)
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.DeleteItem.Id = 18
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.DeleteItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenFormItem
        '
        Me.OpenFormItem.Caption = CallerVerifier.GetString2(-1144678332)
        Me.OpenFormItem.Id = 32
        Me.OpenFormItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.OpenFormItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.OpenFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolBar
        '
        Me.ToolBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CustomizationItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.ToolBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Caption = CallerVerifier.GetString2(-1144333300)
        Me.PrintMenuItem.Id = 28
        Me.PrintMenuItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.PrintMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LookUpItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteButtonItem)})
        Me.PrintMenuItem.Name = CallerVerifier.GetString2(-1144023530)
        Me.PrintMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LookUpItem
        '
        Me.LookUpItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.LookUpItem.Id = 29
        Me.LookUpItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.LookUpItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.LookUpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailsItem
        '
        Me.DetailsItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.DetailsItem.Id = 30
        Me.DetailsItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.DetailsItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.DetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.DeleteButtonItem.Id = 31
        Me.DeleteButtonItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteButtonItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.DeleteButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Auswahl_check"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CustomizationItem
        '
        Me.CustomizationItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.CustomizationItem.Id = 12
        Me.CustomizationItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.CustomizationItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.CustomizationItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(778, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(778, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 514)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(778, 53)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'FirstItem
        '
        Me.FirstItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.FirstItem.Id = 1
        Me.FirstItem.Name = CallerVerifier.GetString2(-1144201694)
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
        Me.GridControl.Name = CallerVerifier.GetString2(-1144058852)
        Me.GridControl.Size = New System.Drawing.Size(778, 514)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoFilterMenuItem, Me.PrintPreviewMenuItem, Me.DeleteMenuItem, Me.ContextSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144310238)
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'AutoFilterMenuItem
        '
        Me.AutoFilterMenuItem.Image = ImageResources.GetBitmap303()
        Me.AutoFilterMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.AutoFilterMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AutoFilterMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'PrintPreviewMenuItem
        '
        Me.PrintPreviewMenuItem.Image = ImageResources.BitmapResource024()
        Me.PrintPreviewMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.PrintPreviewMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PrintPreviewMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.ContextSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 48
        Me.GridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsFind.AlwaysVisible = True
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
        'ContextReloadItem
        '
        Me.ContextReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ContextReloadItem.Id = 7
        Me.ContextReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ContextReloadItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.ContextReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.GridControl
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = CallerVerifier.GetString2(-1144058826)
        Me.SplitContainer.Panel1.Controls.Add(Me.GridControl)
        Me.SplitContainer.Size = New System.Drawing.Size(778, 514)
        Me.SplitContainer.TabIndex = 9
        '
        'GridBrowserForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 593)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142663591)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1142663672)
        Me.Text = CallerVerifier.GetString2(-1144152407)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents CustomizationItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FileMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearFiltersItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFiltersItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AutoFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents LookUpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
