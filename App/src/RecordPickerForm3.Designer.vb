Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordPickerForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ColumnsMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ViewBar = New DevExpress.XtraBars.Bar()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowSelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SummaryBar = New DevExpress.XtraBars.Bar()
        Me.SelectionInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.AcceptItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionBar = New DevExpress.XtraBars.Bar()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AcceptMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplySelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.PickRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordsGrid = New DevExpress.XtraGrid.GridControl()
        Me.RecordsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ViewBar, Me.SummaryBar, Me.SelectionBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarCheckItem, Me.FindPanelItem, Me.ExportItem, Me.AutoFilterItem, Me.ShowSelectionItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ColumnsMenu, Me.CollapseAllItem, Me.ExpandAllItem, Me.AutoColumnWidthItem, Me.AcceptItem, Me.CloseItem, Me.SelectionInfoItem, Me.RowCountItem, Me.ApplyItem, Me.SelectAllItem, Me.ClearAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 37
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor})
        Me.MainBarManager.StatusBar = Me.StatusBar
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
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnsMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenu.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ColumnsMenu
        '
        Me.ColumnsMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ColumnsMenu.Id = 23
        Me.ColumnsMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.ColumnsMenu.Name = CallerVerifier.GetString2(-1144292478)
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
        'ViewBar
        '
        Me.ViewBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ViewBar.DockCol = 0
        Me.ViewBar.DockRow = 1
        Me.ViewBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ViewBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowSelectionItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem)})
        Me.ViewBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ExportItem
        '
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ExportItem.Id = 7
        Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ExportItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'ShowSelectionItem
        '
        Me.ShowSelectionItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ShowSelectionItem.Id = 12
        Me.ShowSelectionItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ShowSelectionItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ShowSelectionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoColumnWidthItem
        '
        Me.AutoColumnWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.AutoColumnWidthItem.Id = 26
        Me.AutoColumnWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoColumnWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SummaryBar
        '
        Me.SummaryBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.SummaryBar.DockCol = 0
        Me.SummaryBar.DockRow = 3
        Me.SummaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SummaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionInfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AcceptItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.SummaryBar.Offset = 1
        Me.SummaryBar.OptionsBar.AllowQuickCustomization = False
        Me.SummaryBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'SelectionInfoItem
        '
        Me.SelectionInfoItem.Caption = CallerVerifier.GetString2(-1144260158)
        Me.SelectionInfoItem.Id = 30
        Me.SelectionInfoItem.Name = CallerVerifier.GetString2(-1144233763)
        '
        'RowCountItem
        '
        Me.RowCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.RowCountItem.Id = 31
        Me.RowCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.RowCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RowCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RowCountItem.Name = CallerVerifier.GetString2(-1144291986)
        '
        'AcceptItem
        '
        Me.AcceptItem.Caption = CallerVerifier.GetString2(-1144320626)
        Me.AcceptItem.Id = 27
        Me.AcceptItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.AcceptItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.AcceptItem.ItemAppearance.Normal.Options.UseFont = True
        Me.AcceptItem.Name = CallerVerifier.GetString2(-1144320659)
        Me.AcceptItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyItem
        '
        Me.ApplyItem.Caption = CallerVerifier.GetString2(-1144320653)
        Me.ApplyItem.Id = 32
        Me.ApplyItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ApplyItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ApplyItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ApplyItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = CallerVerifier.GetString2(-1144329685)
        Me.CloseItem.Id = 28
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = CallerVerifier.GetString2(-1144320724)
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionBar
        '
        Me.SelectionBar.BarName = CallerVerifier.GetString2(-1144292039)
        Me.SelectionBar.DockCol = 0
        Me.SelectionBar.DockRow = 2
        Me.SelectionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SelectionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckSelectedItem)})
        Me.SelectionBar.Text = CallerVerifier.GetString2(-1144292039)
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.SelectAllItem.Id = 33
        Me.SelectAllItem.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.SelectAllItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.SelectAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ClearAllItem
        '
        Me.ClearAllItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.ClearAllItem.Id = 34
        Me.ClearAllItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.ClearAllItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.ClearAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(940, 105)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(940, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 557)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(940, 105)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 557)
        '
        'ToolbarCheckItem
        '
        Me.ToolbarCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ToolbarCheckItem.Id = 1
        Me.ToolbarCheckItem.Name = CallerVerifier.GetString2(-1144201694)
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
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcceptMenuItem, Me.CloseMenuItem, Me.ApplySelectionMenuItem, Me.FirstMenuSeparator, Me.SelectAllMenuItem, Me.ClearAllMenuItem, Me.SecondMenuSeparator, Me.CheckSelectedMenuItem, Me.UncheckSelectedMenuItem, Me.ThirdMenuSeparator, Me.PickRowMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 198)
        '
        'AcceptMenuItem
        '
        Me.AcceptMenuItem.Image = ImageResources.GetBitmap42()
        Me.AcceptMenuItem.Name = CallerVerifier.GetString2(-1144320714)
        Me.AcceptMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AcceptMenuItem.Text = CallerVerifier.GetString2(-1144320626)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.CloseMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'ApplySelectionMenuItem
        '
        Me.ApplySelectionMenuItem.Image = ImageResources.GetBitmap42()
        Me.ApplySelectionMenuItem.Name = CallerVerifier.GetString2(-1144291701)
        Me.ApplySelectionMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ApplySelectionMenuItem.Text = CallerVerifier.GetString2(-1144320653)
        '
        'FirstMenuSeparator
        '
        Me.FirstMenuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.FirstMenuSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ClearAllMenuItem
        '
        Me.ClearAllMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ClearAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ClearAllMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(207, 6)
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
        'ThirdMenuSeparator
        '
        Me.ThirdMenuSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.ThirdMenuSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'PickRowMenuItem
        '
        Me.PickRowMenuItem.Image = ImageResources.GetBitmap410()
        Me.PickRowMenuItem.Name = CallerVerifier.GetString2(-1144320259)
        Me.PickRowMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.PickRowMenuItem.Text = CallerVerifier.GetString2(-1144260173)
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.PrintItem.Id = 7
        Me.PrintItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordsGrid
        '
        Me.RecordsGrid.ContextMenuStrip = Me.GridContextMenu
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.RecordsGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.RecordsGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.RecordsGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.RecordsGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordsGrid.Location = New System.Drawing.Point(0, 105)
        Me.RecordsGrid.MainView = Me.RecordsView
        Me.RecordsGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.RecordsGrid.Size = New System.Drawing.Size(940, 557)
        Me.RecordsGrid.TabIndex = 10
        Me.RecordsGrid.UseEmbeddedNavigator = True
        Me.RecordsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsView})
        '
        'RecordsView
        '
        Me.RecordsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordsView.ColumnPanelRowHeight = 55
        Me.RecordsView.GridControl = Me.RecordsGrid
        Me.RecordsView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.RecordsView.IndicatorWidth = 45
        Me.RecordsView.Name = CallerVerifier.GetString2(-1144057057)
        Me.RecordsView.OptionsBehavior.AllowIncrementalSearch = True
        Me.RecordsView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.RecordsView.OptionsCustomization.AllowRowSizing = True
        Me.RecordsView.OptionsFind.AlwaysVisible = True
        Me.RecordsView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RecordsView.OptionsView.ColumnAutoWidth = False
        Me.RecordsView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordsView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordsView.OptionsView.RowAutoHeight = True
        Me.RecordsView.OptionsView.ShowAutoFilterRow = True
        Me.RecordsView.OptionsView.ShowFooter = True
        '
        'RecordPickerForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 682)
        Me.Controls.Add(Me.RecordsGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1144259145)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144259169)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As BarDockControl
    Friend WithEvents BottomDock As BarDockControl
    Friend WithEvents LeftDock As BarDockControl
    Friend WithEvents RightDock As BarDockControl
    Friend WithEvents ToolbarCheckItem As BarCheckItem
    Friend WithEvents ViewBar As Bar
    Friend WithEvents ShowSelectionItem As BarButtonItem
    Friend WithEvents PrintItem As BarButtonItem
    Friend WithEvents GroupPanelItem As BarCheckItem
    Friend WithEvents FilterEditorItem As BarButtonItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As BarSubItem
    Friend WithEvents MultiSelectModeItem As BarCheckItem
    Friend WithEvents ColumnsMenu As BarSubItem
    Friend WithEvents CollapseAllItem As BarButtonItem
    Friend WithEvents ExpandAllItem As BarButtonItem
    Friend WithEvents MultiSelectItem As BarCheckItem
    Friend WithEvents AutoColumnWidthItem As BarCheckItem
    Friend WithEvents AcceptItem As BarButtonItem
    Friend WithEvents CloseItem As BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AcceptMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SummaryBar As Bar
    Friend WithEvents SelectionInfoItem As BarStaticItem
    Friend WithEvents RowCountItem As BarStaticItem
    Friend WithEvents RecordsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplySelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApplyItem As BarButtonItem
    Friend WithEvents SelectionBar As Bar
    Friend WithEvents SelectAllItem As BarButtonItem
    Friend WithEvents ClearAllItem As BarButtonItem
    Friend WithEvents CheckSelectedItem As BarButtonItem
    Friend WithEvents UncheckSelectedItem As BarButtonItem
    Friend WithEvents ThirdMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PickRowMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
