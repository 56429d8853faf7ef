<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDataForm4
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
        Me.Manager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.DataMenu = New DevExpress.XtraBars.BarSubItem()
        Me.DeselectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggle = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ValueEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplyFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SettingsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AltReloadItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Manager
        '
        Me.Manager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MenuBar, Me.StatusBar, Me.GridBar})
        Me.Manager.DockControls.Add(Me.TopDock)
        Me.Manager.DockControls.Add(Me.BottomDock)
        Me.Manager.DockControls.Add(Me.LeftDock)
        Me.Manager.DockControls.Add(Me.RightDock)
        Me.Manager.Form = Me
        Me.Manager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarToggleItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.StatusItem, Me.SettingsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ValueEditItem, Me.ApplyFilterItem, Me.ViewMenu, Me.MultiSelectItem, Me.MultiSelectToggle, Me.DataMenu, Me.DeselectAllItem, Me.SelectAllItem, Me.ColumnAutoWidthItem})
        Me.Manager.MainMenu = Me.MenuBar
        Me.Manager.MaxItemId = 27
        Me.Manager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
        Me.Manager.StatusBar = Me.StatusBar
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Main menu"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MenuBar.OptionsBar.DrawDragBorder = False
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Main menu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Print Preview"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DataMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggle)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'DataMenu
        '
        Me.DataMenu.Caption = "Export Excel"
        Me.DataMenu.Id = 23
        Me.DataMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeselectAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem)})
        Me.DataMenu.Name = "DataMenu"
        '
        'DeselectAllItem
        '
        Me.DeselectAllItem.Caption = "Group By Product All"
        Me.DeselectAllItem.Id = 24
        Me.DeselectAllItem.Name = "DeselectAllItem"
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.SelectAllItem.Id = 25
        Me.SelectAllItem.Name = "SelectAllItem"
        '
        'MultiSelectToggle
        '
        Me.MultiSelectToggle.Caption = "MultiSelect"
        Me.MultiSelectToggle.Checked = True
        Me.MultiSelectToggle.Id = 22
        Me.MultiSelectToggle.Name = "MultiSelectToggle"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ValueEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyFilterItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusItem.Id = 9
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ValueEditItem
        '
        Me.ValueEditItem.Caption = "Find   "
        Me.ValueEditItem.Edit = Me.ComboRepository
        Me.ValueEditItem.Id = 17
        Me.ValueEditItem.Name = "ValueEditItem"
        Me.ValueEditItem.Width = 170
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = "ComboRepository"
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'ApplyFilterItem
        '
        Me.ApplyFilterItem.Caption = "Search"
        Me.ApplyFilterItem.Glyph = ImageResources.BitmapResource038()
        Me.ApplyFilterItem.Id = 18
        Me.ApplyFilterItem.Name = "ApplyFilterItem"
        Me.ApplyFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridBar
        '
        Me.GridBar.BarName = "Custom 3"
        Me.GridBar.DockCol = 0
        Me.GridBar.DockRow = 1
        Me.GridBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.GridBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SettingsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.GridBar.Text = "Custom 3"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Exit"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.Caption = TranslationModule.Translate("MultiSelect")
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectItem.Id = 21
        Me.MultiSelectItem.Name = "MultiSelectItem"
        Me.MultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterRowItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Best Fit"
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
        'SettingsItem
        '
        Me.SettingsItem.Caption = "Export Excel"
        Me.SettingsItem.Glyph = ImageResources.GetBitmap0682()
        Me.SettingsItem.Id = 12
        Me.SettingsItem.Name = "SettingsItem"
        Me.SettingsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(713, 61)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 566)
        Me.BottomDock.Size = New System.Drawing.Size(713, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 61)
        Me.LeftDock.Size = New System.Drawing.Size(0, 505)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(713, 61)
        Me.RightDock.Size = New System.Drawing.Size(0, 505)
        '
        'ToolbarToggleItem
        '
        Me.ToolbarToggleItem.Caption = "Excel Like View"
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
        Me.DataGrid.Location = New System.Drawing.Point(0, 61)
        Me.DataGrid.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(713, 505)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'DataView
        '
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.DataView.IndicatorWidth = 45
        Me.DataView.Name = "DataView"
        Me.DataView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DataView.OptionsBehavior.Editable = False
        Me.DataView.OptionsBehavior.[ReadOnly] = True
        Me.DataView.OptionsCustomization.AllowRowSizing = True
        Me.DataView.OptionsFind.AlwaysVisible = True
        Me.DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.ColumnAutoWidth = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowAutoFilterRow = True
        '
        'AltReloadItem
        '
        Me.AltReloadItem.Caption = "Exit"
        Me.AltReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.AltReloadItem.Id = 7
        Me.AltReloadItem.Name = "AltReloadItem"
        Me.AltReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridDataForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 593)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "LookUp"
        Me.Text = "LookUp"
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Manager As DevExpress.XtraBars.BarManager
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridBar As DevExpress.XtraBars.Bar
    Friend WithEvents SettingsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AltReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ValueEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplyFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DataMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents DeselectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggle As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
End Class
