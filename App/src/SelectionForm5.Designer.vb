<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm5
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
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.DataSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.HideGroupPanelButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupPanelButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.MainToolBar = New DevExpress.XtraBars.Bar()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.EnableAppearanceButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.LabelStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CountStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ConfirmButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedButton = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.EditorRepositoryItem = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfirmMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CopyValueMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditorRepositoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.MainToolBar, Me.InfoBar, Me.ActionBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarToggleItem, Me.FindPanelItem, Me.ExportButton, Me.AutoFilterRowItem, Me.EnableAppearanceButton, Me.GroupPanelItem, Me.FilterEditorButton, Me.ViewSubMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.DataSubMenu, Me.HideGroupPanelButton, Me.ShowGroupPanelButton, Me.ColumnAutoWidthItem, Me.CloseButton, Me.LabelStaticItem, Me.CountStaticItem, Me.ConfirmButton, Me.CheckAllButton, Me.UncheckAllButton, Me.CheckSelectedButton, Me.UncheckSelectedButton})
        Me.ToolbarManager.MainMenu = Me.MainMenuBar
        Me.ToolbarManager.MaxItemId = 37
        Me.ToolbarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.EditorRepositoryItem})
        Me.ToolbarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ViewSubMenu
        '
        Me.ViewSubMenu.Caption = "Panel kiri"
        Me.ViewSubMenu.Id = 20
        Me.ViewSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DataSubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewSubMenu.Name = "ViewSubMenu"
        '
        'DataSubMenu
        '
        Me.DataSubMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.DataSubMenu.Id = 23
        Me.DataSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HideGroupPanelButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGroupPanelButton)})
        Me.DataSubMenu.Name = "DataSubMenu"
        '
        'HideGroupPanelButton
        '
        Me.HideGroupPanelButton.Caption = CallerVerifier.GetString2(-1144292458)
        Me.HideGroupPanelButton.Id = 24
        Me.HideGroupPanelButton.Name = "HideGroupPanelButton"
        '
        'ShowGroupPanelButton
        '
        Me.ShowGroupPanelButton.Caption = "Group panel"
        Me.ShowGroupPanelButton.Id = 25
        Me.ShowGroupPanelButton.Name = "ShowGroupPanelButton"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Search panel"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 2"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 2"
        Me.StatusBar.Visible = False
        '
        'MainToolBar
        '
        Me.MainToolBar.BarName = "Tools"
        Me.MainToolBar.DockCol = 0
        Me.MainToolBar.DockRow = 1
        Me.MainToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorButton), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EnableAppearanceButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.MainToolBar.Text = "Tools"
        '
        'ExportButton
        '
        Me.ExportButton.Caption = "Reset Settings"
        Me.ExportButton.Id = 7
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Auto filter"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Multi select"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Auto col.width"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorButton
        '
        Me.FilterEditorButton.Caption = "Repaint"
        Me.FilterEditorButton.Id = 16
        Me.FilterEditorButton.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorButton.Name = "FilterEditorButton"
        Me.FilterEditorButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Group panel"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EnableAppearanceButton
        '
        Me.EnableAppearanceButton.Caption = CallerVerifier.GetString2(-1144292419)
        Me.EnableAppearanceButton.Id = 12
        Me.EnableAppearanceButton.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.EnableAppearanceButton.Name = "EnableAppearanceButton"
        Me.EnableAppearanceButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoBar
        '
        Me.InfoBar.BarName = "Edit Tools"
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 2
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LabelStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CountStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ConfirmButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButton)})
        Me.InfoBar.Offset = 1
        Me.InfoBar.OptionsBar.AllowQuickCustomization = False
        Me.InfoBar.Text = "Edit Tools"
        '
        'LabelStaticItem
        '
        Me.LabelStaticItem.Caption = "Jumlah dipilih : 0"
        Me.LabelStaticItem.Id = 30
        Me.LabelStaticItem.Name = "LabelStaticItem"
        '
        'CountStaticItem
        '
        Me.CountStaticItem.Caption = "id"
        Me.CountStaticItem.Id = 31
        Me.CountStaticItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountStaticItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountStaticItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CountStaticItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountStaticItem.Name = "CountStaticItem"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Caption = "Standar"
        Me.ConfirmButton.Id = 32
        Me.ConfirmButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ConfirmButton.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ConfirmButton.ItemAppearance.Normal.Options.UseFont = True
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseButton
        '
        Me.CloseButton.Caption = "Kolom 'Dipilih'"
        Me.CloseButton.Id = 28
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ActionBar
        '
        Me.ActionBar.BarName = "Keterangan"
        Me.ActionBar.DockCol = 1
        Me.ActionBar.DockRow = 2
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllButton), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckSelectedButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckSelectedButton)})
        Me.ActionBar.Offset = 410
        Me.ActionBar.Text = "Keterangan"
        '
        'CheckAllButton
        '
        Me.CheckAllButton.Caption = "Ceklis"
        Me.CheckAllButton.Id = 33
        Me.CheckAllButton.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.CheckAllButton.Name = "CheckAllButton"
        Me.CheckAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllButton
        '
        Me.UncheckAllButton.Caption = "Lepas ceklis"
        Me.UncheckAllButton.Id = 34
        Me.UncheckAllButton.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckAllButton.Name = "UncheckAllButton"
        Me.UncheckAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckSelectedButton
        '
        Me.CheckSelectedButton.Caption = "SemuaCeklis"
        Me.CheckSelectedButton.Id = 35
        Me.CheckSelectedButton.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.CheckSelectedButton.Name = "CheckSelectedButton"
        Me.CheckSelectedButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckSelectedButton
        '
        Me.UncheckSelectedButton.Caption = "SemuaLepasCeklis"
        Me.UncheckSelectedButton.Id = 36
        Me.UncheckSelectedButton.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckSelectedButton.Name = "UncheckSelectedButton"
        Me.UncheckSelectedButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ToolbarManager
        Me.TopDock.Size = New System.Drawing.Size(940, 80)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Manager = Me.ToolbarManager
        Me.BottomDock.Size = New System.Drawing.Size(940, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 80)
        Me.LeftDock.Manager = Me.ToolbarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 582)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(940, 80)
        Me.RightDock.Manager = Me.ToolbarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 582)
        '
        'ToolbarToggleItem
        '
        Me.ToolbarToggleItem.Caption = "No NPU"
        Me.ToolbarToggleItem.Id = 1
        Me.ToolbarToggleItem.Name = "ToolbarToggleItem"
        '
        'EditorRepositoryItem
        '
        Me.EditorRepositoryItem.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.EditorRepositoryItem.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditorRepositoryItem.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EditorRepositoryItem.Name = "EditorRepositoryItem"
        Me.EditorRepositoryItem.ValidateOnEnterKey = True
        '
        'RowContextMenu
        '
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfirmMenuItem, Me.CopyValueMenuItem, Me.CloseMenuItem, Me.FirstMenuSeparator, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.SecondMenuSeparator, Me.CheckSelectedMenuItem, Me.UncheckSelectedMenuItem, Me.ThirdMenuSeparator, Me.OpenRecordMenuItem})
        Me.RowContextMenu.Name = "RowContextMenu"
        Me.RowContextMenu.Size = New System.Drawing.Size(245, 198)
        '
        'ConfirmMenuItem
        '
        Me.ConfirmMenuItem.Image = ImageResources.GetBitmap42()
        Me.ConfirmMenuItem.Name = "ConfirmMenuItem"
        Me.ConfirmMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ConfirmMenuItem.Text = "Standar"
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = "CloseMenuItem"
        Me.CloseMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CloseMenuItem.Text = "Kolom 'Dipilih'"
        '
        'FirstMenuSeparator
        '
        Me.FirstMenuSeparator.Name = "FirstMenuSeparator"
        Me.FirstMenuSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = "CheckAllMenuItem"
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckAllMenuItem.Text = "Ceklis"
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = "UncheckAllMenuItem"
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckAllMenuItem.Text = "Lepas ceklis"
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = "SecondMenuSeparator"
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'CheckSelectedMenuItem
        '
        Me.CheckSelectedMenuItem.Image = ImageResources.GetBitmap1123()
        Me.CheckSelectedMenuItem.Name = "CheckSelectedMenuItem"
        Me.CheckSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckSelectedMenuItem.Text = "SemuaCeklis"
        '
        'UncheckSelectedMenuItem
        '
        Me.UncheckSelectedMenuItem.Name = "UncheckSelectedMenuItem"
        Me.UncheckSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckSelectedMenuItem.Text = "SemuaLepasCeklis"
        '
        'ThirdMenuSeparator
        '
        Me.ThirdMenuSeparator.Name = "ThirdMenuSeparator"
        Me.ThirdMenuSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'OpenRecordMenuItem
        '
        Me.OpenRecordMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenRecordMenuItem.Name = "OpenRecordMenuItem"
        Me.OpenRecordMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenRecordMenuItem.Text = "Repaint"
        '
        'ContextButtonItem
        '
        Me.ContextButtonItem.Caption = "Reset Settings"
        Me.ContextButtonItem.Id = 7
        Me.ContextButtonItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ContextButtonItem.Name = "ContextButtonItem"
        Me.ContextButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.RowContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 80)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(940, 582)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseDirectXPaint = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainGridView.ColumnPanelRowHeight = 55
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.MainGridView.IndicatorWidth = 45
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        Me.MainGridView.OptionsView.ShowFooter = True
        '
        'CopyValueMenuItem
        '
        Me.CopyValueMenuItem.Image = ImageResources.GetBitmap693()
        Me.CopyValueMenuItem.Name = "CopyValueMenuItem"
        Me.CopyValueMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.CopyValueMenuItem.Text = "Refresh Product Description"
        '
        'SelectionForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 682)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.Name = "SelectionForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Woocommerce Integration"
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditorRepositoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MainToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents EnableAppearanceButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditorRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DataSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HideGroupPanelButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGroupPanelButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CloseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RowContextMenu As ContextMenuStrip
    Friend WithEvents CloseMenuItem As ToolStripMenuItem
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents LabelStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstMenuSeparator As ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As ToolStripMenuItem
    Friend WithEvents SecondMenuSeparator As ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmMenuItem As ToolStripMenuItem
    Friend WithEvents ConfirmButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ThirdMenuSeparator As ToolStripSeparator
    Friend WithEvents OpenRecordMenuItem As ToolStripMenuItem
    Friend WithEvents CopyValueMenuItem As ToolStripMenuItem
End Class
