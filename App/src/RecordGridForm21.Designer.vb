<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordGridForm21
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
        Me.BarManagerControl = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.GridMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.FilterBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FloatingBar = New DevExpress.XtraBars.Bar()
        Me.SelectionInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RecordCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ShowSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NavigationBar = New DevExpress.XtraBars.Bar()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeselectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.HeaderItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.LockEditingMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplyLayoutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.FilterEditorMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollapseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManagerControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerControl
        '
        Me.BarManagerControl.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.FilterBar, Me.FloatingBar, Me.NavigationBar})
        Me.BarManagerControl.DockControls.Add(Me.TopDock)
        Me.BarManagerControl.DockControls.Add(Me.BottomDock)
        Me.BarManagerControl.DockControls.Add(Me.LeftDock)
        Me.BarManagerControl.DockControls.Add(Me.RightDock)
        Me.BarManagerControl.Form = Me
        Me.BarManagerControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.HeaderItem, Me.FindPanelItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.ApplyLayoutItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.GridMenu, Me.CollapseAllItem, Me.ExpandAllItem, Me.ColumnAutoWidthItem, Me.SelectionInfoItem, Me.RecordCountItem, Me.ShowSelectedItem, Me.SelectAllItem, Me.DeselectAllItem, Me.CheckAllItem, Me.UncheckAllItem})
        Me.BarManagerControl.MainMenu = Me.MainMenuBar
        Me.BarManagerControl.MaxItemId = 37
        Me.BarManagerControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor})
        Me.BarManagerControl.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GridMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenu.Name = CallerVerifier.GetString2(-1144292434)
        '
        'GridMenu
        '
        Me.GridMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.GridMenu.Id = 23
        Me.GridMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.GridMenu.Name = CallerVerifier.GetString2(-1144292478)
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
        'FilterBar
        '
        Me.FilterBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.FilterBar.DockCol = 0
        Me.FilterBar.DockRow = 1
        Me.FilterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FilterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyLayoutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.FilterBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Glyph = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Glyph = CType(ImageResources.GetBitmap021(), System.Drawing.Image)
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Glyph = CType(ImageResources.BitmapResource058(), System.Drawing.Image)
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterRowItem.Glyph = CType(ImageResources.BitmapResource068(), System.Drawing.Image)
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorItem.Glyph = CType(ImageResources.BitmapResource074(), System.Drawing.Image)
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.GroupPanelItem.Glyph = CType(ImageResources.BitmapResource032(), System.Drawing.Image)
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyLayoutItem
        '
        Me.ApplyLayoutItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ApplyLayoutItem.Glyph = CType(ImageResources.GetBitmap0682(), System.Drawing.Image)
        Me.ApplyLayoutItem.Id = 12
        Me.ApplyLayoutItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ApplyLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Glyph = CType(ImageResources.GetBitmap0702(), System.Drawing.Image)
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FloatingBar
        '
        Me.FloatingBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.FloatingBar.DockCol = 0
        Me.FloatingBar.DockRow = 3
        Me.FloatingBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FloatingBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.FloatingBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionInfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RecordCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowSelectedItem)})
        Me.FloatingBar.OptionsBar.AllowQuickCustomization = False
        Me.FloatingBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'SelectionInfoItem
        '
        Me.SelectionInfoItem.Caption = CallerVerifier.GetString2(-1144318704)
        Me.SelectionInfoItem.Id = 30
        Me.SelectionInfoItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.SelectionInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RecordCountItem
        '
        Me.RecordCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.RecordCountItem.Id = 31
        Me.RecordCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.RecordCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RecordCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RecordCountItem.Name = CallerVerifier.GetString2(-1144291986)
        Me.RecordCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ShowSelectedItem
        '
        Me.ShowSelectedItem.Caption = CallerVerifier.GetString2(-1144318243)
        Me.ShowSelectedItem.Glyph = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.ShowSelectedItem.Id = 32
        Me.ShowSelectedItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ShowSelectedItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ShowSelectedItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.ShowSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NavigationBar
        '
        Me.NavigationBar.BarName = CallerVerifier.GetString2(-1144292039)
        Me.NavigationBar.DockCol = 0
        Me.NavigationBar.DockRow = 2
        Me.NavigationBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.NavigationBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.NavigationBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeselectAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem)})
        Me.NavigationBar.Text = CallerVerifier.GetString2(-1144292039)
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.SelectAllItem.Glyph = CType(ImageResources.GetBitmap133(), System.Drawing.Image)
        Me.SelectAllItem.Id = 33
        Me.SelectAllItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.SelectAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeselectAllItem
        '
        Me.DeselectAllItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.DeselectAllItem.Glyph = CType(ImageResources.BitmapResource027(), System.Drawing.Image)
        Me.DeselectAllItem.Id = 34
        Me.DeselectAllItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.DeselectAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = CallerVerifier.GetString2(-1144292087)
        Me.CheckAllItem.Glyph = CType(ImageResources.GetBitmap1123(), System.Drawing.Image)
        Me.CheckAllItem.Id = 35
        Me.CheckAllItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UncheckAllItem.Glyph = CType(ImageResources.BitmapResource027(), System.Drawing.Image)
        Me.UncheckAllItem.Id = 36
        Me.UncheckAllItem.Name = CallerVerifier.GetString2(-1144022996)
        Me.UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(726, 125)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 659)
        Me.BottomDock.Size = New System.Drawing.Size(726, 23)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 125)
        Me.LeftDock.Size = New System.Drawing.Size(0, 534)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(726, 125)
        Me.RightDock.Size = New System.Drawing.Size(0, 534)
        '
        'HeaderItem
        '
        Me.HeaderItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.HeaderItem.Id = 1
        Me.HeaderItem.Name = CallerVerifier.GetString2(-1144201694)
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
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowSelectedMenuItem, Me.ContextSeparator, Me.LockEditingMenuItem, Me.ApplyLayoutMenuItem, Me.ContextSeparatorTwo, Me.FilterEditorMenuItem, Me.CollapseMenuItem, Me.RefreshMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(206, 170)
        '
        'ShowSelectedMenuItem
        '
        Me.ShowSelectedMenuItem.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.ShowSelectedMenuItem.Name = CallerVerifier.GetString2(-1144291701)
        Me.ShowSelectedMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ShowSelectedMenuItem.Text = CallerVerifier.GetString2(-1144318310)
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.ContextSeparator.Size = New System.Drawing.Size(202, 6)
        '
        'LockEditingMenuItem
        '
        Me.LockEditingMenuItem.Image = CType(ImageResources.GetBitmap133(), System.Drawing.Image)
        Me.LockEditingMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.LockEditingMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.LockEditingMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ApplyLayoutMenuItem
        '
        Me.ApplyLayoutMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ApplyLayoutMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ApplyLayoutMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ContextSeparatorTwo
        '
        Me.ContextSeparatorTwo.Name = CallerVerifier.GetString2(-1144057722)
        Me.ContextSeparatorTwo.Size = New System.Drawing.Size(202, 6)
        '
        'FilterEditorMenuItem
        '
        Me.FilterEditorMenuItem.Image = CType(ImageResources.GetBitmap1123(), System.Drawing.Image)
        Me.FilterEditorMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.FilterEditorMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.FilterEditorMenuItem.Text = CallerVerifier.GetString2(-1144292087)
        '
        'CollapseMenuItem
        '
        Me.CollapseMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.CollapseMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.CollapseMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = CType(ImageResources.GetBitmap0142(), System.Drawing.Image)
        Me.RefreshMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.RefreshMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.RefreshMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'CopyItem
        '
        Me.CopyItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.CopyItem.Glyph = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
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
        Me.DataGrid.Location = New System.Drawing.Point(0, 125)
        Me.DataGrid.LookAndFeel.SkinName = CallerVerifier.GetString2(-1144291504)
        Me.DataGrid.MainView = Me.DataGridView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(726, 534)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'DataGridView
        '
        Me.DataGridView.GridControl = Me.DataGrid
        Me.DataGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.DataGridView.IndicatorWidth = 45
        Me.DataGridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.DataGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DataGridView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.DataGridView.OptionsCustomization.AllowRowSizing = True
        Me.DataGridView.OptionsFind.AlwaysVisible = True
        Me.DataGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataGridView.OptionsView.ColumnAutoWidth = False
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowAutoFilterRow = True
        Me.DataGridView.OptionsView.ShowFooter = True
        '
        'RecordGridForm21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 682)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1144318385)
        Me.Text = CallerVerifier.GetString2(-1144318380)
        CType(Me.BarManagerControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManagerControl As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents HeaderItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FloatingBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectionInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RecordCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LockEditingMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyLayoutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FilterEditorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollapseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NavigationBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeselectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
End Class
