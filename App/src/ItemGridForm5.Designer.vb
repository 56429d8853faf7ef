<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ItemGridForm5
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
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.EditSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RowActionsBar = New DevExpress.XtraBars.Bar()
        Me.TotalSumItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HeaderStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.CountStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CommandBar = New DevExpress.XtraBars.Bar()
        Me.SelectRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeselectRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PrimaryCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.FilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiSelectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AutoFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HintStatic = New DevExpress.XtraBars.BarStaticItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.SecondaryBar, Me.RowActionsBar, Me.CommandBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrimaryCheckItem, Me.FindPanelItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.GridLayoutItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewSubMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.EditSubMenu, Me.CollapseGroupsItem, Me.ExpandGroupsItem, Me.ColumnAutoWidthItem, Me.ExitItem, Me.HeaderStatic, Me.CountStatic, Me.RefreshItem, Me.SelectRowsItem, Me.DeselectRowsItem, Me.CheckRowsItem, Me.UncheckRowsItem, Me.TotalSumItem, Me.HintStatic})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 39
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ViewSubMenu
        '
        Me.ViewSubMenu.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ViewSubMenu.Id = 20
        Me.ViewSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditSubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewSubMenu.Name = CallerVerifier.GetString2(-1144292434)
        '
        'EditSubMenu
        '
        Me.EditSubMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.EditSubMenu.Id = 23
        Me.EditSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandGroupsItem)})
        Me.EditSubMenu.Name = CallerVerifier.GetString2(-1144292478)
        '
        'CollapseGroupsItem
        '
        Me.CollapseGroupsItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.CollapseGroupsItem.Id = 24
        Me.CollapseGroupsItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ExpandGroupsItem
        '
        Me.ExpandGroupsItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ExpandGroupsItem.Id = 25
        Me.ExpandGroupsItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusBar
        '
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
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GridLayoutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.SecondaryBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Glyph = ImageResources.GetBitmap021
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterRowItem.Glyph = ImageResources.BitmapResource068
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridLayoutItem
        '
        Me.GridLayoutItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.GridLayoutItem.Glyph = ImageResources.GetBitmap0682
        Me.GridLayoutItem.Id = 12
        Me.GridLayoutItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.GridLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RowActionsBar
        '
        Me.RowActionsBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.RowActionsBar.DockCol = 0
        Me.RowActionsBar.DockRow = 2
        Me.RowActionsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.RowActionsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HeaderStatic), New DevExpress.XtraBars.LinkPersistInfo(Me.TotalSumItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HintStatic, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CountStatic), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitItem)})
        Me.RowActionsBar.Offset = 1
        Me.RowActionsBar.OptionsBar.AllowQuickCustomization = False
        Me.RowActionsBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'TotalSumItem
        '
        Me.TotalSumItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.TotalSumItem.Id = 37
        Me.TotalSumItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalSumItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Red
        Me.TotalSumItem.ItemAppearance.Normal.Options.UseFont = True
        Me.TotalSumItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.TotalSumItem.Name = CallerVerifier.GetString2(-1142409334)
        '
        'HeaderStatic
        '
        Me.HeaderStatic.Caption = CallerVerifier.GetString2(-1144926059)
        Me.HeaderStatic.Id = 30
        Me.HeaderStatic.Name = CallerVerifier.GetString2(-1144233763)
        Me.HeaderStatic.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CountStatic
        '
        Me.CountStatic.Caption = CallerVerifier.GetString2(-1144099316)
        Me.CountStatic.Id = 31
        Me.CountStatic.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountStatic.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountStatic.ItemAppearance.Normal.Options.UseFont = True
        Me.CountStatic.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountStatic.Name = CallerVerifier.GetString2(-1144291986)
        Me.CountStatic.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144465910)
        Me.RefreshItem.Glyph = ImageResources.GetBitmap42
        Me.RefreshItem.Id = 32
        Me.RefreshItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.RefreshItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExitItem
        '
        Me.ExitItem.Caption = CallerVerifier.GetString2(-1144329685)
        Me.ExitItem.Glyph = ImageResources.GetBitmap0142
        Me.ExitItem.Id = 28
        Me.ExitItem.Name = CallerVerifier.GetString2(-1144320724)
        Me.ExitItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CommandBar
        '
        Me.CommandBar.BarName = CallerVerifier.GetString2(-1144292039)
        Me.CommandBar.DockCol = 1
        Me.CommandBar.DockRow = 2
        Me.CommandBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.CommandBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeselectRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckRowsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckRowsItem)})
        Me.CommandBar.Offset = 367
        Me.CommandBar.Text = CallerVerifier.GetString2(-1144292039)
        '
        'SelectRowsItem
        '
        Me.SelectRowsItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.SelectRowsItem.Glyph = ImageResources.GetBitmap133
        Me.SelectRowsItem.Id = 33
        Me.SelectRowsItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.SelectRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeselectRowsItem
        '
        Me.DeselectRowsItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.DeselectRowsItem.Glyph = ImageResources.BitmapResource027
        Me.DeselectRowsItem.Id = 34
        Me.DeselectRowsItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.DeselectRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckRowsItem
        '
        Me.CheckRowsItem.Caption = CallerVerifier.GetString2(-1144292087)
        Me.CheckRowsItem.Glyph = ImageResources.GetBitmap1123
        Me.CheckRowsItem.Id = 35
        Me.CheckRowsItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.CheckRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckRowsItem
        '
        Me.UncheckRowsItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UncheckRowsItem.Glyph = ImageResources.BitmapResource027
        Me.UncheckRowsItem.Id = 36
        Me.UncheckRowsItem.Name = CallerVerifier.GetString2(-1144022996)
        Me.UncheckRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(1136, 94)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 659)
        Me.BottomDock.Size = New System.Drawing.Size(1136, 23)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 94)
        Me.LeftDock.Size = New System.Drawing.Size(0, 565)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1136, 94)
        Me.RightDock.Size = New System.Drawing.Size(0, 565)
        '
        'PrimaryCheckItem
        '
        Me.PrimaryCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.PrimaryCheckItem.Id = 1
        Me.PrimaryCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'ComboBoxEditor
        '
        Me.ComboBoxEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditor.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboBoxEditor.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectMenuItem, Me.CloseMenuItem, Me.FirstSeparator, Me.FilterMenuItem, Me.ClearMenuItem, Me.SecondSeparator, Me.ShowAllMenuItem, Me.MultiSelectMenuItem, Me.ThirdSeparator, Me.AutoFilterMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 176)
        '
        'SelectMenuItem
        '
        Me.SelectMenuItem.Image = ImageResources.GetBitmap42
        Me.SelectMenuItem.Name = CallerVerifier.GetString2(-1144291701)
        Me.SelectMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SelectMenuItem.Text = CallerVerifier.GetString2(-1144320653)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.CloseMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.FirstSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'FilterMenuItem
        '
        Me.FilterMenuItem.Image = ImageResources.GetBitmap133
        Me.FilterMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.FilterMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.FilterMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ClearMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ClearMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.SecondSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'ShowAllMenuItem
        '
        Me.ShowAllMenuItem.Image = ImageResources.GetBitmap1123
        Me.ShowAllMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.ShowAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ShowAllMenuItem.Text = CallerVerifier.GetString2(-1144292087)
        '
        'MultiSelectMenuItem
        '
        Me.MultiSelectMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.MultiSelectMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.MultiSelectMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.ThirdSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'AutoFilterMenuItem
        '
        Me.AutoFilterMenuItem.Image = ImageResources.GetBitmap410
        Me.AutoFilterMenuItem.Name = CallerVerifier.GetString2(-1144320259)
        Me.AutoFilterMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AutoFilterMenuItem.Text = CallerVerifier.GetString2(-1144320334)
        '
        'CopyItem
        '
        Me.CopyItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.CopyItem.Glyph = ImageResources.GetBitmap083
        Me.CopyItem.Id = 7
        Me.CopyItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.CopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.DataGrid.Location = New System.Drawing.Point(0, 94)
        Me.DataGrid.LookAndFeel.SkinName = CallerVerifier.GetString2(-1144291504)
        Me.DataGrid.MainView = Me.MainView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(1136, 565)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.ColumnPanelRowHeight = 55
        Me.MainView.GridControl = Me.DataGrid
        Me.MainView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainView.IndicatorWidth = 45
        Me.MainView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.MainView.OptionsCustomization.AllowRowSizing = True
        Me.MainView.OptionsFind.AlwaysVisible = True
        Me.MainView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainView.OptionsView.ColumnAutoWidth = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        Me.MainView.OptionsView.ShowFooter = True
        '
        'HintStatic
        '
        Me.HintStatic.Caption = CallerVerifier.GetString2(-1144102885)
        Me.HintStatic.Id = 38
        Me.HintStatic.Name = CallerVerifier.GetString2(-1144202083)
        Me.HintStatic.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ItemGridForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1136, 682)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1142409320)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142409348)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PrimaryCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents GridLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents EditSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExitItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RowActionsBar As DevExpress.XtraBars.Bar
    Friend WithEvents HeaderStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CommandBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeselectRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AutoFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalSumItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HintStatic As DevExpress.XtraBars.BarStaticItem
End Class
