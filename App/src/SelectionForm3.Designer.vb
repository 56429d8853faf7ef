<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm3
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SelectionMenu = New DevExpress.XtraBars.BarSubItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EnableFiltersItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ViewBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RowIndicatorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ContextMenuBar = New DevExpress.XtraBars.Bar()
        Me.TitleItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ApplyCheckedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.HeaderItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PageComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ApplyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplyCheckedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        DirectCast(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.PageComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        DirectCast(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.ViewBar, Me.ContextMenuBar, Me.ActionBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.HeaderItem, Me.FindPanelItem, Me.SaveItem, Me.AutoFilterItem, Me.RowIndicatorItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewMenu, Me.SelectionModeItem, Me.MultiSelectCheckItem, Me.SelectionMenu, Me.MultiSelectModeItem, Me.EnableFiltersItem, Me.AutoWidthItem, Me.ApplyItem, Me.CloseItem, Me.TitleItem, Me.CountItem, Me.ApplyCheckedItem, Me.CheckAllItem, Me.UncheckAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem})
        Me.BarManager1.MainMenu = Me.MainBar
        Me.BarManager1.MaxItemId = 37
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PageComboRepository})
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "MainMenu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "MainMenu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Xem"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectCheckItem)})
        Me.ViewMenu.Name = "SubMenuView"
        '
        'SelectionMenu
        '
        Me.SelectionMenu.Caption = "Tìm Kiếm"
        Me.SelectionMenu.Id = 23
        Me.SelectionMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EnableFiltersItem)})
        Me.SelectionMenu.Name = "SubMenuFind"
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = "Yêu cầu tìm"
        Me.MultiSelectModeItem.Id = 24
        Me.MultiSelectModeItem.Name = "BarButtonAddRequest"
        '
        'EnableFiltersItem
        '
        Me.EnableFiltersItem.Caption = "Tìm kiếm"
        Me.EnableFiltersItem.Id = 25
        Me.EnableFiltersItem.Name = "BarButtonItem12"
        '
        'MultiSelectCheckItem
        '
        Me.MultiSelectCheckItem.BindableChecked = True
        Me.MultiSelectCheckItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectCheckItem.Checked = True
        Me.MultiSelectCheckItem.Id = 22
        Me.MultiSelectCheckItem.Name = "BarCheckItemFind"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Tools"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Tools"
        Me.StatusBar.Visible = False
        '
        'ViewBar
        '
        Me.ViewBar.BarName = "ToolBar"
        Me.ViewBar.DockCol = 0
        Me.ViewBar.DockRow = 1
        Me.ViewBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ViewBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowIndicatorItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem)})
        Me.ViewBar.Text = "ToolBar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Làm mới"
        Me.SaveItem.Id = 7
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.SaveItem.Name = "BarButtonRefresh"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionModeItem
        '
        Me.SelectionModeItem.BindableChecked = True
        Me.SelectionModeItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.SelectionModeItem.Checked = True
        Me.SelectionModeItem.Id = 21
        Me.SelectionModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.SelectionModeItem.Name = "BarCheckItem1"
        Me.SelectionModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Xem theo nhóm"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "BarShowGroupBy"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Bộ lọc"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "BarButtonItem1"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Thanh nhóm"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "BarCheckItemGroupBy"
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
        'RowIndicatorItem
        '
        Me.RowIndicatorItem.Caption = "Tìm Kiếm"
        Me.RowIndicatorItem.Id = 12
        Me.RowIndicatorItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.RowIndicatorItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.RowIndicatorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ContextMenuBar
        '
        Me.ContextMenuBar.BarName = "popupHelper"
        Me.ContextMenuBar.DockCol = 0
        Me.ContextMenuBar.DockRow = 3
        Me.ContextMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ContextMenuBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.ContextMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TitleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyCheckedItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.ContextMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.ContextMenuBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'TitleItem
        '
        Me.TitleItem.Caption = "Hiện thông báo"
        Me.TitleItem.Id = 30
        Me.TitleItem.Name = "BarButtonItemStatus"
        '
        'CountItem
        '
        Me.CountItem.Caption = "100"
        Me.CountItem.Id = 31
        Me.CountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountItem.Name = "BarButtonSelectedCount"
        '
        'ApplyItem
        '
        Me.ApplyItem.Caption = "Đồng ý"
        Me.ApplyItem.Id = 27
        Me.ApplyItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ApplyItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ApplyItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ApplyItem.Name = "BarButtonItemOK"
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyCheckedItem
        '
        Me.ApplyCheckedItem.Caption = "Sao chép"
        Me.ApplyCheckedItem.Id = 32
        Me.ApplyCheckedItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ApplyCheckedItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ApplyCheckedItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ApplyCheckedItem.Name = "BarButtonItem3"
        Me.ApplyCheckedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Đóng"
        Me.CloseItem.Id = 28
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "BarButtonItemCancel"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ActionBar
        '
        Me.ActionBar.BarName = CallerVerifier.GetString2(-1144292039)
        Me.ActionBar.DockCol = 0
        Me.ActionBar.DockRow = 2
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckSelectedItem)})
        Me.ActionBar.Text = CallerVerifier.GetString2(-1144292039)
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.CheckAllItem.Id = 33
        Me.CheckAllItem.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.CheckAllItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.UncheckAllItem.Id = 34
        Me.UncheckAllItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckAllItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckSelectedItem
        '
        Me.CheckSelectedItem.Caption = CallerVerifier.GetString2(-1144292087)
        Me.CheckSelectedItem.Id = 35
        Me.CheckSelectedItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.CheckSelectedItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.CheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckSelectedItem
        '
        Me.UncheckSelectedItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UncheckSelectedItem.Id = 36
        Me.UncheckSelectedItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckSelectedItem.Name = CallerVerifier.GetString2(-1144022996)
        Me.UncheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Size = New System.Drawing.Size(951, 105)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Size = New System.Drawing.Size(951, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Size = New System.Drawing.Size(0, 557)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(951, 105)
        Me.RightDock.Manager = Me.BarManager1
        Me.RightDock.Size = New System.Drawing.Size(0, 557)
        '
        'HeaderItem
        '
        Me.HeaderItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.HeaderItem.Id = 1
        Me.HeaderItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'PageComboRepository
        '
        Me.PageComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.PageComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PageComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageComboRepository.Name = "RepositoryItemComboBox1"
        Me.PageComboRepository.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApplyMenuItem, Me.CloseMenuItem, Me.ApplyCheckedMenuItem, Me.ContextSeparator, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.ContextSeparator2, Me.CheckSelectedMenuItem, Me.UncheckSelectedMenuItem})
        Me.GridContextMenu.Name = "NotifyMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 170)
        '
        'ApplyMenuItem
        '
        Me.ApplyMenuItem.Image = ImageResources.GetBitmap42()
        Me.ApplyMenuItem.Name = CallerVerifier.GetString2(-1144320714)
        Me.ApplyMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ApplyMenuItem.Text = "Đồng ý"
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.CloseMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'ApplyCheckedMenuItem
        '
        Me.ApplyCheckedMenuItem.Image = ImageResources.GetBitmap42()
        Me.ApplyCheckedMenuItem.Name = CallerVerifier.GetString2(-1144291701)
        Me.ApplyCheckedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ApplyCheckedMenuItem.Text = "Sao chép"
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ToolStripSeparator1"
        Me.ContextSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckAllMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ContextSeparator2
        '
        Me.ContextSeparator2.Name = "ToolStripSeparator2"
        Me.ContextSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'CheckSelectedMenuItem
        '
        Me.CheckSelectedMenuItem.Image = ImageResources.GetBitmap1123()
        Me.CheckSelectedMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.CheckSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckSelectedMenuItem.Text = CallerVerifier.GetString2(-1144292087)
        '
        'UncheckSelectedMenuItem
        '
        Me.UncheckSelectedMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.UncheckSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckSelectedMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Làm mới"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.GridControl.Location = New System.Drawing.Point(0, 105)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "MainGridControl"
        Me.GridControl.Size = New System.Drawing.Size(951, 557)
        Me.GridControl.TabIndex = 10
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 35
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "MainGridView"
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowFooter = True
        '
        'SelectionForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(951, 682)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "frmSelectFromGrid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dữ liệu hệ thống"
        DirectCast(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.PageComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        DirectCast(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents HeaderItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewBar As DevExpress.XtraBars.Bar
    Friend WithEvents RowIndicatorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PageComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SelectionModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectionMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EnableFiltersItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ApplyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents TitleItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyCheckedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyCheckedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
End Class
