<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm2))
        Me.SecondaryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.RootMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ShowAllGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HideAllGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.SettingsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OptionsBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterVisibleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstItem = New DevExpress.XtraBars.BarCheckItem()
        Me.HelpItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.SecondaryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SecondaryGridView
        '
        Me.SecondaryGridView.GridControl = Me.MainGrid
        Me.SecondaryGridView.Name = "SecondaryGridView"
        '
        'MainGrid
        '
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(0, 61)
        Me.MainGrid.LookAndFeel.SkinName = "Black"
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "MainGrid"
        Me.MainGrid.Size = New System.Drawing.Size(833, 505)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView, Me.SecondaryGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 40
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.IndicatorWidth = 45
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.Editable = False
        Me.MainGridView.OptionsBehavior.ReadOnly = True
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsPrint.PrintDetails = True
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        Me.MainGridView.OptionsView.ShowChildrenInGroupPanel = True
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.OptionsBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.StatusLabelItem, Me.ExportItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboItem, Me.SettingsItem, Me.RootMenu, Me.SelectionModeItem, Me.MultiSelectItem, Me.ViewMenu, Me.CollapseAllItem, Me.ExpandAllItem, Me.ColumnAutoWidthItem, Me.FooterVisibleItem, Me.ShowAllGroupsItem, Me.HideAllGroupsItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 30
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RootMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'RootMenu
        '
        Me.RootMenu.Caption = "&Действия"
        Me.RootMenu.Id = 20
        Me.RootMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.RootMenu.Name = "RootMenu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Се&тка"
        Me.ViewMenu.Id = 23
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "Авто &расширения"
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = "CollapseAllItem"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "По&добрать столбцы"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "ExpandAllItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.Caption = "&Сохранить/Восстановить сетку"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Tools"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowAllGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HideAllGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SettingsItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Tools"
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusLabelItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.Name = "StatusLabelItem"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusLabelItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ShowAllGroupsItem
        '
        Me.ShowAllGroupsItem.Caption = "Сброс"
        Me.ShowAllGroupsItem.Glyph = ImageResources.GetBitmap673()
        Me.ShowAllGroupsItem.Id = 28
        Me.ShowAllGroupsItem.Name = "ShowAllGroupsItem"
        Me.ShowAllGroupsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HideAllGroupsItem
        '
        Me.HideAllGroupsItem.Caption = "Применить условие"
        Me.HideAllGroupsItem.Glyph = ImageResources.GetBitmap422()
        Me.HideAllGroupsItem.Id = 29
        Me.HideAllGroupsItem.Name = "HideAllGroupsItem"
        Me.HideAllGroupsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "&Добавить"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboItem
        '
        Me.ComboItem.Caption = "Выбор закладки"
        Me.ComboItem.Edit = Me.ComboRepository
        Me.ComboItem.Id = 17
        Me.ComboItem.Name = "ComboItem"
        Me.ComboItem.Width = 170
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = "ComboRepository"
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'SettingsItem
        '
        Me.SettingsItem.Caption = "Настройка"
        Me.SettingsItem.Glyph = ImageResources.BitmapResource038()
        Me.SettingsItem.Id = 18
        Me.SettingsItem.Name = "SettingsItem"
        Me.SettingsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OptionsBar
        '
        Me.OptionsBar.BarName = "3"
        Me.OptionsBar.DockCol = 0
        Me.OptionsBar.DockRow = 1
        Me.OptionsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.OptionsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterVisibleItem)})
        Me.OptionsBar.Text = "3"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "&Печать"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionModeItem
        '
        Me.SelectionModeItem.Caption = TranslationModule.Translate("По отдельности")
        Me.SelectionModeItem.Checked = True
        Me.SelectionModeItem.Glyph = ImageResources.GetBitmap021()
        Me.SelectionModeItem.Id = 21
        Me.SelectionModeItem.Name = "SelectionModeItem"
        Me.SelectionModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "&Добавить в Закладку"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "&Удалить из Закладки"
        Me.AutoFilterRowItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "&Условие"
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "&Группировка"
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Се&тка"
        Me.ExportItem.Glyph = ImageResources.GetBitmap0682()
        Me.ExportItem.Id = 12
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Автоподбор ширины столбцов"
        Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterVisibleItem
        '
        Me.FooterVisibleItem.Caption = "Строка сумм"
        Me.FooterVisibleItem.Glyph = ImageResources.GetBitmap0062()
        Me.FooterVisibleItem.Id = 27
        Me.FooterVisibleItem.Name = "FooterVisibleItem"
        Me.FooterVisibleItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(833, 61)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 566)
        Me.BottomDock.Size = New System.Drawing.Size(833, 27)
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
        Me.RightDock.Location = New System.Drawing.Point(833, 61)
        Me.RightDock.Size = New System.Drawing.Size(0, 505)
        '
        'FirstItem
        '
        Me.FirstItem.Caption = ""
        Me.FirstItem.Id = 1
        Me.FirstItem.Name = "FirstItem"
        '
        'HelpItem
        '
        Me.HelpItem.Caption = "&Печать"
        Me.HelpItem.Glyph = ImageResources.GetBitmap083()
        Me.HelpItem.Id = 7
        Me.HelpItem.Name = "HelpItem"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGridForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.MainGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DataGridForm2"
        Me.Text = "DataGridForm2"
        CType(Me.SecondaryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents OptionsBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SettingsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RootMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SelectionModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterVisibleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ShowAllGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HideAllGroupsItem As DevExpress.XtraBars.BarButtonItem
End Class
