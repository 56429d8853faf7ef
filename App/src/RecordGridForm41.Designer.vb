<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordGridForm41
  Inherits DevExpress.XtraEditors.XtraForm

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()>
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
  <System.Diagnostics.DebuggerStepThrough()>
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm41))
    Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
    Me.MainBar = New DevExpress.XtraBars.Bar()
    Me.FileMenuItem = New DevExpress.XtraBars.BarSubItem()
    Me.GridMenuItem = New DevExpress.XtraBars.BarSubItem()
    Me.ClearFilterItem = New DevExpress.XtraBars.BarButtonItem()
    Me.ShowFilterItem = New DevExpress.XtraBars.BarButtonItem()
    Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
    Me.StatusBar = New DevExpress.XtraBars.Bar()
    Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
    Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
    Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
    Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
    Me.PageSizeItem = New DevExpress.XtraBars.BarEditItem()
    Me.TextRepository = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
    Me.DetailFormItem = New DevExpress.XtraBars.BarButtonItem()
    Me.SizeEditItem = New DevExpress.XtraBars.BarEditItem()
    Me.ProgressRepository = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
    Me.SecondaryBar = New DevExpress.XtraBars.Bar()
    Me.ToolsMenuItem = New DevExpress.XtraBars.BarSubItem()
    Me.InfoItem = New DevExpress.XtraBars.BarButtonItem()
    Me.ViewItem = New DevExpress.XtraBars.BarButtonItem()
    Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
    Me.DeactivateItem = New DevExpress.XtraBars.BarButtonItem()
    Me.ActivateItem = New DevExpress.XtraBars.BarButtonItem()
    Me.DetailsItem = New DevExpress.XtraBars.BarButtonItem()
    Me.RemoveItem = New DevExpress.XtraBars.BarButtonItem()
    Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
    Me.SelectionModeItem = New DevExpress.XtraBars.BarCheckItem()
    Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
    Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
    Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
    Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
    Me.ColumnsItem = New DevExpress.XtraBars.BarButtonItem()
    Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
    Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
    Me.TopDock = New DevExpress.XtraBars.BarDockControl()
    Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
    Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
    Me.RightDock = New DevExpress.XtraBars.BarDockControl()
    Me.OptionsItem = New DevExpress.XtraBars.BarCheckItem()
    Me.GridControl = New DevExpress.XtraGrid.GridControl()
    Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.PageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.FifthSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ExportAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ExportCheckedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SixthSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.SelectMatchesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.DeselectMatchesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GridMenuGroupItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PurgeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.DeactivateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ActivateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.RemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.RemoveSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ArchiveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
    Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
    Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
    Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TextRepository, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ProgressRepository, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GridContextMenu.SuspendLayout()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer.Panel1.SuspendLayout()
    CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer.SuspendLayout()
    Me.SuspendLayout()
    '
    'BarManager
    '
    Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.SecondaryBar})
    Me.BarManager.DockControls.Add(Me.TopDock)
    Me.BarManager.DockControls.Add(Me.BottomDock)
    Me.BarManager.DockControls.Add(Me.LeftDock)
    Me.BarManager.DockControls.Add(Me.RightDock)
    Me.BarManager.Form = Me
    Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionsItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterItem, Me.StatusItem, Me.ColumnsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.ExportItem, Me.FileMenuItem, Me.SelectionModeItem, Me.MultiSelectItem, Me.GridMenuItem, Me.ClearFilterItem, Me.ShowFilterItem, Me.AutoWidthItem, Me.FooterItem, Me.ToolsMenuItem, Me.DeactivateItem, Me.ActivateItem, Me.PageSizeItem, Me.InfoItem, Me.ViewItem, Me.DeleteItem, Me.DetailsItem, Me.RemoveItem, Me.DetailFormItem, Me.SizeEditItem})
    Me.BarManager.MainMenu = Me.MainBar
    Me.BarManager.MaxItemId = 40
    Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository, Me.TextRepository, Me.ProgressRepository})
    Me.BarManager.StatusBar = Me.StatusBar
    '
    'MainBar
    '
    Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
    Me.MainBar.DockCol = 0
    Me.MainBar.DockRow = 0
    Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileMenuItem)})
    Me.MainBar.OptionsBar.AllowQuickCustomization = False
    Me.MainBar.OptionsBar.DrawDragBorder = False
    Me.MainBar.OptionsBar.MultiLine = True
    Me.MainBar.OptionsBar.UseWholeRow = True
    Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
    '
    'FileMenuItem
    '
    Me.FileMenuItem.Caption = CallerVerifier.GetString2(-1144000099)
    Me.FileMenuItem.Id = 20
    Me.FileMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GridMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
    Me.FileMenuItem.Name = CallerVerifier.GetString2(-1144292434)
    '
    'GridMenuItem
    '
    Me.GridMenuItem.Caption = CallerVerifier.GetString2(-1144292419)
    Me.GridMenuItem.Id = 23
    Me.GridMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFilterItem)})
    Me.GridMenuItem.Name = CallerVerifier.GetString2(-1144292478)
    '
    'ClearFilterItem
    '
    Me.ClearFilterItem.Caption = CallerVerifier.GetString2(-1144292458)
    Me.ClearFilterItem.Id = 24
    Me.ClearFilterItem.Name = CallerVerifier.GetString2(-1144292515)
    '
    'ShowFilterItem
    '
    Me.ShowFilterItem.Caption = CallerVerifier.GetString2(-1144292550)
    Me.ShowFilterItem.Id = 25
    Me.ShowFilterItem.Name = CallerVerifier.GetString2(-1144292125)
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
    Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PageSizeItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailFormItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SizeEditItem, True)})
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
    'ComboEditItem
    '
    Me.ComboEditItem.Caption = CallerVerifier.GetString2(-1144319879)
    Me.ComboEditItem.Edit = Me.ComboRepository
    Me.ComboEditItem.EditWidth = 170
    Me.ComboEditItem.Id = 17
    Me.ComboEditItem.Name = CallerVerifier.GetString2(-1144319921)
    '
    'ComboRepository
    '
    Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
    Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close)})
    Me.ComboRepository.Name = CallerVerifier.GetString2(-1144291671)
    Me.ComboRepository.ValidateOnEnterKey = True
    '
    'ExportItem
    '
    Me.ExportItem.Caption = CallerVerifier.GetString2(-1144059873)
    Me.ExportItem.Id = 18
    Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource038()
    Me.ExportItem.Name = CallerVerifier.GetString2(-1144319917)
    Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'PageSizeItem
    '
    Me.PageSizeItem.Caption = CallerVerifier.GetString2(-1142657353)
    Me.PageSizeItem.Edit = Me.TextRepository
    Me.PageSizeItem.EditValue = 0
    Me.PageSizeItem.Id = 31
    Me.PageSizeItem.Name = CallerVerifier.GetString2(-1142657426)
    Me.PageSizeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
    '
    'TextRepository
    '
    Me.TextRepository.Appearance.Options.UseTextOptions = True
    Me.TextRepository.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    Me.TextRepository.AutoHeight = False
    Me.TextRepository.Name = CallerVerifier.GetString2(-1144309671)
    '
    'DetailFormItem
    '
    Me.DetailFormItem.Caption = CallerVerifier.GetString2(-1144678332)
    Me.DetailFormItem.Id = 38
    Me.DetailFormItem.ImageOptions.Image = ImageResources.GetBitmap095()
    Me.DetailFormItem.Name = CallerVerifier.GetString2(-1144022488)
    Me.DetailFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'SizeEditItem
    '
    Me.SizeEditItem.Caption = CallerVerifier.GetString2(-1144302750)
    Me.SizeEditItem.Edit = Me.ProgressRepository
    Me.SizeEditItem.EditWidth = 150
    Me.SizeEditItem.Id = 39
    Me.SizeEditItem.Name = CallerVerifier.GetString2(-1144302901)
    Me.SizeEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'ProgressRepository
    '
    Me.ProgressRepository.Name = CallerVerifier.GetString2(-1144302885)
    Me.ProgressRepository.ShowTitle = True
    '
    'SecondaryBar
    '
    Me.SecondaryBar.BarName = CallerVerifier.GetString2(-1144292212)
    Me.SecondaryBar.DockCol = 0
    Me.SecondaryBar.DockRow = 1
    Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolsMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
    Me.SecondaryBar.Text = CallerVerifier.GetString2(-1144292212)
    '
    'ToolsMenuItem
    '
    Me.ToolsMenuItem.Caption = CallerVerifier.GetString2(-1144333300)
    Me.ToolsMenuItem.Id = 28
    Me.ToolsMenuItem.ImageOptions.Image = ImageResources.GetBitmap410()
    Me.ToolsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeactivateItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ActivateItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveItem)})
    Me.ToolsMenuItem.Name = CallerVerifier.GetString2(-1144023530)
    Me.ToolsMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'InfoItem
    '
    Me.InfoItem.Caption = CallerVerifier.GetString2(-1144241714)
    Me.InfoItem.Id = 33
    Me.InfoItem.ImageOptions.Image = ImageResources.GetBitmap303()
    Me.InfoItem.Name = CallerVerifier.GetString2(-1144023365)
    Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'ViewItem
    '
    Me.ViewItem.Caption = CallerVerifier.GetString2(-1144022772)
    Me.ViewItem.Id = 34
    Me.ViewItem.ImageOptions.Image = ImageResources.BitmapResource024()
    Me.ViewItem.Name = CallerVerifier.GetString2(-1144023296)
    Me.ViewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'DeleteItem
    '
    Me.DeleteItem.Caption = CallerVerifier.GetString2(-1144024499)
    Me.DeleteItem.Id = 35
    Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
    Me.DeleteItem.Name = CallerVerifier.GetString2(-1144022996)
    Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'DeactivateItem
    '
    Me.DeactivateItem.Caption = CallerVerifier.GetString2(-1142674898)
    Me.DeactivateItem.Id = 29
    Me.DeactivateItem.ImageOptions.Image = ImageResources.DeactivateImage()
    Me.DeactivateItem.Name = CallerVerifier.GetString2(-1144022548)
    Me.DeactivateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'ActivateItem
    '
    Me.ActivateItem.Caption = CallerVerifier.GetString2(-1142674927)
    Me.ActivateItem.Id = 30
    Me.ActivateItem.ImageOptions.Image = ImageResources.LoadBitmap027()
    Me.ActivateItem.Name = CallerVerifier.GetString2(-1144023410)
    Me.ActivateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'DetailsItem
    '
    Me.DetailsItem.Caption = CallerVerifier.GetString2(-1144855807)
    Me.DetailsItem.Id = 36
    Me.DetailsItem.ImageOptions.Image = ImageResources.GetBitmap410()
    Me.DetailsItem.Name = CallerVerifier.GetString2(-1144022347)
    Me.DetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'RemoveItem
    '
    Me.RemoveItem.Caption = CallerVerifier.GetString2(-1144661212)
    Me.RemoveItem.Id = 37
    Me.RemoveItem.ImageOptions.Image = ImageResources.GetBitmap73()
    Me.RemoveItem.Name = CallerVerifier.GetString2(-1144022848)
    Me.RemoveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'ReloadItem
    '
    Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
    Me.ReloadItem.Id = 7
    Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
    Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
    Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'SelectionModeItem
    '
    Me.SelectionModeItem.BindableChecked = True
    Me.SelectionModeItem.Caption = CallerVerifier.GetString2(-1144292194)
    Me.SelectionModeItem.Checked = True
    Me.SelectionModeItem.Id = 21
    Me.SelectionModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
    Me.SelectionModeItem.Name = CallerVerifier.GetString2(-1144292253)
    Me.SelectionModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
    'ColumnsItem
    '
    Me.ColumnsItem.Caption = CallerVerifier.GetString2(-1144292419)
    Me.ColumnsItem.Id = 12
    Me.ColumnsItem.ImageOptions.Image = ImageResources.GetBitmap0682()
    Me.ColumnsItem.Name = CallerVerifier.GetString2(-1144292339)
    Me.ColumnsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'AutoWidthItem
    '
    Me.AutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
    Me.AutoWidthItem.Id = 26
    Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
    Me.AutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
    Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'FooterItem
    '
    Me.FooterItem.Caption = CallerVerifier.GetString2(-1143579198)
    Me.FooterItem.Id = 27
    Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
    Me.FooterItem.Name = CallerVerifier.GetString2(-1143579223)
    Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'TopDock
    '
    Me.TopDock.CausesValidation = False
    Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopDock.Location = New System.Drawing.Point(0, 0)
    Me.TopDock.Manager = Me.BarManager
    Me.TopDock.Size = New System.Drawing.Size(966, 53)
    '
    'BottomDock
    '
    Me.BottomDock.CausesValidation = False
    Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.BottomDock.Location = New System.Drawing.Point(0, 567)
    Me.BottomDock.Manager = Me.BarManager
    Me.BottomDock.Size = New System.Drawing.Size(966, 26)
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
    Me.RightDock.Location = New System.Drawing.Point(966, 53)
    Me.RightDock.Manager = Me.BarManager
    Me.RightDock.Size = New System.Drawing.Size(0, 514)
    '
    'OptionsItem
    '
    Me.OptionsItem.Caption = CallerVerifier.GetString2(-1144201643)
    Me.OptionsItem.Id = 1
    Me.OptionsItem.Name = CallerVerifier.GetString2(-1144201694)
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
    Me.GridControl.Size = New System.Drawing.Size(966, 514)
    Me.GridControl.TabIndex = 4
    Me.GridControl.UseEmbeddedNavigator = True
    Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
    '
    'GridContextMenu
    '
    Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsMenuItem, Me.ReloadMenuItem, Me.DeleteMenuItem, Me.FirstSeparator, Me.PageMenuItem, Me.GridMenuGroupItem, Me.DeactivateMenuItem, Me.ActivateMenuItem, Me.SecondSeparator, Me.OpenMenuItem, Me.DetailsMenuItem, Me.RemoveMenuItem, Me.ThirdSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.FourthSeparator, Me.RemoveSelectedMenuItem, Me.ArchiveMenuItem, Me.EditMenuItem})
    Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144310238)
    Me.GridContextMenu.Size = New System.Drawing.Size(244, 380)
    '
    'SettingsMenuItem
    '
    Me.SettingsMenuItem.Image = ImageResources.GetBitmap303()
    Me.SettingsMenuItem.Name = CallerVerifier.GetString2(-1144201236)
    Me.SettingsMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.SettingsMenuItem.Text = CallerVerifier.GetString2(-1144241714)
    '
    'ReloadMenuItem
    '
    Me.ReloadMenuItem.Image = ImageResources.BitmapResource024()
    Me.ReloadMenuItem.Name = CallerVerifier.GetString2(-1144914424)
    Me.ReloadMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.ReloadMenuItem.Text = CallerVerifier.GetString2(-1144022772)
    '
    'DeleteMenuItem
    '
    Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
    Me.DeleteMenuItem.Name = CallerVerifier.GetString2(-1144057294)
    Me.DeleteMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.DeleteMenuItem.Text = CallerVerifier.GetString2(-1144024499)
    '
    'FirstSeparator
    '
    Me.FirstSeparator.Name = CallerVerifier.GetString2(-1144057260)
    Me.FirstSeparator.Size = New System.Drawing.Size(240, 6)
    '
    'PageMenuItem
    '
    Me.PageMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuItem, Me.ViewMenuItem, Me.PrintMenuItem, Me.FifthSeparator, Me.ExportMenuItem, Me.ExportAllMenuItem, Me.ExportCheckedMenuItem, Me.SixthSeparator, Me.SelectMatchesMenuItem, Me.DeselectMatchesMenuItem})
    Me.PageMenuItem.Image = ImageResources.GetBitmap610()
    Me.PageMenuItem.Name = CallerVerifier.GetString2(-1142654719)
    Me.PageMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.PageMenuItem.Text = CallerVerifier.GetString2(-1142625963)
    Me.PageMenuItem.Visible = False
    '
    'HelpMenuItem
    '
    Me.HelpMenuItem.Image = ImageResources.GetBitmap005()
    Me.HelpMenuItem.Name = CallerVerifier.GetString2(-1142673523)
    Me.HelpMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.HelpMenuItem.Text = CallerVerifier.GetString2(-1143691137)
    '
    'ViewMenuItem
    '
    Me.ViewMenuItem.Image = ImageResources.LoadBitmap120()
    Me.ViewMenuItem.Name = CallerVerifier.GetString2(-1142673618)
    Me.ViewMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.ViewMenuItem.Text = CallerVerifier.GetString2(-1142673163)
    '
    'PrintMenuItem
    '
    Me.PrintMenuItem.Image = ImageResources.LoadBitmap120()
    Me.PrintMenuItem.Name = CallerVerifier.GetString2(-1142673226)
    Me.PrintMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.PrintMenuItem.Text = CallerVerifier.GetString2(-1142673291)
    '
    'FifthSeparator
    '
    Me.FifthSeparator.Name = CallerVerifier.GetString2(-1144911977)
    Me.FifthSeparator.Size = New System.Drawing.Size(327, 6)
    '
    'ExportMenuItem
    '
    Me.ExportMenuItem.Image = ImageResources.LoadBitmap120()
    Me.ExportMenuItem.Name = CallerVerifier.GetString2(-1142626018)
    Me.ExportMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.ExportMenuItem.Text = CallerVerifier.GetString2(-1142673091)
    '
    'ExportAllMenuItem
    '
    Me.ExportAllMenuItem.Image = ImageResources.LoadBitmap120()
    Me.ExportAllMenuItem.Name = CallerVerifier.GetString2(-1142654297)
    Me.ExportAllMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.ExportAllMenuItem.Text = CallerVerifier.GetString2(-1142654352)
    '
    'ExportCheckedMenuItem
    '
    Me.ExportCheckedMenuItem.Image = ImageResources.LoadBitmap120()
    Me.ExportCheckedMenuItem.Name = CallerVerifier.GetString2(-1142673362)
    Me.ExportCheckedMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.ExportCheckedMenuItem.Text = CallerVerifier.GetString2(-1142672953)
    '
    'SixthSeparator
    '
    Me.SixthSeparator.Name = CallerVerifier.GetString2(-1143139760)
    Me.SixthSeparator.Size = New System.Drawing.Size(327, 6)
    '
    'SelectMatchesMenuItem
    '
    Me.SelectMatchesMenuItem.Image = ImageResources.LoadBitmap027()
    Me.SelectMatchesMenuItem.Name = CallerVerifier.GetString2(-1142673006)
    Me.SelectMatchesMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.SelectMatchesMenuItem.Text = CallerVerifier.GetString2(-1142672775)
    '
    'DeselectMatchesMenuItem
    '
    Me.DeselectMatchesMenuItem.Image = ImageResources.LoadBitmap027()
    Me.DeselectMatchesMenuItem.Name = CallerVerifier.GetString2(-1142672834)
    Me.DeselectMatchesMenuItem.Size = New System.Drawing.Size(330, 22)
    Me.DeselectMatchesMenuItem.Text = CallerVerifier.GetString2(-1142672447)
    '
    'GridMenuGroupItem
    '
    Me.GridMenuGroupItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurgeMenuItem})
    Me.GridMenuGroupItem.Image = ImageResources.GetBitmap610()
    Me.GridMenuGroupItem.Name = CallerVerifier.GetString2(-1142625661)
    Me.GridMenuGroupItem.Size = New System.Drawing.Size(243, 22)
    Me.GridMenuGroupItem.Text = CallerVerifier.GetString2(-1142625710)
    '
    'PurgeMenuItem
    '
    Me.PurgeMenuItem.Image = ImageResources.GetBitmap203()
    Me.PurgeMenuItem.Name = CallerVerifier.GetString2(-1142625787)
    Me.PurgeMenuItem.Size = New System.Drawing.Size(247, 22)
    Me.PurgeMenuItem.Text = CallerVerifier.GetString2(-1142625364)
    '
    'DeactivateMenuItem
    '
    Me.DeactivateMenuItem.Image = ImageResources.DeactivateImage()
    Me.DeactivateMenuItem.Name = CallerVerifier.GetString2(-1142674022)
    Me.DeactivateMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.DeactivateMenuItem.Text = CallerVerifier.GetString2(-1142674898)
    '
    'ActivateMenuItem
    '
    Me.ActivateMenuItem.Image = ImageResources.LoadBitmap027()
    Me.ActivateMenuItem.Name = CallerVerifier.GetString2(-1142673967)
    Me.ActivateMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.ActivateMenuItem.Text = CallerVerifier.GetString2(-1142674927)
    '
    'SecondSeparator
    '
    Me.SecondSeparator.Name = CallerVerifier.GetString2(-1144057722)
    Me.SecondSeparator.Size = New System.Drawing.Size(240, 6)
    '
    'OpenMenuItem
    '
    Me.OpenMenuItem.Image = ImageResources.GetBitmap992()
    Me.OpenMenuItem.Name = CallerVerifier.GetString2(-1142625425)
    Me.OpenMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.OpenMenuItem.Text = CallerVerifier.GetString2(-1143474792)
    '
    'DetailsMenuItem
    '
    Me.DetailsMenuItem.Image = ImageResources.GetBitmap410()
    Me.DetailsMenuItem.Name = CallerVerifier.GetString2(-1144677001)
    Me.DetailsMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.DetailsMenuItem.Text = CallerVerifier.GetString2(-1144855807)
    '
    'RemoveMenuItem
    '
    Me.RemoveMenuItem.Image = ImageResources.GetBitmap73()
    Me.RemoveMenuItem.Name = CallerVerifier.GetString2(-1144661143)
    Me.RemoveMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.RemoveMenuItem.Text = CallerVerifier.GetString2(-1144661212)
    '
    'ThirdSeparator
    '
    Me.ThirdSeparator.Name = CallerVerifier.GetString2(-1144056839)
    Me.ThirdSeparator.Size = New System.Drawing.Size(240, 6)
    '
    'SelectAllMenuItem
    '
    Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
    Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
    Me.SelectAllMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
    '
    'ClearSelectionMenuItem
    '
    Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
    Me.ClearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
    Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.ClearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
    '
    'FourthSeparator
    '
    Me.FourthSeparator.Name = CallerVerifier.GetString2(-1144911755)
    Me.FourthSeparator.Size = New System.Drawing.Size(240, 6)
    '
    'RemoveSelectedMenuItem
    '
    Me.RemoveSelectedMenuItem.Image = ImageResources.BitmapResource036()
    Me.RemoveSelectedMenuItem.Name = CallerVerifier.GetString2(-1142666740)
    Me.RemoveSelectedMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.RemoveSelectedMenuItem.Text = CallerVerifier.GetString2(-1142666283)
    '
    'ArchiveMenuItem
    '
    Me.ArchiveMenuItem.Image = ImageResources.DeactivateImage()
    Me.ArchiveMenuItem.Name = CallerVerifier.GetString2(-1142666340)
    Me.ArchiveMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.ArchiveMenuItem.Text = CallerVerifier.GetString2(-1142666439)
    '
    'GridView
    '
    Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
    Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.GridView.ColumnPanelRowHeight = 40
    Me.GridView.GridControl = Me.GridControl
    Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
    Me.GridView.IndicatorWidth = 45
    Me.GridView.Name = CallerVerifier.GetString2(-1144057057)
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
    'RefreshItem
    '
    Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
    Me.RefreshItem.Id = 7
    Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
    Me.RefreshItem.Name = CallerVerifier.GetString2(-1144024000)
    Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'SplitContainer
    '
    Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SplitContainer.Grid = Me.GridControl
    Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
    Me.SplitContainer.Name = CallerVerifier.GetString2(-1144058826)
    '
    'SplitContainer.Panel1
    '
    Me.SplitContainer.Panel1.Controls.Add(Me.GridControl)
    Me.SplitContainer.Size = New System.Drawing.Size(966, 514)
    Me.SplitContainer.TabIndex = 9
    '
    'EditMenuItem
    '
    Me.EditMenuItem.Image = ImageResources.LoadBitmap085()
    Me.EditMenuItem.Name = CallerVerifier.GetString2(-1143594847)
    Me.EditMenuItem.Size = New System.Drawing.Size(243, 22)
    Me.EditMenuItem.Text = CallerVerifier.GetString2(-1143594894)
    '
    'RecordGridForm41
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(966, 593)
    Me.Controls.Add(Me.SplitContainer)
    Me.Controls.Add(Me.LeftDock)
    Me.Controls.Add(Me.RightDock)
    Me.Controls.Add(Me.BottomDock)
    Me.Controls.Add(Me.TopDock)
    Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142625496)), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.Name = CallerVerifier.GetString2(-1142625530)
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = CallerVerifier.GetString2(-1144223961)
    CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TextRepository, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ProgressRepository, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GridContextMenu.ResumeLayout(False)
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer.Panel1.ResumeLayout(False)
    CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
  Friend WithEvents MainBar As DevExpress.XtraBars.Bar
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
  Friend WithEvents OptionsItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
  Friend WithEvents ColumnsItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
  Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
  Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents FileMenuItem As DevExpress.XtraBars.BarSubItem
  Friend WithEvents SelectionModeItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents GridMenuItem As DevExpress.XtraBars.BarSubItem
  Friend WithEvents ClearFilterItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents ShowFilterItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents SettingsMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ReloadMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents DeactivateMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ActivateMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolsMenuItem As DevExpress.XtraBars.BarSubItem
  Friend WithEvents DeactivateItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents ActivateItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents PageSizeItem As DevExpress.XtraBars.BarEditItem
  Friend WithEvents TextRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
  Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents InfoItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents ViewItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents DetailsItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents RemoveItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents DetailFormItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents RemoveSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ArchiveMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SizeEditItem As DevExpress.XtraBars.BarEditItem
  Friend WithEvents ProgressRepository As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
  Friend WithEvents PageMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ViewMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ExportAllMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents FifthSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ExportCheckedMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SixthSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents SelectMatchesMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents DeselectMatchesMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
  Friend WithEvents GridMenuGroupItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents PurgeMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
