<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm27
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
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.GridSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectRowsItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboBoxRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyOptionsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AlternateRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.SecondaryBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarToggleItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.StatusItem, Me.ApplyOptionsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.ExportItem, Me.ViewSubItem, Me.MultiSelectItem, Me.MultiSelectRowsItem, Me.GridSubItem, Me.CollapseGroupsItem, Me.ExpandGroupsItem, Me.AutoWidthItem, Me.FooterItem})
        Me.MainBarManager.MainMenu = Me.MainBar
        Me.MainBarManager.MaxItemId = 28
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxRepository})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'ViewSubItem
        '
        Me.ViewSubItem.Caption = "Chứ năng"
        Me.ViewSubItem.Id = 20
        Me.ViewSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GridSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectRowsItem)})
        Me.ViewSubItem.Name = "ViewSubItem"
        '
        'GridSubItem
        '
        Me.GridSubItem.Caption = "In dữ liệu"
        Me.GridSubItem.Id = 23
        Me.GridSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandGroupsItem)})
        Me.GridSubItem.Name = "GridSubItem"
        '
        'CollapseGroupsItem
        '
        Me.CollapseGroupsItem.Caption = "Sắp xếp thông tin"
        Me.CollapseGroupsItem.Id = 24
        Me.CollapseGroupsItem.Name = "CollapseGroupsItem"
        '
        'ExpandGroupsItem
        '
        Me.ExpandGroupsItem.Caption = "Thiết kế mẫu in"
        Me.ExpandGroupsItem.Id = 25
        Me.ExpandGroupsItem.Name = "ExpandGroupsItem"
        '
        'MultiSelectRowsItem
        '
        Me.MultiSelectRowsItem.BindableChecked = True
        Me.MultiSelectRowsItem.Caption = "Chọn nhiều dòng"
        Me.MultiSelectRowsItem.Checked = True
        Me.MultiSelectRowsItem.Id = 22
        Me.MultiSelectRowsItem.Name = "MultiSelectRowsItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Chữ đen đa số"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboEditItem
        '
        Me.ComboEditItem.Caption = "Chọn cột"
        Me.ComboEditItem.Edit = Me.ComboBoxRepository
        Me.ComboEditItem.EditWidth = 170
        Me.ComboEditItem.Id = 17
        Me.ComboEditItem.Name = "ComboEditItem"
        '
        'ComboBoxRepository
        '
        Me.ComboBoxRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxRepository.Name = "ComboBoxRepository"
        Me.ComboBoxRepository.ValidateOnEnterKey = True
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Nền trắng đa số"
        Me.ExportItem.Id = 18
        Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Ticket"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyOptionsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.SecondaryBar.Text = "Ticket"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Xuất DC"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Hủy chọn nhiều dòng"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 21
        Me.MultiSelectItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectItem.Name = "MultiSelectItem"
        Me.MultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Số trang"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Tạo lọc theo AutoFilter"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Tạo bộ lọc"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Chia hết cột"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyOptionsItem
        '
        Me.ApplyOptionsItem.Caption = "In dữ liệu"
        Me.ApplyOptionsItem.Id = 12
        Me.ApplyOptionsItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ApplyOptionsItem.Name = "ApplyOptionsItem"
        Me.ApplyOptionsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "AutoWidthItem"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "AutoWidthItem"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Dòng tổng"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(833, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(833, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 514)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(833, 53)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'ToolbarToggleItem
        '
        Me.ToolbarToggleItem.Caption = "ToolbarToggleItem"
        Me.ToolbarToggleItem.Id = 1
        Me.ToolbarToggleItem.Name = "ToolbarToggleItem"
        '
        'DataGrid
        '
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(833, 514)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 40
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.IndicatorWidth = 45
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.Editable = False
        Me.MainGridView.OptionsBehavior.ReadOnly = True
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsMenu.EnableGroupRowMenu = True
        Me.MainGridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.MainGridView.OptionsMenu.ShowFooterItem = True
        Me.MainGridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        '
        'AlternateRefreshItem
        '
        Me.AlternateRefreshItem.Caption = "Xuất DC"
        Me.AlternateRefreshItem.Id = 7
        Me.AlternateRefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.AlternateRefreshItem.Name = "AlternateRefreshItem"
        Me.AlternateRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.DataGrid
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer.Name = "GridSplitContainer"
        Me.GridSplitContainer.Panel1.Controls.Add(Me.DataGrid)
        Me.GridSplitContainer.Size = New System.Drawing.Size(833, 514)
        Me.GridSplitContainer.TabIndex = 9
        '
        'DataGridForm27
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm27"
        Me.Text = "DataGridForm27"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyOptionsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AlternateRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboBoxRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectRowsItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
