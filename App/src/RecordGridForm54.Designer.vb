<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm54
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm54))
        Me.ToolManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SelectionMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ClearSelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.HiddenBar = New DevExpress.XtraBars.Bar()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ZebraRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SummaryBar = New DevExpress.XtraBars.Bar()
        Me.SummaryLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SelectedCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.OpenDetailItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ShowFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckAllSubItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllSubItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MarkSelectedSubItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UnmarkRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MarkSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UnmarkSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.IndicatorItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenWindowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAfterOpen = New System.Windows.Forms.ToolStripSeparator()
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTop = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorMiddle = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnmarkSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorBeforeClose = New System.Windows.Forms.ToolStripSeparator()
        Me.EditorMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorAfterRecord = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshCopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.ToolManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolManager
        '
        Me.ToolManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.HiddenBar, Me.ToolBar, Me.SummaryBar, Me.RecordBar})
        Me.ToolManager.DockControls.Add(Me.TopDockControl)
        Me.ToolManager.DockControls.Add(Me.BottomDockControl)
        Me.ToolManager.DockControls.Add(Me.LeftDockControl)
        Me.ToolManager.DockControls.Add(Me.RightDockControl)
        Me.ToolManager.Form = Me
        Me.ToolManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.IndicatorItem, Me.FindPanelItem, Me.RefreshItem, Me.AutoFilterItem, Me.ZebraRowsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.SelectionMenu, Me.ClearSelectionItem, Me.SelectAllItem, Me.ColumnAutoWidthItem, Me.SummaryLabelItem, Me.SelectedCountItem, Me.OpenDetailItem, Me.CheckAllItem, Me.UncheckAllItem, Me.MarkSelectedItem, Me.UnmarkSelectedItem, Me.RecordMenu, Me.ReloadItem, Me.ShowFormItem, Me.DetailsItem, Me.EditItem, Me.CheckAllSubItem, Me.UncheckAllSubItem, Me.MarkSelectedSubItem, Me.UnmarkRowsItem, Me.CloseItem})
        Me.ToolManager.MainMenu = Me.MainMenuBar
        Me.ToolManager.MaxItemId = 54
        Me.ToolManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor})
        Me.ToolManager.StatusBar = Me.HiddenBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'SelectionMenu
        '
        Me.SelectionMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.SelectionMenu.Id = 23
        Me.SelectionMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearSelectionItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem)})
        Me.SelectionMenu.Name = "SelectionMenu"
        '
        'ClearSelectionItem
        '
        Me.ClearSelectionItem.Caption = "Toàn Bộ"
        Me.ClearSelectionItem.Id = 24
        Me.ClearSelectionItem.Name = "ClearSelectionItem"
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.SelectAllItem.Id = 25
        Me.SelectAllItem.Name = "SelectAllItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Hộp tím đen"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'HiddenBar
        '
        Me.HiddenBar.BarName = "Status bar"
        Me.HiddenBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.HiddenBar.DockCol = 0
        Me.HiddenBar.DockRow = 0
        Me.HiddenBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.HiddenBar.OptionsBar.AllowQuickCustomization = False
        Me.HiddenBar.OptionsBar.DrawDragBorder = False
        Me.HiddenBar.OptionsBar.UseWholeRow = True
        Me.HiddenBar.Text = "Status bar"
        Me.HiddenBar.Visible = False
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Custom 1"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ZebraRowsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.ToolBar.Text = "Custom 1"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Reset"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Bộ Lọc"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Hiển Thị Tùy Biến"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Xuất Toàn Bộ"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Xuất Hiển Thị"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ZebraRowsItem
        '
        Me.ZebraRowsItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ZebraRowsItem.Id = 12
        Me.ZebraRowsItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ZebraRowsItem.Name = "ZebraRowsItem"
        Me.ZebraRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Tự Mở Rộng Cột"
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SummaryBar
        '
        Me.SummaryBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.SummaryBar.DockCol = 0
        Me.SummaryBar.DockRow = 3
        Me.SummaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SummaryBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.SummaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SummaryLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectedCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenDetailItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RecordMenu, True)})
        Me.SummaryBar.OptionsBar.AllowQuickCustomization = False
        Me.SummaryBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'SummaryLabelItem
        '
        Me.SummaryLabelItem.Caption = "Số Mục Đã Chọn:"
        Me.SummaryLabelItem.Id = 30
        Me.SummaryLabelItem.Name = "SummaryLabelItem"
        '
        'SelectedCountItem
        '
        Me.SelectedCountItem.Caption = "25"
        Me.SelectedCountItem.Id = 31
        Me.SelectedCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SelectedCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.SelectedCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SelectedCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.SelectedCountItem.Name = "SelectedCountItem"
        '
        'OpenDetailItem
        '
        Me.OpenDetailItem.Caption = "Bỏ chọn tất cả"
        Me.OpenDetailItem.Id = 32
        Me.OpenDetailItem.ImageOptions.Image = ImageResources.GetBitmap1072()
        Me.OpenDetailItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenDetailItem.ItemAppearance.Normal.Options.UseFont = True
        Me.OpenDetailItem.Name = "OpenDetailItem"
        Me.OpenDetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordMenu
        '
        Me.RecordMenu.Caption = "Quản Lý Output"
        Me.RecordMenu.Id = 37
        Me.RecordMenu.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.RecordMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFormItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllSubItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MarkSelectedSubItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UnmarkRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem, True)})
        Me.RecordMenu.Name = "RecordMenu"
        Me.RecordMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFormItem
        '
        Me.ShowFormItem.Caption = CallerVerifier.GetString2(-1143164342)
        Me.ShowFormItem.Id = 46
        Me.ShowFormItem.ImageOptions.Image = ImageResources.GetBitmap463()
        Me.ShowFormItem.Name = "ShowFormItem"
        Me.ShowFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ShowFormItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'DetailsItem
        '
        Me.DetailsItem.Caption = CallerVerifier.GetString2(-1143128798)
        Me.DetailsItem.Id = 47
        Me.DetailsItem.ImageOptions.Image = ImageResources.GetBitmap1072()
        Me.DetailsItem.Name = "DetailsItem"
        Me.DetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditItem
        '
        Me.EditItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.EditItem.Id = 48
        Me.EditItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.EditItem.Name = "EditItem"
        Me.EditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckAllSubItem
        '
        Me.CheckAllSubItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.CheckAllSubItem.Id = 49
        Me.CheckAllSubItem.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.CheckAllSubItem.Name = "CheckAllSubItem"
        Me.CheckAllSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllSubItem
        '
        Me.UncheckAllSubItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.UncheckAllSubItem.Id = 50
        Me.UncheckAllSubItem.Name = "UncheckAllSubItem"
        '
        'MarkSelectedSubItem
        '
        Me.MarkSelectedSubItem.Caption = "Tạo Thông Báo"
        Me.MarkSelectedSubItem.Id = 51
        Me.MarkSelectedSubItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.MarkSelectedSubItem.Name = "MarkSelectedSubItem"
        Me.MarkSelectedSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UnmarkRowsItem
        '
        Me.UnmarkRowsItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UnmarkRowsItem.Id = 52
        Me.UnmarkRowsItem.Name = "UnmarkRowsItem"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144022477)
        Me.ReloadItem.Id = 39
        Me.ReloadItem.Name = "ReloadItem"
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Hello World" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.ReloadItem.SuperTip = SuperToolTip2
        '
        'CloseItem
        '
        Me.CloseItem.Caption = CallerVerifier.GetString2(-1144024114)
        Me.CloseItem.Id = 53
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordBar
        '
        Me.RecordBar.BarName = "CUSTOM 5"
        Me.RecordBar.DockCol = 0
        Me.RecordBar.DockRow = 2
        Me.RecordBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.RecordBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.RecordBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MarkSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UnmarkSelectedItem)})
        Me.RecordBar.Text = "CUSTOM 5"
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.CheckAllItem.Id = 33
        Me.CheckAllItem.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.CheckAllItem.Name = "CheckAllItem"
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.UncheckAllItem.Id = 34
        Me.UncheckAllItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckAllItem.Name = "UncheckAllItem"
        Me.UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MarkSelectedItem
        '
        Me.MarkSelectedItem.Caption = "Tạo Thông Báo"
        Me.MarkSelectedItem.Id = 35
        Me.MarkSelectedItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.MarkSelectedItem.Name = "MarkSelectedItem"
        Me.MarkSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UnmarkSelectedItem
        '
        Me.UnmarkSelectedItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UnmarkSelectedItem.Id = 36
        Me.UnmarkSelectedItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UnmarkSelectedItem.Name = "UnmarkSelectedItem"
        Me.UnmarkSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.ToolManager
        Me.TopDockControl.Size = New System.Drawing.Size(981, 105)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 662)
        Me.BottomDockControl.Manager = Me.ToolManager
        Me.BottomDockControl.Size = New System.Drawing.Size(981, 20)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 105)
        Me.LeftDockControl.Manager = Me.ToolManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 557)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(981, 105)
        Me.RightDockControl.Manager = Me.ToolManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 557)
        '
        'IndicatorItem
        '
        Me.IndicatorItem.Caption = "Tải Hình Ảnh"
        Me.IndicatorItem.Id = 1
        Me.IndicatorItem.Name = "IndicatorItem"
        '
        'ComboBoxEditor
        '
        Me.ComboBoxEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditor.Name = "ComboBoxEditor"
        Me.ComboBoxEditor.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenWindowMenuItem, Me.OpenDetailMenuItem, Me.SeparatorAfterOpen, Me.EditMenuItem, Me.ContextSeparatorTop, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.ContextSeparatorMiddle, Me.MarkSelectedMenuItem, Me.UnmarkSelectedMenuItem, Me.SeparatorBeforeClose, Me.EditorMenuItem, Me.SeparatorAfterRecord, Me.CloseMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 232)
        '
        'OpenWindowMenuItem
        '
        Me.OpenWindowMenuItem.Image = ImageResources.GetBitmap473()
        Me.OpenWindowMenuItem.Name = "OpenWindowMenuItem"
        Me.OpenWindowMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenWindowMenuItem.Text = CallerVerifier.GetString2(-1143164342)
        Me.OpenWindowMenuItem.Visible = False
        '
        'OpenDetailMenuItem
        '
        Me.OpenDetailMenuItem.Image = ImageResources.GetBitmap1072()
        Me.OpenDetailMenuItem.Name = "OpenDetailMenuItem"
        Me.OpenDetailMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenDetailMenuItem.Text = CallerVerifier.GetString2(-1143128798)
        '
        'SeparatorAfterOpen
        '
        Me.SeparatorAfterOpen.Name = "SeparatorAfterOpen"
        Me.SeparatorAfterOpen.Size = New System.Drawing.Size(207, 6)
        '
        'EditMenuItem
        '
        Me.EditMenuItem.Image = ImageResources.BitmapResource024()
        Me.EditMenuItem.Name = "EditMenuItem"
        Me.EditMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.EditMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'ContextSeparatorTop
        '
        Me.ContextSeparatorTop.Name = "ContextSeparatorTop"
        Me.ContextSeparatorTop.Size = New System.Drawing.Size(207, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = "CheckAllMenuItem"
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = "UncheckAllMenuItem"
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckAllMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ContextSeparatorMiddle
        '
        Me.ContextSeparatorMiddle.Name = "ContextSeparatorMiddle"
        Me.ContextSeparatorMiddle.Size = New System.Drawing.Size(207, 6)
        '
        'MarkSelectedMenuItem
        '
        Me.MarkSelectedMenuItem.Image = ImageResources.GetBitmap1123()
        Me.MarkSelectedMenuItem.Name = "MarkSelectedMenuItem"
        Me.MarkSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.MarkSelectedMenuItem.Text = "Tạo Thông Báo"
        '
        'UnmarkSelectedMenuItem
        '
        Me.UnmarkSelectedMenuItem.Name = "UnmarkSelectedMenuItem"
        Me.UnmarkSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UnmarkSelectedMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        '
        'SeparatorBeforeClose
        '
        Me.SeparatorBeforeClose.Name = "SeparatorBeforeClose"
        Me.SeparatorBeforeClose.Size = New System.Drawing.Size(207, 6)
        '
        'EditorMenuItem
        '
        Me.EditorMenuItem.Name = "EditorMenuItem"
        Me.EditorMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.EditorMenuItem.Text = CallerVerifier.GetString2(-1144022477)
        Me.EditorMenuItem.ToolTipText = "Hello World" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'SeparatorAfterRecord
        '
        Me.SeparatorAfterRecord.Name = "SeparatorAfterRecord"
        Me.SeparatorAfterRecord.Size = New System.Drawing.Size(207, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = "CloseMenuItem"
        Me.CloseMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'RefreshCopyItem
        '
        Me.RefreshCopyItem.Caption = "Reset"
        Me.RefreshCopyItem.Id = 7
        Me.RefreshCopyItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshCopyItem.Name = "RefreshCopyItem"
        Me.RefreshCopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.GridContextMenu
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(0, 105)
        Me.Grid.MainView = Me.RecordView
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(981, 557)
        Me.Grid.TabIndex = 10
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordView})
        '
        'RecordView
        '
        Me.RecordView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordView.ColumnPanelRowHeight = 40
        Me.RecordView.GridControl = Me.Grid
        Me.RecordView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.RecordView.IndicatorWidth = 45
        Me.RecordView.Name = "RecordView"
        Me.RecordView.OptionsBehavior.AllowIncrementalSearch = True
        Me.RecordView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.RecordView.OptionsCustomization.AllowRowSizing = True
        Me.RecordView.OptionsFind.AlwaysVisible = True
        Me.RecordView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RecordView.OptionsView.ColumnAutoWidth = False
        Me.RecordView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordView.OptionsView.RowAutoHeight = True
        Me.RecordView.OptionsView.ShowAutoFilterRow = True
        Me.RecordView.OptionsView.ShowFooter = True
        '
        'RecordGridForm54
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 682)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143128362)), System.Drawing.Icon)
        Me.Name = "RecordGridForm54"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Danh Sách"
        CType(Me.ToolManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HiddenBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents IndicatorItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents ZebraRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshCopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectionMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearSelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SummaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents SummaryLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SelectedCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparatorTop As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorMiddle As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MarkSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnmarkSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDetailItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RecordBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MarkSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UnmarkSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenDetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAfterOpen As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeparatorBeforeClose As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorAfterRecord As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenWindowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecordMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckAllSubItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllSubItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MarkSelectedSubItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UnmarkRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
End Class
