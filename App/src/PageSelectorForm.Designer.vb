<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageSelectorForm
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
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.MenuSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ColumnsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectMultipleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFilterRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ContextBar = New DevExpress.XtraBars.Bar()
        Me.TitleItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshMenuItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CancelItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NavigationBar = New DevExpress.XtraBars.Bar()
        Me.SelectAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.HeaderCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RepositoryComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LockMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlockMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InvertMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'BarManager
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolBar, Me.ContextBar, Me.NavigationBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.HeaderCheckItem, Me.FindPanelItem, Me.RefreshButton, Me.AutoFilterItem, Me.ShowFilterRowItem, Me.ShowGroupPanelItem, Me.FilterEditorItem, Me.MenuSubItem, Me.SelectMultipleItem, Me.MultiSelectCheckItem, Me.ColumnsSubItem, Me.CollapseAllItem, Me.ExpandAllItem, Me.AutoWidthItem, Me.ApplyItem, Me.CancelItem, Me.TitleItem, Me.RowCountItem, Me.RefreshMenuItemButton, Me.SelectAllButton, Me.ClearAllButton, Me.CheckAllButton, Me.UncheckAllButton})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 37
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryComboBox})
        Me.BarManager.StatusBar = Me.StatusBar
        'MainMenuBar
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MenuSubItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        'MenuSubItem
        Me.MenuSubItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.MenuSubItem.Id = 20
        Me.MenuSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnsSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectCheckItem)})
        Me.MenuSubItem.Name = CallerVerifier.GetString2(-1144292434)
        'ColumnsSubItem
        Me.ColumnsSubItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ColumnsSubItem.Id = 23
        Me.ColumnsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.ColumnsSubItem.Name = CallerVerifier.GetString2(-1144292478)
        'CollapseAllItem
        Me.CollapseAllItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = CallerVerifier.GetString2(-1144292515)
        'ExpandAllItem
        Me.ExpandAllItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = CallerVerifier.GetString2(-1144292125)
        'MultiSelectCheckItem
        Me.MultiSelectCheckItem.BindableChecked = True
        Me.MultiSelectCheckItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectCheckItem.Checked = True
        Me.MultiSelectCheckItem.Id = 22
        Me.MultiSelectCheckItem.Name = CallerVerifier.GetString2(-1144292191)
        'StatusBar
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.Visible = False
        'ToolBar
        Me.ToolBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectMultipleItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFilterRowItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem)})
        Me.ToolBar.Text = CallerVerifier.GetString2(-1144292212)
        'RefreshButton
        Me.RefreshButton.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshButton.Id = 7
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshButton.Name = CallerVerifier.GetString2(-1144202443)
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'SelectMultipleItem
        Me.SelectMultipleItem.BindableChecked = True
        Me.SelectMultipleItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.SelectMultipleItem.Checked = True
        Me.SelectMultipleItem.Id = 21
        Me.SelectMultipleItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.SelectMultipleItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.SelectMultipleItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'FindPanelItem
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'AutoFilterItem
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'FilterEditorItem
        Me.FilterEditorItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'ShowGroupPanelItem
        Me.ShowGroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.ShowGroupPanelItem.Id = 14
        Me.ShowGroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.ShowGroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.ShowGroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'ShowFilterRowItem
        Me.ShowFilterRowItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ShowFilterRowItem.Id = 12
        Me.ShowFilterRowItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ShowFilterRowItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ShowFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'AutoWidthItem
        Me.AutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'ContextBar
        Me.ContextBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.ContextBar.DockCol = 0
        Me.ContextBar.DockRow = 3
        Me.ContextBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ContextBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TitleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshMenuItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CancelItem)})
        Me.ContextBar.Offset = 1
        Me.ContextBar.OptionsBar.AllowQuickCustomization = False
        Me.ContextBar.Text = CallerVerifier.GetString2(-1144218070)
        'TitleItem
        Me.TitleItem.Caption = CallerVerifier.GetString2(-1144320597)
        Me.TitleItem.Id = 30
        Me.TitleItem.Name = CallerVerifier.GetString2(-1144233763)
        'RowCountItem
        Me.RowCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.RowCountItem.Id = 31
        Me.RowCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.RowCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RowCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RowCountItem.Name = CallerVerifier.GetString2(-1144291986)
        'ApplyItem
        Me.ApplyItem.Caption = CallerVerifier.GetString2(-1144320626)
        Me.ApplyItem.Id = 27
        Me.ApplyItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ApplyItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ApplyItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ApplyItem.Name = CallerVerifier.GetString2(-1144320659)
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'RefreshMenuItemButton
        Me.RefreshMenuItemButton.Caption = CallerVerifier.GetString2(-1144320653)
        Me.RefreshMenuItemButton.Id = 32
        Me.RefreshMenuItemButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.RefreshMenuItemButton.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.RefreshMenuItemButton.ItemAppearance.Normal.Options.UseFont = True
        Me.RefreshMenuItemButton.Name = CallerVerifier.GetString2(-1144022548)
        Me.RefreshMenuItemButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'CancelItem
        Me.CancelItem.Caption = CallerVerifier.GetString2(-1144329685)
        Me.CancelItem.Id = 28
        Me.CancelItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CancelItem.Name = CallerVerifier.GetString2(-1144320724)
        Me.CancelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'NavigationBar
        Me.NavigationBar.BarName = CallerVerifier.GetString2(-1144292039)
        Me.NavigationBar.DockCol = 0
        Me.NavigationBar.DockRow = 2
        Me.NavigationBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.NavigationBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearAllButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllButton)})
        Me.NavigationBar.Text = CallerVerifier.GetString2(-1144292039)
        'SelectAllButton
        Me.SelectAllButton.Caption = CallerVerifier.GetString2(-1144056960)
        Me.SelectAllButton.Id = 33
        Me.SelectAllButton.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.SelectAllButton.Name = CallerVerifier.GetString2(-1144023410)
        Me.SelectAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'ClearAllButton
        Me.ClearAllButton.Caption = CallerVerifier.GetString2(-1144057052)
        Me.ClearAllButton.Id = 34
        Me.ClearAllButton.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.ClearAllButton.Name = CallerVerifier.GetString2(-1144023365)
        Me.ClearAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'CheckAllButton
        Me.CheckAllButton.Caption = CallerVerifier.GetString2(-1144292087)
        Me.CheckAllButton.Id = 35
        Me.CheckAllButton.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.CheckAllButton.Name = CallerVerifier.GetString2(-1144023296)
        Me.CheckAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'UncheckAllButton
        Me.UncheckAllButton.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UncheckAllButton.Id = 36
        Me.UncheckAllButton.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckAllButton.Name = CallerVerifier.GetString2(-1144022996)
        Me.UncheckAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'TopDock
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(940, 105)
        'BottomDock
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(940, 20)
        'LeftDock
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 557)
        'RightDock
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(940, 105)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 557)
        'HeaderCheckItem
        Me.HeaderCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.HeaderCheckItem.Id = 1
        Me.HeaderCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        'RepositoryComboBox
        Me.RepositoryComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryComboBox.Name = CallerVerifier.GetString2(-1144291671)
        Me.RepositoryComboBox.ValidateOnEnterKey = True
        'GridContextMenu
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LockMenuItem, Me.UnlockMenuItem, Me.InvertMenuItem, Me.FirstSeparator, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.SecondSeparator, Me.SelectAllMenuItem, Me.ClearAllMenuItem, Me.ThirdSeparator, Me.CopyMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 198)
        'LockMenuItem
        Me.LockMenuItem.Image = ImageResources.GetBitmap42()
        Me.LockMenuItem.Name = CallerVerifier.GetString2(-1144320714)
        Me.LockMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.LockMenuItem.Text = CallerVerifier.GetString2(-1144320626)
        'UnlockMenuItem
        Me.UnlockMenuItem.Image = ImageResources.GetBitmap0142()
        Me.UnlockMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.UnlockMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UnlockMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        'InvertMenuItem
        Me.InvertMenuItem.Image = ImageResources.GetBitmap42()
        Me.InvertMenuItem.Name = CallerVerifier.GetString2(-1144291701)
        Me.InvertMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.InvertMenuItem.Text = CallerVerifier.GetString2(-1144320653)
        'FirstSeparator
        Me.FirstSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.FirstSeparator.Size = New System.Drawing.Size(207, 6)
        'CheckAllMenuItem
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        'UncheckAllMenuItem
        Me.UncheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckAllMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        'SecondSeparator
        Me.SecondSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.SecondSeparator.Size = New System.Drawing.Size(207, 6)
        'SelectAllMenuItem
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap1123()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144292087)
        'ClearAllMenuItem
        Me.ClearAllMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.ClearAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ClearAllMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        'ThirdSeparator
        Me.ThirdSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.ThirdSeparator.Size = New System.Drawing.Size(207, 6)
        'CopyMenuItem
        Me.CopyMenuItem.Image = ImageResources.GetBitmap410()
        Me.CopyMenuItem.Name = CallerVerifier.GetString2(-1144320259)
        Me.CopyMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CopyMenuItem.Text = CallerVerifier.GetString2(-1144320334)
        'PreviewItem
        Me.PreviewItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.PreviewItem.Id = 7
        Me.PreviewItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.PreviewItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.PreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        'GridControl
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
        Me.GridControl.Name = CallerVerifier.GetString2(-1144058852)
        Me.GridControl.Size = New System.Drawing.Size(940, 557)
        Me.GridControl.TabIndex = 10
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        'GridView
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 55
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = CallerVerifier.GetString2(-1144057057)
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
        'PageSelectorForm
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 682)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1144320361)
        Me.Text = CallerVerifier.GetString2(-1144320410)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents HeaderCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents ShowFilterRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents MenuSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SelectMultipleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CancelItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextBar As DevExpress.XtraBars.Bar
    Friend WithEvents TitleItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InvertMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItemButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavigationBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
