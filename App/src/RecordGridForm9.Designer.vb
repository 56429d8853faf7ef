<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordGridForm9
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm9))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ResetFiltersItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowFiltersItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RowSelectionItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LookupEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.LookupComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.CopyRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenChildFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ProgressEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressRepository = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.ToolsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.EditRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.RootCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextInfoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextRemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextResetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnChooserItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        Me.ContextPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSendMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.Panel1.SuspendLayout()
        CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolsBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RootCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusInfoItem, Me.FilterRowItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.LookupEditItem, Me.CopyRowsItem, Me.ViewMenuItem, Me.MultiSelectModeItem, Me.RowSelectionItem, Me.ExportMenuItem, Me.ResetFiltersItem, Me.ShowFiltersItem, Me.AutoColumnWidthItem, Me.ToolsMenuItem, Me.EditRecordItem, Me.ViewRecordItem, Me.CopyItem, Me.OpenChildFormItem, Me.ProgressEditItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 33
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LookupComboBox, Me.ProgressRepository})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenuItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ViewMenuItem.Id = 20
        Me.ViewMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowSelectionItem)})
        Me.ViewMenuItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ExportMenuItem.Id = 23
        Me.ExportMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ResetFiltersItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFiltersItem)})
        Me.ExportMenuItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'ResetFiltersItem
        '
        Me.ResetFiltersItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.ResetFiltersItem.Id = 24
        Me.ResetFiltersItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ShowFiltersItem
        '
        Me.ShowFiltersItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ShowFiltersItem.Id = 25
        Me.ShowFiltersItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'RowSelectionItem
        '
        Me.RowSelectionItem.BindableChecked = True
        Me.RowSelectionItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.RowSelectionItem.Checked = True
        Me.RowSelectionItem.Id = 22
        Me.RowSelectionItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusInfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LookupEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CopyRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenChildFormItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ProgressEditItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'StatusInfoItem
        '
        Me.StatusInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusInfoItem.Id = 9
        Me.StatusInfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusInfoItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.StatusInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LookupEditItem
        '
        Me.LookupEditItem.Caption = CallerVerifier.GetString2(-1144319879)
        Me.LookupEditItem.Edit = Me.LookupComboBox
        Me.LookupEditItem.EditWidth = 170
        Me.LookupEditItem.Id = 17
        Me.LookupEditItem.Name = CallerVerifier.GetString2(-1144319921)
        '
        'LookupComboBox
        '
        Me.LookupComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.LookupComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookupComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupComboBox.Name = CallerVerifier.GetString2(-1144291671)
        Me.LookupComboBox.ValidateOnEnterKey = True
        '
        'CopyRowsItem
        '
        Me.CopyRowsItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.CopyRowsItem.Id = 18
        Me.CopyRowsItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.CopyRowsItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.CopyRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenChildFormItem
        '
        Me.OpenChildFormItem.Caption = CallerVerifier.GetString2(-1144678332)
        Me.OpenChildFormItem.Id = 31
        Me.OpenChildFormItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.OpenChildFormItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.OpenChildFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ProgressEditItem
        '
        Me.ProgressEditItem.Caption = CallerVerifier.GetString2(-1144302750)
        Me.ProgressEditItem.Edit = Me.ProgressRepository
        Me.ProgressEditItem.EditWidth = 150
        Me.ProgressEditItem.Id = 32
        Me.ProgressEditItem.Name = CallerVerifier.GetString2(-1144302901)
        Me.ProgressEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ProgressRepository
        '
        Me.ProgressRepository.Name = CallerVerifier.GetString2(-1144302885)
        Me.ProgressRepository.ShowTitle = True
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 1
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolsMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterRowItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem)})
        Me.ToolsBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.Caption = CallerVerifier.GetString2(-1144333300)
        Me.ToolsMenuItem.Id = 27
        Me.ToolsMenuItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ToolsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CopyItem)})
        Me.ToolsMenuItem.Name = CallerVerifier.GetString2(-1144023530)
        Me.ToolsMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditRecordItem
        '
        Me.EditRecordItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.EditRecordItem.Id = 28
        Me.EditRecordItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.EditRecordItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.EditRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewRecordItem
        '
        Me.ViewRecordItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.ViewRecordItem.Id = 29
        Me.ViewRecordItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ViewRecordItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.ViewRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CopyItem
        '
        Me.CopyItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.CopyItem.Id = 30
        Me.CopyItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.CopyItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.CopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = CallerVerifier.GetString2(-1144292194)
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
        'FilterRowItem
        '
        Me.FilterRowItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.FilterRowItem.Id = 12
        Me.FilterRowItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.FilterRowItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.FilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoColumnWidthItem
        '
        Me.AutoColumnWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.AutoColumnWidthItem.Id = 26
        Me.AutoColumnWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoColumnWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(839, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(839, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 514)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(839, 53)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'RootCheckItem
        '
        Me.RootCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.RootCheckItem.Id = 1
        Me.RootCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(839, 514)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextOpenMenuItem, Me.ContextEditMenuItem, Me.ContextDeleteMenuItem, Me.ContextSeparatorOne, Me.ContextSelectAllMenuItem, Me.ContextClearSelectionMenuItem, Me.ContextSeparatorTwo, Me.ContextPrintMenuItem, Me.ContextSendMenuItem, Me.ContextExitMenuItem, Me.ContextSaveMenuItem, Me.ContextInfoMenuItem, Me.ContextSeparatorThree, Me.ContextRemoveMenuItem, Me.ContextResetMenuItem, Me.ContextPreviewMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144310238)
        Me.GridContextMenu.Size = New System.Drawing.Size(244, 330)
        '
        'ContextOpenMenuItem
        '
        Me.ContextOpenMenuItem.Image = ImageResources.GetBitmap303()
        Me.ContextOpenMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.ContextOpenMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextOpenMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'ContextEditMenuItem
        '
        Me.ContextEditMenuItem.Image = ImageResources.BitmapResource024()
        Me.ContextEditMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.ContextEditMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextEditMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'ContextDeleteMenuItem
        '
        Me.ContextDeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.ContextDeleteMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextDeleteMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'ContextSeparatorOne
        '
        Me.ContextSeparatorOne.Name = CallerVerifier.GetString2(-1144057260)
        Me.ContextSeparatorOne.Size = New System.Drawing.Size(240, 6)
        '
        'ContextSelectAllMenuItem
        '
        Me.ContextSelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.ContextSelectAllMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextSelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ContextClearSelectionMenuItem
        '
        Me.ContextClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ContextClearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ContextClearSelectionMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextClearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ContextSeparatorTwo
        '
        Me.ContextSeparatorTwo.Name = CallerVerifier.GetString2(-1144057722)
        Me.ContextSeparatorTwo.Size = New System.Drawing.Size(240, 6)
        '
        'ContextSaveMenuItem
        '
        Me.ContextSaveMenuItem.Image = ImageResources.GetBitmap1232()
        Me.ContextSaveMenuItem.Name = CallerVerifier.GetString2(-1143174846)
        Me.ContextSaveMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextSaveMenuItem.Text = CallerVerifier.GetString2(-1143128798)
        '
        'ContextInfoMenuItem
        '
        Me.ContextInfoMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextCopyMenuItem})
        Me.ContextInfoMenuItem.Image = ImageResources.GetBitmap610()
        Me.ContextInfoMenuItem.Name = CallerVerifier.GetString2(-1142666589)
        Me.ContextInfoMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextInfoMenuItem.Text = CallerVerifier.GetString2(-1144327083)
        '
        'ContextCopyMenuItem
        '
        Me.ContextCopyMenuItem.Image = ImageResources.GetBitmap610()
        Me.ContextCopyMenuItem.Name = CallerVerifier.GetString2(-1142666606)
        Me.ContextCopyMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ContextCopyMenuItem.Text = CallerVerifier.GetString2(-1142666709)
        '
        'ContextSeparatorThree
        '
        Me.ContextSeparatorThree.Name = CallerVerifier.GetString2(-1144056839)
        Me.ContextSeparatorThree.Size = New System.Drawing.Size(240, 6)
        '
        'ContextRemoveMenuItem
        '
        Me.ContextRemoveMenuItem.Image = ImageResources.BitmapResource036()
        Me.ContextRemoveMenuItem.Name = CallerVerifier.GetString2(-1142666740)
        Me.ContextRemoveMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextRemoveMenuItem.Text = CallerVerifier.GetString2(-1142666283)
        '
        'ContextResetMenuItem
        '
        Me.ContextResetMenuItem.Image = ImageResources.GetResetImage()
        Me.ContextResetMenuItem.Name = CallerVerifier.GetString2(-1142666340)
        Me.ContextResetMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextResetMenuItem.Text = CallerVerifier.GetString2(-1142666439)
        '
        'ContextPreviewMenuItem
        '
        Me.ContextPreviewMenuItem.Image = ImageResources.LoadBitmap085()
        Me.ContextPreviewMenuItem.Name = CallerVerifier.GetString2(-1143594847)
        Me.ContextPreviewMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextPreviewMenuItem.Text = CallerVerifier.GetString2(-1143594894)
        '
        'DataView
        '
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DataView.ColumnPanelRowHeight = 40
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.DataView.IndicatorWidth = 45
        Me.DataView.Name = CallerVerifier.GetString2(-1144057057)
        Me.DataView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DataView.OptionsBehavior.Editable = False
        Me.DataView.OptionsBehavior.ReadOnly = True
        Me.DataView.OptionsCustomization.AllowRowSizing = True
        Me.DataView.OptionsFind.AlwaysVisible = True
        Me.DataView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.DataView.OptionsMenu.EnableGroupRowMenu = True
        Me.DataView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.DataView.OptionsMenu.ShowFooterItem = True
        Me.DataView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.ColumnAutoWidth = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowAutoFilterRow = True
        '
        'ColumnChooserItem
        '
        Me.ColumnChooserItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ColumnChooserItem.Id = 7
        Me.ColumnChooserItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ColumnChooserItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.ColumnChooserItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.DataGrid
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer.Name = CallerVerifier.GetString2(-1144058826)
        '
        'GridSplitContainer.Panel1
        '
        Me.GridSplitContainer.Panel1.Controls.Add(Me.DataGrid)
        Me.GridSplitContainer.Size = New System.Drawing.Size(839, 514)
        Me.GridSplitContainer.TabIndex = 9
        '
        'ContextPrintMenuItem
        '
        Me.ContextPrintMenuItem.Image = ImageResources.GetBitmap092()
        Me.ContextPrintMenuItem.Name = CallerVerifier.GetString2(-1142665990)
        Me.ContextPrintMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextPrintMenuItem.Text = CallerVerifier.GetString2(-1144023939)
        '
        'ContextSendMenuItem
        '
        Me.ContextSendMenuItem.Image = ImageResources.BitmapResource087()
        Me.ContextSendMenuItem.Name = CallerVerifier.GetString2(-1144906435)
        Me.ContextSendMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextSendMenuItem.Text = CallerVerifier.GetString2(-1144328448)
        '
        'ContextExitMenuItem
        '
        Me.ContextExitMenuItem.Image = ImageResources.GetBitmap252()
        Me.ContextExitMenuItem.Name = CallerVerifier.GetString2(-1142664411)
        Me.ContextExitMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ContextExitMenuItem.Text = CallerVerifier.GetString2(-1143279230)
        '
        'RecordGridForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 593)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142663956)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142663995)
        Me.Text = CallerVerifier.GetString2(-1144102471)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.Panel1.ResumeLayout(False)
        CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RootCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents FilterRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColumnChooserItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LookupEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents LookupComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents CopyRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ResetFiltersItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFiltersItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RowSelectionItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoColumnWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents EditRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenChildFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextResetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ProgressRepository As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents ContextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents ContextInfoMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSendMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextExitMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
