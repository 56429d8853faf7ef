<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordsForm6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordsForm6))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ActionsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.DeleteAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ElapsedTimeItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ProgressItem = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressBarRepository = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.MainToolBar = New DevExpress.XtraBars.Bar()
        Me.PrintMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SettingsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextFirstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPrintPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextAutoWidthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMultiSelectToggleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMultiSelectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportSubMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextDeleteAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDateRangeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ReportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        Me.ContextCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.Panel1.SuspendLayout()
        CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.MainToolBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SettingsCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.ElapsedTimeItem, Me.SelectAllItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.SearchEditItem, Me.DeleteItem, Me.ActionsMenuItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ExportMenuItem, Me.DeleteAllItem, Me.ClearItem, Me.AutoColumnWidthItem, Me.PrintMenuItem, Me.OpenItem, Me.ViewRecordItem, Me.CopyItem, Me.DetailsItem, Me.ProgressItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 34
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox, Me.ProgressBarRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ActionsMenuItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'ActionsMenuItem
        '
        Me.ActionsMenuItem.Caption = "File"
        Me.ActionsMenuItem.Id = 20
        Me.ActionsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ActionsMenuItem.Name = "ActionsMenuItem"
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Caption = "Print"
        Me.ExportMenuItem.Id = 23
        Me.ExportMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearItem)})
        Me.ExportMenuItem.Name = "ExportMenuItem"
        '
        'DeleteAllItem
        '
        Me.DeleteAllItem.Caption = "View the Report in Preview"
        Me.DeleteAllItem.Id = 24
        Me.DeleteAllItem.Name = "DeleteAllItem"
        '
        'ClearItem
        '
        Me.ClearItem.Caption = "Export to File"
        Me.ClearItem.Id = 25
        Me.ClearItem.Name = "ClearItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Response Time"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ElapsedTimeItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ProgressItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'ElapsedTimeItem
        '
        Me.ElapsedTimeItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.ElapsedTimeItem.Id = 9
        Me.ElapsedTimeItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ElapsedTimeItem.Name = "ElapsedTimeItem"
        Me.ElapsedTimeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = "Record Name:"
        Me.SearchEditItem.Edit = Me.SearchComboBox
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.Name = "SearchEditItem"
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.SearchComboBox.Name = "SearchComboBox"
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Suggestions"
        Me.DeleteItem.Id = 18
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailsItem
        '
        Me.DetailsItem.Caption = "Clear Search Filter"
        Me.DetailsItem.Id = 32
        Me.DetailsItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.DetailsItem.Name = "DetailsItem"
        Me.DetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ProgressItem
        '
        Me.ProgressItem.Caption = "Zoom"
        Me.ProgressItem.Edit = Me.ProgressBarRepository
        Me.ProgressItem.EditWidth = 150
        Me.ProgressItem.Id = 33
        Me.ProgressItem.Name = "ProgressItem"
        Me.ProgressItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ProgressBarRepository
        '
        Me.ProgressBarRepository.Name = "ProgressBarRepository"
        Me.ProgressBarRepository.ShowTitle = True
        '
        'MainToolBar
        '
        Me.MainToolBar.BarName = "Popup menu"
        Me.MainToolBar.DockCol = 0
        Me.MainToolBar.DockRow = 1
        Me.MainToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem)})
        Me.MainToolBar.Text = "Popup menu"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Caption = "&Window"
        Me.PrintMenuItem.Id = 28
        Me.PrintMenuItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.PrintMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CopyItem)})
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenItem
        '
        Me.OpenItem.Caption = "Add New Row"
        Me.OpenItem.Id = 29
        Me.OpenItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.OpenItem.Name = "OpenItem"
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewRecordItem
        '
        Me.ViewRecordItem.Caption = "Duplicate Selected Rows"
        Me.ViewRecordItem.Id = 30
        Me.ViewRecordItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ViewRecordItem.Name = "ViewRecordItem"
        Me.ViewRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CopyItem
        '
        Me.CopyItem.Caption = "Edit Selected Rows"
        Me.CopyItem.Id = 31
        Me.CopyItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.CopyItem.Name = "CopyItem"
        Me.CopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Search"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Grouping"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Suggestions"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Search Box"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "W&indows"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = "Print"
        Me.SelectAllItem.Id = 12
        Me.SelectAllItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.SelectAllItem.Name = "SelectAllItem"
        Me.SelectAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoColumnWidthItem
        '
        Me.AutoColumnWidthItem.Caption = "Enable Scrolling"
        Me.AutoColumnWidthItem.Id = 26
        Me.AutoColumnWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoColumnWidthItem.Name = "AutoColumnWidthItem"
        Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(911, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(911, 26)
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
        Me.RightDock.Location = New System.Drawing.Point(911, 53)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'SettingsCheckItem
        '
        Me.SettingsCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.SettingsCheckItem.Id = 1
        Me.SettingsCheckItem.Name = "SettingsCheckItem"
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.GridContextMenu
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(911, 514)
        Me.Grid.TabIndex = 4
        Me.Grid.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[True]
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextFirstMenuItem, Me.ContextPrintPreviewMenuItem, Me.ContextDeleteMenuItem, Me.ContextSeparatorOne, Me.ContextSelectAllMenuItem, Me.ContextClearSelectionMenuItem, Me.ContextSeparatorTwo, Me.ContextCopyMenuItem, Me.ContextEditMenuItem, Me.ContextMailMenuItem, Me.ContextReloadMenuItem, Me.ContextAutoWidthMenuItem, Me.ContextMultiSelectToggleMenuItem, Me.ContextMultiSelectMenuItem, Me.SaveMenuItem, Me.ContextSeparatorThree, Me.ContextDeleteAllMenuItem, Me.ContextClearAllMenuItem, Me.ContextDateRangeMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(244, 396)
        '
        'ContextFirstMenuItem
        '
        Me.ContextFirstMenuItem.Image = ImageResources.GetBitmap303()
        Me.ContextFirstMenuItem.Name = "ContextFirstMenuItem"
        Me.ContextFirstMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextFirstMenuItem.Text = "Add New Row"
        '
        'ContextPrintPreviewMenuItem
        '
        Me.ContextPrintPreviewMenuItem.Image = ImageResources.BitmapResource024()
        Me.ContextPrintPreviewMenuItem.Name = "ContextPrintPreviewMenuItem"
        Me.ContextPrintPreviewMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextPrintPreviewMenuItem.Text = "Duplicate Selected Rows"
        '
        'ContextDeleteMenuItem
        '
        Me.ContextDeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteMenuItem.Name = "ContextDeleteMenuItem"
        Me.ContextDeleteMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextDeleteMenuItem.Text = "Edit Selected Rows"
        '
        'ContextSeparatorOne
        '
        Me.ContextSeparatorOne.Name = "ContextSeparatorOne"
        Me.ContextSeparatorOne.Size = New System.Drawing.Size(240, 6)
        '
        'ContextSelectAllMenuItem
        '
        Me.ContextSelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllMenuItem.Name = "ContextSelectAllMenuItem"
        Me.ContextSelectAllMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextSelectAllMenuItem.Text = "Select All"
        '
        'ContextClearSelectionMenuItem
        '
        Me.ContextClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ContextClearSelectionMenuItem.Name = "ContextClearSelectionMenuItem"
        Me.ContextClearSelectionMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextClearSelectionMenuItem.Text = "Clear Selection"
        '
        'ContextSeparatorTwo
        '
        Me.ContextSeparatorTwo.Name = "ContextSeparatorTwo"
        Me.ContextSeparatorTwo.Size = New System.Drawing.Size(240, 6)
        '
        'ContextReloadMenuItem
        '
        Me.ContextReloadMenuItem.Image = ImageResources.GetBitmap1232()
        Me.ContextReloadMenuItem.Name = "ContextReloadMenuItem"
        Me.ContextReloadMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextReloadMenuItem.Text = CallerVerifier.GetString2(-1143128798)
        '
        'ContextAutoWidthMenuItem
        '
        Me.ContextAutoWidthMenuItem.Image = ImageResources.BitmapResource124()
        Me.ContextAutoWidthMenuItem.Name = "ContextAutoWidthMenuItem"
        Me.ContextAutoWidthMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextAutoWidthMenuItem.Text = "Column AutoWidth"
        '
        'ContextMultiSelectToggleMenuItem
        '
        Me.ContextMultiSelectToggleMenuItem.Image = ImageResources.LoadBitmap003()
        Me.ContextMultiSelectToggleMenuItem.Name = "ContextMultiSelectToggleMenuItem"
        Me.ContextMultiSelectToggleMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextMultiSelectToggleMenuItem.Text = CallerVerifier.GetString2(-1143685865)
        '
        'ContextMultiSelectMenuItem
        '
        Me.ContextMultiSelectMenuItem.Image = ImageResources.LoadBitmap023()
        Me.ContextMultiSelectMenuItem.Name = "ContextMultiSelectMenuItem"
        Me.ContextMultiSelectMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextMultiSelectMenuItem.Text = CallerVerifier.GetString2(-1144908942)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportSubMenuItem})
        Me.SaveMenuItem.Image = ImageResources.GetBitmap610()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.SaveMenuItem.Text = CallerVerifier.GetString2(-1144327083)
        '
        'ExportSubMenuItem
        '
        Me.ExportSubMenuItem.Image = ImageResources.GetBitmap610()
        Me.ExportSubMenuItem.Name = "ExportSubMenuItem"
        Me.ExportSubMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ExportSubMenuItem.Text = CallerVerifier.GetString2(-1142666709)
        '
        'ContextSeparatorThree
        '
        Me.ContextSeparatorThree.Name = "ContextSeparatorThree"
        Me.ContextSeparatorThree.Size = New System.Drawing.Size(240, 6)
        '
        'ContextDeleteAllMenuItem
        '
        Me.ContextDeleteAllMenuItem.Image = ImageResources.BitmapResource036()
        Me.ContextDeleteAllMenuItem.Name = "ContextDeleteAllMenuItem"
        Me.ContextDeleteAllMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextDeleteAllMenuItem.Text = CallerVerifier.GetString2(-1142666283)
        '
        'ContextClearAllMenuItem
        '
        Me.ContextClearAllMenuItem.Image = ImageResources.GetClearAllBitmap()
        Me.ContextClearAllMenuItem.Name = "ContextClearAllMenuItem"
        Me.ContextClearAllMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextClearAllMenuItem.Text = CallerVerifier.GetString2(-1142666439)
        '
        'ContextDateRangeMenuItem
        '
        Me.ContextDateRangeMenuItem.Image = ImageResources.LoadBitmap085()
        Me.ContextDateRangeMenuItem.Name = "ContextDateRangeMenuItem"
        Me.ContextDateRangeMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextDateRangeMenuItem.Text = CallerVerifier.GetString2(-1143594894)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.Grid
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 48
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
        'ReportItem
        '
        Me.ReportItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReportItem.Id = 7
        Me.ReportItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReportItem.Name = "ReportItem"
        Me.ReportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.Grid
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer.Name = "GridSplitContainer"
        '
        'GridSplitContainer.Panel1
        '
        Me.GridSplitContainer.Panel1.Controls.Add(Me.Grid)
        Me.GridSplitContainer.Size = New System.Drawing.Size(911, 514)
        Me.GridSplitContainer.TabIndex = 9
        '
        'ContextCopyMenuItem
        '
        Me.ContextCopyMenuItem.Image = ImageResources.GetBitmap092()
        Me.ContextCopyMenuItem.Name = "ContextCopyMenuItem"
        Me.ContextCopyMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextCopyMenuItem.Text = CallerVerifier.GetString2(-1144023939)
        '
        'ContextEditMenuItem
        '
        Me.ContextEditMenuItem.Image = ImageResources.BitmapResource087()
        Me.ContextEditMenuItem.Name = "ContextEditMenuItem"
        Me.ContextEditMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextEditMenuItem.Text = CallerVerifier.GetString2(-1143681872)
        '
        'ContextMailMenuItem
        '
        Me.ContextMailMenuItem.Image = ImageResources.GetBitmap222()
        Me.ContextMailMenuItem.Name = "ContextMailMenuItem"
        Me.ContextMailMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextMailMenuItem.Text = CallerVerifier.GetString2(-1144845480)
        '
        'RecordsForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 593)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "RecordsForm6"
        Me.Text = "Form"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.Panel1.ResumeLayout(False)
        CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ElapsedTimeItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SettingsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MainToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ReportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents DeleteAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoColumnWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextFirstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextDeleteAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMultiSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMultiSelectToggleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ProgressBarRepository As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents ContextReloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextAutoWidthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportSubMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDateRangeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMailMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
