<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectionForm4))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SelectionMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SelectNoneItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SelectionBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.CountLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.DetailItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.HiddenCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RowDetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LinkedGrid = New DevExpress.XtraGrid.GridControl()
        Me.LinkedView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridSplitter = New System.Windows.Forms.SplitContainer()
        Me.SummaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkedGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinkedView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitter.Panel1.SuspendLayout()
        Me.GridSplitter.Panel2.SuspendLayout()
        Me.GridSplitter.SuspendLayout()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SelectionBar, Me.StatusBar, Me.ActionBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.HiddenCheckItem, Me.FindPanelItem, Me.ReloadItem, Me.AutoFilterItem, Me.CollapseItem, Me.GroupPanelItem, Me.FilterItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.SelectionMenu, Me.SelectNoneItem, Me.SelectAllItem, Me.AutoWidthItem, Me.StatusLabel, Me.CountLabel, Me.DetailItem, Me.CheckAllItem, Me.UncheckAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 37
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboEditor})
        '
        'MainBar
        '
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenu.Name = CallerVerifier.GetString2(-1144292434)
        '
        'SelectionMenu
        '
        Me.SelectionMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.SelectionMenu.Id = 23
        Me.SelectionMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectNoneItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem)})
        Me.SelectionMenu.Name = CallerVerifier.GetString2(-1144292478)
        '
        'SelectNoneItem
        '
        Me.SelectNoneItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.SelectNoneItem.Id = 24
        Me.SelectNoneItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.SelectAllItem.Id = 25
        Me.SelectAllItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'SelectionBar
        '
        Me.SelectionBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.SelectionBar.DockCol = 0
        Me.SelectionBar.DockRow = 1
        Me.SelectionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SelectionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem)})
        Me.SelectionBar.Text = CallerVerifier.GetString2(-1144292212)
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
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterItem
        '
        Me.FilterItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterItem.Id = 16
        Me.FilterItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.CollapseItem.Id = 12
        Me.CollapseItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.CollapseItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.CollapseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 3
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.StatusBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabel), New DevExpress.XtraBars.LinkPersistInfo(Me.CountLabel), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'StatusLabel
        '
        Me.StatusLabel.Caption = CallerVerifier.GetString2(-1143174740)
        Me.StatusLabel.Id = 30
        Me.StatusLabel.Name = CallerVerifier.GetString2(-1144233763)
        '
        'CountLabel
        '
        Me.CountLabel.Caption = CallerVerifier.GetString2(-1144099316)
        Me.CountLabel.Id = 31
        Me.CountLabel.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountLabel.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountLabel.ItemAppearance.Normal.Options.UseFont = True
        Me.CountLabel.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountLabel.Name = CallerVerifier.GetString2(-1144291986)
        '
        'DetailItem
        '
        Me.DetailItem.Caption = CallerVerifier.GetString2(-1143174761)
        Me.DetailItem.Id = 32
        Me.DetailItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.DetailItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailItem.ItemAppearance.Normal.Options.UseFont = True
        Me.DetailItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.DetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.TopDock.Size = New System.Drawing.Size(999, 105)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 615)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(999, 0)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 510)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(999, 105)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 510)
        '
        'HiddenCheckItem
        '
        Me.HiddenCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.HiddenCheckItem.Id = 1
        Me.HiddenCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'ComboEditor
        '
        Me.ComboEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboEditor.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboEditor.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailMenuItem, Me.MenuSeparator3, Me.RowDetailMenuItem, Me.MenuSeparator1, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.MenuSeparator2, Me.CheckSelectedMenuItem, Me.UncheckSelectedMenuItem, Me.MenuSeparator4, Me.CloseMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 182)
        '
        'DetailMenuItem
        '
        Me.DetailMenuItem.Image = ImageResources.GetBitmap42()
        Me.DetailMenuItem.Name = CallerVerifier.GetString2(-1143174846)
        Me.DetailMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DetailMenuItem.Text = CallerVerifier.GetString2(-1143174883)
        '
        'MenuSeparator3
        '
        Me.MenuSeparator3.Name = CallerVerifier.GetString2(-1144056839)
        Me.MenuSeparator3.Size = New System.Drawing.Size(207, 6)
        '
        'RowDetailMenuItem
        '
        Me.RowDetailMenuItem.Image = ImageResources.GetBitmap410()
        Me.RowDetailMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.RowDetailMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.RowDetailMenuItem.Text = CallerVerifier.GetString2(-1143174416)
        '
        'MenuSeparator1
        '
        Me.MenuSeparator1.Name = CallerVerifier.GetString2(-1144057260)
        Me.MenuSeparator1.Size = New System.Drawing.Size(207, 6)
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
        'MenuSeparator2
        '
        Me.MenuSeparator2.Name = CallerVerifier.GetString2(-1144057722)
        Me.MenuSeparator2.Size = New System.Drawing.Size(207, 6)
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
        'MenuSeparator4
        '
        Me.MenuSeparator4.Name = CallerVerifier.GetString2(-1144911755)
        Me.MenuSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.CloseMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'ExportItem
        '
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ExportItem.Id = 7
        Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ExportItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.GridContextMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(0, 0)
        Me.MainGrid.MainView = Me.MainView
        Me.MainGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.MainGrid.Size = New System.Drawing.Size(999, 316)
        Me.MainGrid.TabIndex = 10
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.ColumnPanelRowHeight = 40
        Me.MainView.GridControl = Me.MainGrid
        Me.MainView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainView.IndicatorWidth = 45
        Me.MainView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.MainView.OptionsCustomization.AllowRowSizing = True
        Me.MainView.OptionsFind.AlwaysVisible = True
        Me.MainView.OptionsPrint.PrintDetails = True
        Me.MainView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainView.OptionsView.ColumnAutoWidth = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        Me.MainView.OptionsView.ShowFooter = True
        Me.MainView.OptionsView.ShowGroupedColumns = True
        '
        'LinkedGrid
        '
        Me.LinkedGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkedGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.LinkedGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.LinkedGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.LinkedGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.LinkedGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.LinkedGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.LinkedGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.LinkedGrid.Location = New System.Drawing.Point(0, 0)
        Me.LinkedGrid.MainView = Me.LinkedView
        Me.LinkedGrid.Name = CallerVerifier.GetString2(-1143174493)
        Me.LinkedGrid.Size = New System.Drawing.Size(734, 178)
        Me.LinkedGrid.TabIndex = 15
        Me.LinkedGrid.UseEmbeddedNavigator = True
        Me.LinkedGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LinkedView})
        '
        'LinkedView
        '
        Me.LinkedView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.LinkedView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LinkedView.ColumnPanelRowHeight = 40
        Me.LinkedView.GridControl = Me.LinkedGrid
        Me.LinkedView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.LinkedView.IndicatorWidth = 45
        Me.LinkedView.Name = CallerVerifier.GetString2(-1143174472)
        Me.LinkedView.OptionsBehavior.AllowIncrementalSearch = True
        Me.LinkedView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.LinkedView.OptionsBehavior.Editable = False
        Me.LinkedView.OptionsBehavior.ReadOnly = True
        Me.LinkedView.OptionsCustomization.AllowRowSizing = True
        Me.LinkedView.OptionsPrint.PrintDetails = True
        Me.LinkedView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.LinkedView.OptionsView.ColumnAutoWidth = False
        Me.LinkedView.OptionsView.EnableAppearanceEvenRow = True
        Me.LinkedView.OptionsView.EnableAppearanceOddRow = True
        Me.LinkedView.OptionsView.RowAutoHeight = True
        Me.LinkedView.OptionsView.ShowGroupPanel = False
        '
        'GridSplitter
        '
        Me.GridSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitter.Location = New System.Drawing.Point(0, 105)
        Me.GridSplitter.Name = CallerVerifier.GetString2(-1143174476)
        Me.GridSplitter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'GridSplitter.Panel1
        '
        Me.GridSplitter.Panel1.Controls.Add(Me.MainGrid)
        Me.GridSplitter.Panel1MinSize = 100
        '
        'GridSplitter.Panel2
        '
        Me.GridSplitter.Panel2.Controls.Add(Me.SummaryGrid)
        Me.GridSplitter.Panel2.Controls.Add(Me.LinkedGrid)
        Me.GridSplitter.Panel2MinSize = 50
        Me.GridSplitter.Size = New System.Drawing.Size(999, 510)
        Me.GridSplitter.SplitterDistance = 316
        Me.GridSplitter.TabIndex = 20
        '
        'SummaryGrid
        '
        Me.SummaryGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SummaryGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SummaryGrid.Location = New System.Drawing.Point(740, 0)
        Me.SummaryGrid.MainView = Me.SummaryView
        Me.SummaryGrid.Name = CallerVerifier.GetString2(-1143174498)
        Me.SummaryGrid.Size = New System.Drawing.Size(259, 178)
        Me.SummaryGrid.TabIndex = 16
        Me.SummaryGrid.UseEmbeddedNavigator = True
        Me.SummaryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SummaryView})
        '
        'SummaryView
        '
        Me.SummaryView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SummaryView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SummaryView.ColumnPanelRowHeight = 40
        Me.SummaryView.GridControl = Me.SummaryGrid
        Me.SummaryView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.SummaryView.IndicatorWidth = 20
        Me.SummaryView.Name = CallerVerifier.GetString2(-1143174549)
        Me.SummaryView.OptionsBehavior.AllowIncrementalSearch = True
        Me.SummaryView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.SummaryView.OptionsBehavior.Editable = False
        Me.SummaryView.OptionsBehavior.ReadOnly = True
        Me.SummaryView.OptionsCustomization.AllowRowSizing = True
        Me.SummaryView.OptionsPrint.PrintDetails = True
        Me.SummaryView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SummaryView.OptionsView.ColumnAutoWidth = False
        Me.SummaryView.OptionsView.EnableAppearanceEvenRow = True
        Me.SummaryView.OptionsView.EnableAppearanceOddRow = True
        Me.SummaryView.OptionsView.RowAutoHeight = True
        Me.SummaryView.OptionsView.ShowGroupPanel = False
        '
        'SelectionForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 615)
        Me.Controls.Add(Me.GridSplitter)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143174553)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143174576)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143174606)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkedGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinkedView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitter.Panel1.ResumeLayout(False)
        Me.GridSplitter.Panel2.ResumeLayout(False)
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitter.ResumeLayout(False)
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents HiddenCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectionMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SelectNoneItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowDetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LinkedGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LinkedView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents SummaryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SummaryView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
