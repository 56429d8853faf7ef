<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridViewForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridViewForm))
        Me.ItemManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ActionsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ToolsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.HideColumnsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LookupItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RowSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewSelectorItem = New DevExpress.XtraBars.BarEditItem()
        Me.ViewSelectorEdit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BatchProcessItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ProgressItem = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressBarEdit = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.MenuSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BatchItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ViewSettingsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ExtraCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextProcessItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.LookupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        Me.DateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ViewSelectorEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'ItemManager
        '
        Me.ItemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ActionBar})
        Me.ItemManager.DockControls.Add(Me.TopDock)
        Me.ItemManager.DockControls.Add(Me.BottomDock)
        Me.ItemManager.DockControls.Add(Me.LeftDock)
        Me.ItemManager.DockControls.Add(Me.RightDock)
        Me.ItemManager.Form = Me
        Me.ItemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ExtraCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.StatusItem, Me.ViewSettingsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewSelectorItem, Me.BatchProcessItem, Me.ActionsSubItem, Me.MultiSelectItem, Me.RowSelectItem, Me.ToolsSubItem, Me.HideColumnsItem, Me.LookupItem, Me.AutoWidthItem, Me.FooterItem, Me.MenuSubItem, Me.CloseItem, Me.DetailItem, Me.BatchItem, Me.ReportItem, Me.ProgressItem})
        Me.ItemManager.MainMenu = Me.MainMenuBar
        Me.ItemManager.MaxItemId = 34
        Me.ItemManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ViewSelectorEdit, Me.ProgressBarEdit})
        Me.ItemManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ActionsSubItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ActionsSubItem
        '
        Me.ActionsSubItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ActionsSubItem.Id = 20
        Me.ActionsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolsSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowSelectItem)})
        Me.ActionsSubItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ToolsSubItem
        '
        Me.ToolsSubItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ToolsSubItem.Id = 23
        Me.ToolsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HideColumnsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LookupItem)})
        Me.ToolsSubItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'HideColumnsItem
        '
        Me.HideColumnsItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.HideColumnsItem.Id = 24
        Me.HideColumnsItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'LookupItem
        '
        Me.LookupItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.LookupItem.Id = 25
        Me.LookupItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'RowSelectItem
        '
        Me.RowSelectItem.BindableChecked = True
        Me.RowSelectItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.RowSelectItem.Checked = True
        Me.RowSelectItem.Id = 22
        Me.RowSelectItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSelectorItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BatchProcessItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ProgressItem, True)})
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
        'ViewSelectorItem
        '
        Me.ViewSelectorItem.Caption = CallerVerifier.GetString2(-1144319879)
        Me.ViewSelectorItem.Edit = Me.ViewSelectorEdit
        Me.ViewSelectorItem.EditWidth = 170
        Me.ViewSelectorItem.Id = 17
        Me.ViewSelectorItem.Name = CallerVerifier.GetString2(-1144319921)
        '
        'ViewSelectorEdit
        '
        Me.ViewSelectorEdit.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ViewSelectorEdit.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ViewSelectorEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ViewSelectorEdit.Name = CallerVerifier.GetString2(-1144291671)
        Me.ViewSelectorEdit.ValidateOnEnterKey = True
        '
        'BatchProcessItem
        '
        Me.BatchProcessItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.BatchProcessItem.Id = 18
        Me.BatchProcessItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.BatchProcessItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.BatchProcessItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReportItem
        '
        Me.ReportItem.Caption = CallerVerifier.GetString2(-1144678332)
        Me.ReportItem.Id = 32
        Me.ReportItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.ReportItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.ReportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ProgressItem
        '
        Me.ProgressItem.Caption = CallerVerifier.GetString2(-1144302750)
        Me.ProgressItem.Edit = Me.ProgressBarEdit
        Me.ProgressItem.EditWidth = 150
        Me.ProgressItem.Id = 33
        Me.ProgressItem.Name = CallerVerifier.GetString2(-1144302901)
        Me.ProgressItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ProgressBarEdit
        '
        Me.ProgressBarEdit.Name = CallerVerifier.GetString2(-1144302885)
        Me.ProgressBarEdit.ShowTitle = True
        Me.ProgressBarEdit.Step = 1
        '
        'ActionBar
        '
        Me.ActionBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ActionBar.DockCol = 0
        Me.ActionBar.DockRow = 1
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MenuSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSettingsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.ActionBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'MenuSubItem
        '
        Me.MenuSubItem.Caption = CallerVerifier.GetString2(-1144333300)
        Me.MenuSubItem.Id = 28
        Me.MenuSubItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.MenuSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailItem), New DevExpress.XtraBars.LinkPersistInfo(Me.BatchItem)})
        Me.MenuSubItem.Name = CallerVerifier.GetString2(-1144023530)
        Me.MenuSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.CloseItem.Id = 29
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.CloseItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailItem
        '
        Me.DetailItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.DetailItem.Id = 30
        Me.DetailItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.DetailItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.DetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BatchItem
        '
        Me.BatchItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.BatchItem.Id = 31
        Me.BatchItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BatchItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.BatchItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 21
        Me.MultiSelectItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'ViewSettingsItem
        '
        Me.ViewSettingsItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ViewSettingsItem.Id = 12
        Me.ViewSettingsItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ViewSettingsItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ViewSettingsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.TopDock.Manager = Me.ItemManager
        Me.TopDock.Size = New System.Drawing.Size(870, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.ItemManager
        Me.BottomDock.Size = New System.Drawing.Size(870, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.ItemManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 514)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(870, 53)
        Me.RightDock.Manager = Me.ItemManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'ExtraCheckItem
        '
        Me.ExtraCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ExtraCheckItem.Id = 1
        Me.ExtraCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.GridContextMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(0, 0)
        Me.MainGrid.MainView = Me.MainView
        Me.MainGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.MainGrid.Size = New System.Drawing.Size(870, 514)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseMenuItem, Me.DetailMenuItem, Me.ContextProcessItem, Me.FirstSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondSeparator, Me.LookupMenuItem, Me.DateMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144310238)
        Me.GridContextMenu.Size = New System.Drawing.Size(205, 192)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap303()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.CloseMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'DetailMenuItem
        '
        Me.DetailMenuItem.Image = ImageResources.BitmapResource024()
        Me.DetailMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.DetailMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DetailMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'ContextProcessItem
        '
        Me.ContextProcessItem.Image = ImageResources.BitmapResource008()
        Me.ContextProcessItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.ContextProcessItem.Size = New System.Drawing.Size(204, 22)
        Me.ContextProcessItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.FirstSeparator.Size = New System.Drawing.Size(201, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ClearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.SecondSeparator.Size = New System.Drawing.Size(201, 6)
        '
        'LookupMenuItem
        '
        Me.LookupMenuItem.Image = ImageResources.GetBitmap410()
        Me.LookupMenuItem.Name = CallerVerifier.GetString2(-1144855692)
        Me.LookupMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.LookupMenuItem.Text = CallerVerifier.GetString2(-1144855807)
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.ColumnPanelRowHeight = 40
        Me.MainView.GridControl = Me.MainGrid
        Me.MainView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainView.IndicatorWidth = 45
        Me.MainView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainView.OptionsBehavior.Editable = False
        Me.MainView.OptionsBehavior.ReadOnly = True
        Me.MainView.OptionsCustomization.AllowRowSizing = True
        Me.MainView.OptionsFind.AlwaysVisible = True
        Me.MainView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.MainView.OptionsMenu.EnableGroupRowMenu = True
        Me.MainView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.MainView.OptionsMenu.ShowFooterItem = True
        Me.MainView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.MainView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.ColumnAutoWidth = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.PrintItem.Id = 7
        Me.PrintItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.MainGrid
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = CallerVerifier.GetString2(-1144058826)
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.MainGrid)
        Me.SplitContainer.Size = New System.Drawing.Size(870, 514)
        Me.SplitContainer.TabIndex = 9
        '
        'DateMenuItem
        '
        Me.DateMenuItem.Image = ImageResources.LoadBitmap085()
        Me.DateMenuItem.Name = CallerVerifier.GetString2(-1143594847)
        Me.DateMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DateMenuItem.Text = CallerVerifier.GetString2(-1143594894)
        '
        'GridViewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142664699)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142664202)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143359409)
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ViewSelectorEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ItemManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ExtraCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents ViewSettingsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSelectorItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ViewSelectorEdit As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BatchProcessItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HideColumnsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LookupItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RowSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextProcessItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BatchItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LookupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ProgressBarEdit As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents DateMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
