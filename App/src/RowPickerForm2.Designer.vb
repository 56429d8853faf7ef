<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RowPickerForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.OptionsMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggle = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SelectionBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.SelectionLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.CountLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.SelectAndCloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ConfirmItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FooterBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.OptionCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SelectionRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextApplyMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextCloseMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextOkMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTop = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextCheckAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextUncheckAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorBottom = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextCheckSelectedMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextUncheckSelectedMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectionRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.SelectionBar, Me.InfoBar, Me.FooterBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionCheckItem, Me.FindPanelItem, Me.ReloadItem, Me.AutoFilterItem, Me.ApplyItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectToggle, Me.OptionsMenu, Me.CollapseItem, Me.ExpandItem, Me.ColumnAutoWidthItem, Me.SelectAndCloseItem, Me.CloseItem, Me.SelectionLabel, Me.CountLabel, Me.ConfirmItem, Me.CheckAllItem, Me.UncheckAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 37
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SelectionRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main Menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main Menu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Tìm kiếm"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggle)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'OptionsMenu
        '
        Me.OptionsMenu.Caption = "Công cụ"
        Me.OptionsMenu.Id = 23
        Me.OptionsMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem)})
        Me.OptionsMenu.Name = "OptionsMenu"
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = "Tìm kiếm"
        Me.CollapseItem.Id = 24
        Me.CollapseItem.Name = "CollapseItem"
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = "Tùy chỉnh lại"
        Me.ExpandItem.Id = 25
        Me.ExpandItem.Name = "ExpandItem"
        '
        'MultiSelectToggle
        '
        Me.MultiSelectToggle.Caption = "Hàng bộ lọc"
        Me.MultiSelectToggle.Checked = True
        Me.MultiSelectToggle.Id = 22
        Me.MultiSelectToggle.Name = "MultiSelectToggle"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status Bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status Bar"
        Me.StatusBar.Visible = False
        '
        'SelectionBar
        '
        Me.SelectionBar.BarName = "Tools"
        Me.SelectionBar.DockCol = 0
        Me.SelectionBar.DockRow = 1
        Me.SelectionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SelectionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.SelectionBar.Text = "Tools"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Lọc riêng"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = "Lựa không chọn"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Group By Box"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Multi Select"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Undo"
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Group Panel"
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyItem
        '
        Me.ApplyItem.Caption = "Công cụ"
        Me.ApplyItem.Glyph = ImageResources.GetBitmap0682()
        Me.ApplyItem.Id = 12
        Me.ApplyItem.Name = "ApplyItem"
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Auto Width"
        Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoBar
        '
        Me.InfoBar.BarName = "Form Filter"
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 2
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.InfoBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionLabel), New DevExpress.XtraBars.LinkPersistInfo(Me.CountLabel), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAndCloseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ConfirmItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.InfoBar.OptionsBar.AllowQuickCustomization = False
        Me.InfoBar.Text = "Grid Info"
        '
        'SelectionLabel
        '
        Me.SelectionLabel.Caption = "Tổng số: "
        Me.SelectionLabel.Id = 30
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CountLabel
        '
        Me.CountLabel.Caption = "0"
        Me.CountLabel.Id = 31
        Me.CountLabel.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountLabel.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountLabel.ItemAppearance.Normal.Options.UseFont = True
        Me.CountLabel.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SelectAndCloseItem
        '
        Me.SelectAndCloseItem.Caption = "Đóng lại"
        Me.SelectAndCloseItem.Glyph = ImageResources.GetBitmap42()
        Me.SelectAndCloseItem.Id = 27
        Me.SelectAndCloseItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SelectAndCloseItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SelectAndCloseItem.Name = "SelectAndCloseItem"
        Me.SelectAndCloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Caption = "Tìm lại"
        Me.ConfirmItem.Glyph = ImageResources.GetBitmap42()
        Me.ConfirmItem.Id = 32
        Me.ConfirmItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ConfirmItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ConfirmItem.Name = "ConfirmItem"
        Me.ConfirmItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Chọn"
        Me.CloseItem.Glyph = ImageResources.GetBitmap0142()
        Me.CloseItem.Id = 28
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterBar
        '
        Me.FooterBar.BarName = "Custom 11"
        Me.FooterBar.DockCol = 0
        Me.FooterBar.DockRow = 3
        Me.FooterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FooterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckSelectedItem)})
        Me.FooterBar.Offset = 1
        Me.FooterBar.Text = "Custom 11"
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = "Chọn tất cả"
        Me.CheckAllItem.Glyph = ImageResources.GetBitmap133()
        Me.CheckAllItem.Id = 33
        Me.CheckAllItem.Name = "CheckAllItem"
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = "Bỏ chọn tất cả"
        Me.UncheckAllItem.Glyph = ImageResources.BitmapResource027()
        Me.UncheckAllItem.Id = 34
        Me.UncheckAllItem.Name = "UncheckAllItem"
        Me.UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckSelectedItem
        '
        Me.CheckSelectedItem.Caption = "Lọc riêng"
        Me.CheckSelectedItem.Glyph = ImageResources.GetBitmap1123()
        Me.CheckSelectedItem.Id = 35
        Me.CheckSelectedItem.Name = "CheckSelectedItem"
        Me.CheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckSelectedItem
        '
        Me.UncheckSelectedItem.Caption = "Bỏ loc riêng"
        Me.UncheckSelectedItem.Glyph = ImageResources.BitmapResource027()
        Me.UncheckSelectedItem.Id = 36
        Me.UncheckSelectedItem.Name = "UncheckSelectedItem"
        Me.UncheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'OptionCheckItem
        '
        Me.OptionCheckItem.Caption = "BarCheckItem7"
        Me.OptionCheckItem.Id = 1
        Me.OptionCheckItem.Name = "OptionCheckItem"
        '
        'SelectionRepository
        '
        Me.SelectionRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SelectionRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SelectionRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectionRepository.Name = "SelectionRepository"
        Me.SelectionRepository.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextApplyMenu, Me.ContextCloseMenu, Me.ContextOkMenu, Me.ContextSeparatorTop, Me.ContextCheckAllMenu, Me.ContextUncheckAllMenu, Me.ContextSeparatorBottom, Me.ContextCheckSelectedMenu, Me.ContextUncheckSelectedMenu})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 192)
        '
        'ContextApplyMenu
        '
        Me.ContextApplyMenu.Image = ImageResources.GetBitmap42()
        Me.ContextApplyMenu.Name = "ContextApplyMenu"
        Me.ContextApplyMenu.Size = New System.Drawing.Size(210, 22)
        Me.ContextApplyMenu.Text = "Đóng lại"
        '
        'ContextCloseMenu
        '
        Me.ContextCloseMenu.Image = ImageResources.GetBitmap0142()
        Me.ContextCloseMenu.Name = "ContextCloseMenu"
        Me.ContextCloseMenu.Size = New System.Drawing.Size(210, 22)
        Me.ContextCloseMenu.Text = "Hiển thị dữ liệu đã chọn"
        '
        'ContextOkMenu
        '
        Me.ContextOkMenu.Image = ImageResources.GetBitmap42()
        Me.ContextOkMenu.Name = "ContextOkMenu"
        Me.ContextOkMenu.Size = New System.Drawing.Size(210, 22)
        Me.ContextOkMenu.Text = "Tìm lại"
        '
        'ContextSeparatorTop
        '
        Me.ContextSeparatorTop.Name = "ContextSeparatorTop"
        Me.ContextSeparatorTop.Size = New System.Drawing.Size(207, 6)
        '
        'ContextCheckAllMenu
        '
        Me.ContextCheckAllMenu.Image = ImageResources.GetBitmap133()
        Me.ContextCheckAllMenu.Name = "ContextCheckAllMenu"
        Me.ContextCheckAllMenu.Size = New System.Drawing.Size(210, 22)
        Me.ContextCheckAllMenu.Text = "Chọn tất cả"
        '
        'ContextUncheckAllMenu
        '
        Me.ContextUncheckAllMenu.Name = "ContextUncheckAllMenu"
        Me.ContextUncheckAllMenu.Size = New System.Drawing.Size(210, 22)
        Me.ContextUncheckAllMenu.Text = "Bỏ chọn tất cả"
        '
        'ContextSeparatorBottom
        '
        Me.ContextSeparatorBottom.Name = "ContextSeparatorBottom"
        Me.ContextSeparatorBottom.Size = New System.Drawing.Size(207, 6)
        '
        'ContextCheckSelectedMenu
        '
        Me.ContextCheckSelectedMenu.Image = ImageResources.GetBitmap1123()
        Me.ContextCheckSelectedMenu.Name = "ContextCheckSelectedMenu"
        Me.ContextCheckSelectedMenu.Size = New System.Drawing.Size(210, 22)
        Me.ContextCheckSelectedMenu.Text = "Lọc riêng"
        '
        'ContextUncheckSelectedMenu
        '
        Me.ContextUncheckSelectedMenu.Name = "ContextUncheckSelectedMenu"
        Me.ContextUncheckSelectedMenu.Size = New System.Drawing.Size(210, 22)
        Me.ContextUncheckSelectedMenu.Text = "Bỏ loc riêng"
        '
        'MenuReloadItem
        '
        Me.MenuReloadItem.Caption = "Lọc riêng"
        Me.MenuReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.MenuReloadItem.Id = 7
        Me.MenuReloadItem.Name = "MenuReloadItem"
        Me.MenuReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.GridControl.Location = New System.Drawing.Point(0, 125)
        Me.GridControl.LookAndFeel.SkinName = "The Bezier"
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(726, 534)
        Me.GridControl.TabIndex = 10
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "GridView"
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
        'RowPickerForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 682)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "RowPickerForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tìm kiếm"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectionRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectionBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectionRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents OptionsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggle As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectAndCloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextApplyMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextCloseMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectionLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparatorTop As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextCheckAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextUncheckAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorBottom As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextCheckSelectedMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextUncheckSelectedMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextOkMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfirmItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FooterBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
End Class
