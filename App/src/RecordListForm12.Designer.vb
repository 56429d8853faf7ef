<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordListForm12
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordListForm12))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.DataMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ReportMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.HideSummaryItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowSummaryItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectFlagItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenMainWindowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SyncItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyMultiSelectItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SearchBar = New DevExpress.XtraBars.Bar()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.SearchItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.GridOptionItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenItemMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportFileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ReloadShortcutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.SecondaryBar, Me.SearchBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GridOptionItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.StatusTextItem, Me.ApplyMultiSelectItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.SearchItem, Me.DataMenuItem, Me.MultiSelectModeItem, Me.MultiSelectFlagItem, Me.ReportMenuItem, Me.HideSummaryItem, Me.ShowSummaryItem, Me.ColumnAutoWidthItem, Me.AddRecordItem, Me.EditRecordItem, Me.DeleteRecordItem, Me.OpenMainWindowItem, Me.SyncItem, Me.ExportRecordItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 33
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DataMenuItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'DataMenuItem
        '
        Me.DataMenuItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.DataMenuItem.Id = 20
        Me.DataMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReportMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectFlagItem)})
        Me.DataMenuItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ReportMenuItem
        '
        Me.ReportMenuItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ReportMenuItem.Id = 23
        Me.ReportMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HideSummaryItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowSummaryItem)})
        Me.ReportMenuItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'HideSummaryItem
        '
        Me.HideSummaryItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.HideSummaryItem.Id = 24
        Me.HideSummaryItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ShowSummaryItem
        '
        Me.ShowSummaryItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ShowSummaryItem.Id = 25
        Me.ShowSummaryItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectFlagItem
        '
        Me.MultiSelectFlagItem.BindableChecked = True
        Me.MultiSelectFlagItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectFlagItem.Checked = True
        Me.MultiSelectFlagItem.Id = 22
        Me.MultiSelectFlagItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportRecordItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenMainWindowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SyncItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'AddRecordItem
        '
        Me.AddRecordItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.AddRecordItem.Id = 27
        Me.AddRecordItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRecordItem.Name = CallerVerifier.GetString2(-1142440881)
        Me.AddRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditRecordItem
        '
        Me.EditRecordItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.EditRecordItem.Id = 28
        Me.EditRecordItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.EditRecordItem.Name = CallerVerifier.GetString2(-1142440868)
        Me.EditRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteRecordItem
        '
        Me.DeleteRecordItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.DeleteRecordItem.Id = 29
        Me.DeleteRecordItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteRecordItem.Name = CallerVerifier.GetString2(-1142440928)
        Me.DeleteRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportRecordItem
        '
        Me.ExportRecordItem.Caption = CallerVerifier.GetString2(-1144024558)
        Me.ExportRecordItem.Id = 32
        Me.ExportRecordItem.ImageOptions.Image = ImageResources.GetBitmap0992()
        Me.ExportRecordItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.ExportRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenMainWindowItem
        '
        Me.OpenMainWindowItem.Caption = CallerVerifier.GetString2(-1144375407)
        Me.OpenMainWindowItem.Id = 30
        Me.OpenMainWindowItem.ImageOptions.Image = ImageResources.BitmapResource078()
        Me.OpenMainWindowItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.OpenMainWindowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SyncItem
        '
        Me.SyncItem.Caption = CallerVerifier.GetString2(-1144822804)
        Me.SyncItem.Id = 31
        Me.SyncItem.ImageOptions.Image = ImageResources.GetBitmap1072()
        Me.SyncItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.SyncItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 2
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyMultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.SecondaryBar.Text = CallerVerifier.GetString2(-1144292212)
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
        'ApplyMultiSelectItem
        '
        Me.ApplyMultiSelectItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ApplyMultiSelectItem.Id = 12
        Me.ApplyMultiSelectItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ApplyMultiSelectItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ApplyMultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchBar
        '
        Me.SearchBar.BarName = CallerVerifier.GetString2(-1142440907)
        Me.SearchBar.DockCol = 0
        Me.SearchBar.DockRow = 1
        Me.SearchBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SearchBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusTextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchItem)})
        Me.SearchBar.Text = CallerVerifier.GetString2(-1142440907)
        '
        'StatusTextItem
        '
        Me.StatusTextItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusTextItem.Id = 9
        Me.StatusTextItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusTextItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.StatusTextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'SearchItem
        '
        Me.SearchItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.SearchItem.Id = 18
        Me.SearchItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.SearchItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.SearchItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(917, 78)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(917, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 78)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 489)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(917, 78)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 489)
        '
        'GridOptionItem
        '
        Me.GridOptionItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.GridOptionItem.Id = 1
        Me.GridOptionItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 78)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = CallerVerifier.GetString2(-1144058852)
        Me.GridControl.Size = New System.Drawing.Size(917, 489)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRecordMenuItem, Me.EditRecordMenuItem, Me.DeleteRecordMenuItem, Me.MenuSeparator, Me.ExportMenuItem, Me.ViewRecordMenuItem, Me.OpenItemMenuItem, Me.ExportFileMenuItem, Me.ImportFileMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144310238)
        Me.GridContextMenu.Size = New System.Drawing.Size(190, 208)
        '
        'AddRecordMenuItem
        '
        Me.AddRecordMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRecordMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.AddRecordMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AddRecordMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'EditRecordMenuItem
        '
        Me.EditRecordMenuItem.Image = ImageResources.BitmapResource024()
        Me.EditRecordMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.EditRecordMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.EditRecordMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'DeleteRecordMenuItem
        '
        Me.DeleteRecordMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteRecordMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.DeleteRecordMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.DeleteRecordMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.MenuSeparator.Size = New System.Drawing.Size(186, 6)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = ImageResources.GetBitmap0992()
        Me.ExportMenuItem.Name = CallerVerifier.GetString2(-1144678353)
        Me.ExportMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ExportMenuItem.Text = CallerVerifier.GetString2(-1144024558)
        '
        'OpenItemMenuItem
        '
        Me.OpenItemMenuItem.Image = ImageResources.BitmapResource102()
        Me.OpenItemMenuItem.Name = CallerVerifier.GetString2(-1144902101)
        Me.OpenItemMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.OpenItemMenuItem.Text = CallerVerifier.GetString2(-1144901650)
        '
        'ExportFileMenuItem
        '
        Me.ExportFileMenuItem.Image = ImageResources.GetBitmap084()
        Me.ExportFileMenuItem.Name = CallerVerifier.GetString2(-1142452264)
        Me.ExportFileMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ExportFileMenuItem.Text = CallerVerifier.GetString2(-1142452321)
        '
        'ImportFileMenuItem
        '
        Me.ImportFileMenuItem.Image = ImageResources.GetBitmap41()
        Me.ImportFileMenuItem.Name = CallerVerifier.GetString2(-1142452356)
        Me.ImportFileMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ImportFileMenuItem.Text = CallerVerifier.GetString2(-1142452425)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView.ColumnPanelRowHeight = 35
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = CallerVerifier.GetString2(-1144057057)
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
        'ReloadShortcutItem
        '
        Me.ReloadShortcutItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadShortcutItem.Id = 7
        Me.ReloadShortcutItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadShortcutItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.ReloadShortcutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewRecordMenuItem
        '
        Me.ViewRecordMenuItem.Image = ImageResources.GetBitmap1232()
        Me.ViewRecordMenuItem.Name = CallerVerifier.GetString2(-1143174846)
        Me.ViewRecordMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ViewRecordMenuItem.Text = CallerVerifier.GetString2(-1143128798)
        '
        'RecordListForm12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(917, 593)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142451992)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143662616)
        Me.Text = CallerVerifier.GetString2(-1144842721)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusTextItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridOptionItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyMultiSelectItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ReloadShortcutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SearchItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ReportMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HideSummaryItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowSummaryItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectFlagItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SearchBar As DevExpress.XtraBars.Bar
    Friend WithEvents AddRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMainWindowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SyncItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenItemMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
