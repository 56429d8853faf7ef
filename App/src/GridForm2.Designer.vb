Partial Class GridForm2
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridForm2))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.MainSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ColumnsSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.LockColumnsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterBar = New DevExpress.XtraBars.Bar()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SelectedCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.OpenSearchItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NewRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AlternateListItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SecondaryCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenNewRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunCheckPositiveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckPositiveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorFour = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.ToolBar, Me.FooterBar, Me.ActionBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SecondaryCheckItem, Me.FindPanelItem, Me.RefreshItem, Me.AutoFilterItem, Me.LockColumnsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.MainSubMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ColumnsSubMenu, Me.CollapseAllItem, Me.ExpandAllItem, Me.AutoWidthItem, Me.InfoItem, Me.SelectedCountItem, Me.OpenSearchItem, Me.CheckAllItem, Me.UncheckAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem, Me.NewRecordItem, Me.AlternateListItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 39
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MainSubMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'MainSubMenu
        '
        Me.MainSubMenu.Caption = CallerVerifier.GetString2(-1144000099)
        Me.MainSubMenu.Id = 20
        Me.MainSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnsSubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.MainSubMenu.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ColumnsSubMenu
        '
        Me.ColumnsSubMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ColumnsSubMenu.Id = 23
        Me.ColumnsSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.ColumnsSubMenu.Name = CallerVerifier.GetString2(-1144292478)
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = CallerVerifier.GetString2(-1144292125)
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
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        Me.StatusBar.Visible = False
        '
        'ToolBar
        '
        Me.ToolBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LockColumnsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem)})
        Me.ToolBar.Text = CallerVerifier.GetString2(-1144292212)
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
        'LockColumnsItem
        '
        Me.LockColumnsItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.LockColumnsItem.Id = 12
        Me.LockColumnsItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.LockColumnsItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.LockColumnsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterBar
        '
        Me.FooterBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.FooterBar.DockCol = 0
        Me.FooterBar.DockRow = 3
        Me.FooterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FooterBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.FooterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectedCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenSearchItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NewRecordItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AlternateListItem)})
        Me.FooterBar.OptionsBar.AllowQuickCustomization = False
        Me.FooterBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'InfoItem
        '
        Me.InfoItem.Caption = CallerVerifier.GetString2(-1144266199)
        Me.InfoItem.Id = 30
        Me.InfoItem.Name = CallerVerifier.GetString2(-1144233763)
        '
        'SelectedCountItem
        '
        Me.SelectedCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.SelectedCountItem.Id = 31
        Me.SelectedCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SelectedCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.SelectedCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SelectedCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.SelectedCountItem.Name = CallerVerifier.GetString2(-1144291986)
        '
        'OpenSearchItem
        '
        Me.OpenSearchItem.Caption = CallerVerifier.GetString2(-1143174761)
        Me.OpenSearchItem.Id = 32
        Me.OpenSearchItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.OpenSearchItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenSearchItem.ItemAppearance.Normal.Options.UseFont = True
        Me.OpenSearchItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.OpenSearchItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NewRecordItem
        '
        Me.NewRecordItem.Caption = CallerVerifier.GetString2(-1143122664)
        Me.NewRecordItem.Id = 37
        Me.NewRecordItem.Name = CallerVerifier.GetString2(-1144022347)
        '
        'AlternateListItem
        '
        Me.AlternateListItem.Caption = CallerVerifier.GetString2(-1143172507)
        Me.AlternateListItem.Id = 38
        Me.AlternateListItem.Name = CallerVerifier.GetString2(-1144022848)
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
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(874, 105)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(874, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 557)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(874, 105)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 557)
        '
        'SecondaryCheckItem
        '
        Me.SecondaryCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.SecondaryCheckItem.Id = 1
        Me.SecondaryCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'ComboBoxRepository
        '
        Me.ComboBoxRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxRepository.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboBoxRepository.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSelectedMenuItem, Me.MenuSeparatorThree, Me.ViewRecordMenuItem, Me.OpenNewRecordMenuItem, Me.MenuSeparatorOne, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.RunCheckPositiveMenuItem, Me.MenuSeparatorTwo, Me.CheckPositiveMenuItem, Me.UncheckSelectedMenuItem, Me.MenuSeparatorFour, Me.CloseMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(226, 226)
        '
        'OpenSelectedMenuItem
        '
        Me.OpenSelectedMenuItem.Image = ImageResources.GetBitmap42()
        Me.OpenSelectedMenuItem.Name = CallerVerifier.GetString2(-1143174846)
        Me.OpenSelectedMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.OpenSelectedMenuItem.Text = CallerVerifier.GetString2(-1143174883)
        '
        'MenuSeparatorThree
        '
        Me.MenuSeparatorThree.Name = CallerVerifier.GetString2(-1144056839)
        Me.MenuSeparatorThree.Size = New System.Drawing.Size(222, 6)
        '
        'ViewRecordMenuItem
        '
        Me.ViewRecordMenuItem.Image = ImageResources.GetBitmap410()
        Me.ViewRecordMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.ViewRecordMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ViewRecordMenuItem.Text = CallerVerifier.GetString2(-1144897649)
        '
        'OpenNewRecordMenuItem
        '
        Me.OpenNewRecordMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenNewRecordMenuItem.Name = CallerVerifier.GetString2(-1143122229)
        Me.OpenNewRecordMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.OpenNewRecordMenuItem.Text = CallerVerifier.GetString2(-1143122288)
        '
        'MenuSeparatorOne
        '
        Me.MenuSeparatorOne.Name = CallerVerifier.GetString2(-1144057260)
        Me.MenuSeparatorOne.Size = New System.Drawing.Size(222, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CheckAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.UncheckAllMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'RunCheckPositiveMenuItem
        '
        Me.RunCheckPositiveMenuItem.Name = CallerVerifier.GetString2(-1143122349)
        Me.RunCheckPositiveMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.RunCheckPositiveMenuItem.Text = CallerVerifier.GetString2(-1143121946)
        '
        'MenuSeparatorTwo
        '
        Me.MenuSeparatorTwo.Name = CallerVerifier.GetString2(-1144057722)
        Me.MenuSeparatorTwo.Size = New System.Drawing.Size(222, 6)
        '
        'CheckPositiveMenuItem
        '
        Me.CheckPositiveMenuItem.Image = ImageResources.GetBitmap1123()
        Me.CheckPositiveMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.CheckPositiveMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CheckPositiveMenuItem.Text = CallerVerifier.GetString2(-1144292087)
        '
        'UncheckSelectedMenuItem
        '
        Me.UncheckSelectedMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.UncheckSelectedMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.UncheckSelectedMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        '
        'MenuSeparatorFour
        '
        Me.MenuSeparatorFour.Name = CallerVerifier.GetString2(-1144911755)
        Me.MenuSeparatorFour.Size = New System.Drawing.Size(222, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.CloseMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshMenuItem.Id = 7
        Me.RefreshMenuItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshMenuItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.RefreshMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 105)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(874, 557)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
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
        Me.DataView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.DataView.OptionsCustomization.AllowRowSizing = True
        Me.DataView.OptionsFind.AlwaysVisible = True
        Me.DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataView.OptionsView.ColumnAutoWidth = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowAutoFilterRow = True
        Me.DataView.OptionsView.ShowFooter = True
        '
        'GridForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 682)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143122023)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143122074)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SecondaryCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents LockColumnsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshMenuItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents MainSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnsSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FooterBar As DevExpress.XtraBars.Bar
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SelectedCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MenuSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckPositiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSearchItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSeparatorFour As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AlternateListItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RunCheckPositiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenNewRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
