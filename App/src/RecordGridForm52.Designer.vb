Partial Class RecordGridForm52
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm52))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuGroup = New DevExpress.XtraBars.BarSubItem()
        Me.ExportMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplySearchItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenLinkedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PageSizeItem = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressBarEdit = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.ExportSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RemoveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenListItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenDetailItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.OptionCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RecordGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextEditItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextRefreshItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTop = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorMiddle = New System.Windows.Forms.ToolStripSeparator()
        Me.HistoryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportCsvMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BulkActionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiSelectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiSelectToggleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorBottom = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ActionBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.StatusTextItem, Me.ReloadItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.SearchEditItem, Me.ApplySearchItem, Me.MainMenuGroup, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ExportMenu, Me.CollapseGroupsItem, Me.ExpandGroupsItem, Me.AutoColumnWidthItem, Me.FooterItem, Me.ExportSubItem, Me.ExportItem, Me.DeleteItem, Me.RemoveItem, Me.OpenDetailItem, Me.OpenLinkedItem, Me.PageSizeItem, Me.OpenListItem})
        Me.BarManager1.MainMenu = Me.MainMenuBar
        Me.BarManager1.MaxItemId = 36
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox, Me.ProgressBarEdit})
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MainMenuGroup)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'MainMenuGroup
        '
        Me.MainMenuGroup.Caption = "Sort"
        Me.MainMenuGroup.Id = 20
        Me.MainMenuGroup.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.MainMenuGroup.Name = "MainMenuGroup"
        '
        'ExportMenu
        '
        Me.ExportMenu.Caption = "Mở rộng"
        Me.ExportMenu.Id = 23
        Me.ExportMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandGroupsItem)})
        Me.ExportMenu.Name = "ExportMenu"
        '
        'CollapseGroupsItem
        '
        Me.CollapseGroupsItem.Caption = "In"
        Me.CollapseGroupsItem.Id = 24
        Me.CollapseGroupsItem.Name = "CollapseGroupsItem"
        '
        'ExpandGroupsItem
        '
        Me.ExpandGroupsItem.Caption = "Thu gọn"
        Me.ExpandGroupsItem.Id = 25
        Me.ExpandGroupsItem.Name = "ExpandGroupsItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Tìm kiếm"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Thông báo"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusTextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplySearchItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenLinkedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PageSizeItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Thông báo"
        '
        'StatusTextItem
        '
        Me.StatusTextItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusTextItem.Id = 9
        Me.StatusTextItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusTextItem.Name = "StatusTextItem"
        Me.StatusTextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Đồng bộ"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = "Ngân hàng"
        Me.SearchEditItem.Edit = Me.SearchComboBox
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.Name = "SearchEditItem"
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchComboBox.Name = "SearchComboBox"
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'ApplySearchItem
        '
        Me.ApplySearchItem.Caption = "Đồng bộ"
        Me.ApplySearchItem.Id = 18
        Me.ApplySearchItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ApplySearchItem.Name = "ApplySearchItem"
        Me.ApplySearchItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenLinkedItem
        '
        Me.OpenLinkedItem.Caption = "Tìm nâng cao"
        Me.OpenLinkedItem.Id = 33
        Me.OpenLinkedItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.OpenLinkedItem.Name = "OpenLinkedItem"
        Me.OpenLinkedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PageSizeItem
        '
        Me.PageSizeItem.Caption = "Hiển thị"
        Me.PageSizeItem.Edit = Me.ProgressBarEdit
        Me.PageSizeItem.EditWidth = 150
        Me.PageSizeItem.Id = 34
        Me.PageSizeItem.Name = "PageSizeItem"
        Me.PageSizeItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ProgressBarEdit
        '
        Me.ProgressBarEdit.Name = "ProgressBarEdit"
        Me.ProgressBarEdit.ShowTitle = True
        '
        'ActionBar
        '
        Me.ActionBar.BarName = "Toolbar"
        Me.ActionBar.DockCol = 0
        Me.ActionBar.DockRow = 1
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.ActionBar.Text = "Toolbar"
        '
        'ExportSubItem
        '
        Me.ExportSubItem.Caption = "Sửa"
        Me.ExportSubItem.Id = 28
        Me.ExportSubItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ExportSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RemoveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenListItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenDetailItem)})
        Me.ExportSubItem.Name = "ExportSubItem"
        Me.ExportSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Thêm"
        Me.ExportItem.Id = 29
        Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Sửa"
        Me.DeleteItem.Id = 30
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RemoveItem
        '
        Me.RemoveItem.Caption = "Xóa"
        Me.RemoveItem.Id = 31
        Me.RemoveItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.RemoveItem.Name = "RemoveItem"
        Me.RemoveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenListItem
        '
        Me.OpenListItem.Caption = "D/liệu"
        Me.OpenListItem.Id = 35
        Me.OpenListItem.ImageOptions.Image = ImageResources.GetBitmap1232()
        Me.OpenListItem.Name = "OpenListItem"
        Me.OpenListItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenDetailItem
        '
        Me.OpenDetailItem.Caption = "Copy"
        Me.OpenDetailItem.Id = 32
        Me.OpenDetailItem.ImageOptions.Image = ImageResources.GetBitmap73()
        Me.OpenDetailItem.Name = "OpenDetailItem"
        Me.OpenDetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Thư mời"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "GLOBAL_BUTTON_OPEN"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Tìm kiếm"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Lọc"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Lọc hộp"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Nhóm ngân hàng"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Mở rộng"
        Me.ReloadItem.Id = 12
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoColumnWidthItem
        '
        Me.AutoColumnWidthItem.Caption = "Cột"
        Me.AutoColumnWidthItem.Id = 26
        Me.AutoColumnWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoColumnWidthItem.Name = "AutoColumnWidthItem"
        Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Cộng/ trừ"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopDock.Size = New System.Drawing.Size(1015, 66)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 698)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomDock.Size = New System.Drawing.Size(1015, 32)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 66)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftDock.Size = New System.Drawing.Size(0, 632)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1015, 66)
        Me.RightDock.Manager = Me.BarManager1
        Me.RightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightDock.Size = New System.Drawing.Size(0, 632)
        '
        'OptionCheckItem
        '
        Me.OptionCheckItem.Caption = "Xem ngân hàng"
        Me.OptionCheckItem.Id = 1
        Me.OptionCheckItem.Name = "OptionCheckItem"
        '
        'RecordGrid
        '
        Me.RecordGrid.ContextMenuStrip = Me.GridContextMenu
        Me.RecordGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RecordGrid.Location = New System.Drawing.Point(0, 0)
        Me.RecordGrid.MainView = Me.GridView1
        Me.RecordGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RecordGrid.Name = "RecordGrid"
        Me.RecordGrid.Size = New System.Drawing.Size(1015, 632)
        Me.RecordGrid.TabIndex = 4
        Me.RecordGrid.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordGrid.UseEmbeddedNavigator = True
        Me.RecordGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextOpenItem, Me.ContextEditItem, Me.ContextRefreshItem, Me.ContextSeparatorTop, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.ContextSeparatorMiddle, Me.HistoryMenuItem, Me.BalanceMenuItem, Me.ExportCsvMenuItem, Me.BulkActionMenuItem, Me.RefreshMenuItem, Me.PrintMenuItem, Me.MultiSelectMenuItem, Me.MultiSelectToggleMenuItem, Me.EditMenuItem, Me.OpenRecordMenuItem, Me.ContextSeparatorBottom, Me.DeleteMenuItem, Me.RemoveMenuItem, Me.PrintPreviewMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(348, 518)
        '
        'ContextOpenItem
        '
        Me.ContextOpenItem.Image = ImageResources.GetBitmap303()
        Me.ContextOpenItem.Name = "ContextOpenItem"
        Me.ContextOpenItem.Size = New System.Drawing.Size(347, 26)
        Me.ContextOpenItem.Text = "Thêm"
        '
        'ContextEditItem
        '
        Me.ContextEditItem.Image = ImageResources.BitmapResource024()
        Me.ContextEditItem.Name = "ContextEditItem"
        Me.ContextEditItem.Size = New System.Drawing.Size(347, 26)
        Me.ContextEditItem.Text = "Sửa"
        '
        'ContextRefreshItem
        '
        Me.ContextRefreshItem.Image = ImageResources.BitmapResource008()
        Me.ContextRefreshItem.Name = "ContextRefreshItem"
        Me.ContextRefreshItem.Size = New System.Drawing.Size(347, 26)
        Me.ContextRefreshItem.Text = "Xóa"
        '
        'ContextSeparatorTop
        '
        Me.ContextSeparatorTop.Name = "ContextSeparatorTop"
        Me.ContextSeparatorTop.Size = New System.Drawing.Size(344, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.SelectAllMenuItem.Text = "Chọn tất cả"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.ClearSelectionMenuItem.Text = "Bỏ chọn"
        '
        'ContextSeparatorMiddle
        '
        Me.ContextSeparatorMiddle.Name = "ContextSeparatorMiddle"
        Me.ContextSeparatorMiddle.Size = New System.Drawing.Size(344, 6)
        '
        'HistoryMenuItem
        '
        Me.HistoryMenuItem.Image = ImageResources.GetBitmap092()
        Me.HistoryMenuItem.Name = "HistoryMenuItem"
        Me.HistoryMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.HistoryMenuItem.Text = "Lịch sử"
        '
        'BalanceMenuItem
        '
        Me.BalanceMenuItem.Image = ImageResources.GetBitmap0062()
        Me.BalanceMenuItem.Name = "BalanceMenuItem"
        Me.BalanceMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.BalanceMenuItem.Text = "Thu chi trả thêm"
        '
        'ExportCsvMenuItem
        '
        Me.ExportCsvMenuItem.Image = ImageResources.GetBitmap1232()
        Me.ExportCsvMenuItem.Name = "ExportCsvMenuItem"
        Me.ExportCsvMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.ExportCsvMenuItem.Text = "D/liệu"
        '
        'BulkActionMenuItem
        '
        Me.BulkActionMenuItem.Image = ImageResources.GetBitmap73()
        Me.BulkActionMenuItem.Name = "BulkActionMenuItem"
        Me.BulkActionMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.BulkActionMenuItem.Text = "Copy"
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.GetBitmap582()
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.RefreshMenuItem.Text = "Nhập excel"
        Me.RefreshMenuItem.Visible = False
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.BitmapResource020()
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.PrintMenuItem.Text = "In phiếu"
        '
        'MultiSelectMenuItem
        '
        Me.MultiSelectMenuItem.Image = ImageResources.GetBitmap096()
        Me.MultiSelectMenuItem.Name = "MultiSelectMenuItem"
        Me.MultiSelectMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.MultiSelectMenuItem.Text = "Tạo ủy nhiệm chi"
        '
        'MultiSelectToggleMenuItem
        '
        Me.MultiSelectToggleMenuItem.Image = ImageResources.LoadBitmap003()
        Me.MultiSelectToggleMenuItem.Name = "MultiSelectToggleMenuItem"
        Me.MultiSelectToggleMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.MultiSelectToggleMenuItem.Text = "Chi tiết"
        '
        'EditMenuItem
        '
        Me.EditMenuItem.Image = ImageResources.GetBitmap673()
        Me.EditMenuItem.Name = "EditMenuItem"
        Me.EditMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.EditMenuItem.Text = "In xem"
        '
        'OpenRecordMenuItem
        '
        Me.OpenRecordMenuItem.Image = ImageResources.GetBitmap0992()
        Me.OpenRecordMenuItem.Name = "OpenRecordMenuItem"
        Me.OpenRecordMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.OpenRecordMenuItem.Text = "Ủy nhiệm chi"
        '
        'ContextSeparatorBottom
        '
        Me.ContextSeparatorBottom.Name = "ContextSeparatorBottom"
        Me.ContextSeparatorBottom.Size = New System.Drawing.Size(344, 6)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.LoadBitmap112()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.DeleteMenuItem.Text = "Đồng bộ"
        '
        'RemoveMenuItem
        '
        Me.RemoveMenuItem.Image = ImageResources.GetBitmap34()
        Me.RemoveMenuItem.Name = "RemoveMenuItem"
        Me.RemoveMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.RemoveMenuItem.Text = "Danh sách thanh toán"
        '
        'PrintPreviewMenuItem
        '
        Me.PrintPreviewMenuItem.Image = ImageResources.LoadBitmap085()
        Me.PrintPreviewMenuItem.Name = "PrintPreviewMenuItem"
        Me.PrintPreviewMenuItem.Size = New System.Drawing.Size(347, 26)
        Me.PrintPreviewMenuItem.Text = "Phiếu bàn giao thu hộ"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 59
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.RecordGrid
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 58
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.[ReadOnly] = True
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GridView1.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView1.OptionsMenu.ShowFooterItem = True
        Me.GridView1.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'SelectionItem
        '
        Me.SelectionItem.Caption = "Thư mời"
        Me.SelectionItem.Id = 7
        Me.SelectionItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.SelectionItem.Name = "SelectionItem"
        Me.SelectionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.RecordGrid
        Me.SplitContainer.Location = New System.Drawing.Point(0, 66)
        Me.SplitContainer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer.Name = "SplitContainer"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.RecordGrid)
        Me.SplitContainer.Size = New System.Drawing.Size(1015, 632)
        Me.SplitContainer.TabIndex = 9
        '
        'RecordGridForm52
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1015, 730)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("nj.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "RecordGridForm52"
        Me.Text = "DANH SÁCH NHÀ CUNG CẤP"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusTextItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RecordGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplySearchItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainMenuGroup As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoColumnWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextEditItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRefreshItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RemoveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextSeparatorTop As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenDetailItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenLinkedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorMiddle As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiSelectToggleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSizeItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ProgressBarEdit As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents ExportCsvMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorBottom As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents BulkActionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenListItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
