<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordBrowserForm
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
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SelectionMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ClearSelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FloatingBar = New DevExpress.XtraBars.Bar()
        Me.ConfirmItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordGrid = New DevExpress.XtraGrid.GridControl()
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.SecondaryBar, Me.FloatingBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstCheckItem, Me.FindPanelItem, Me.ExportItem, Me.AutoFilterItem, Me.FooterItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.SelectionMenu, Me.ClearSelectionItem, Me.SelectAllItem, Me.AutoWidthItem, Me.CloseItem, Me.ConfirmItem})
        Me.MainBarManager.MainMenu = Me.MainBar
        Me.MainBarManager.MaxItemId = 37
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxRepository})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Меню"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Меню"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Настройки"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'SelectionMenu
        '
        Me.SelectionMenu.Caption = "Столбец"
        Me.SelectionMenu.Id = 23
        Me.SelectionMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearSelectionItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem)})
        Me.SelectionMenu.Name = "SelectionMenu"
        '
        'ClearSelectionItem
        '
        Me.ClearSelectionItem.Caption = "Поиск"
        Me.ClearSelectionItem.Id = 24
        Me.ClearSelectionItem.Name = "ClearSelectionItem"
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = "Фильтр по значению"
        Me.SelectAllItem.Id = 25
        Me.SelectAllItem.Name = "SelectAllItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Подвижный столбец"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Состояние"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Состояние"
        Me.StatusBar.Visible = False
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Настройки"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem)})
        Me.SecondaryBar.Text = "Настройки"
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Панель поиска"
        Me.ExportItem.Id = 7
        Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Множественная прокрутка"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Панель группировки"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Автоподбор ширины"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Фильтр"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Строка фильтров"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Столбец"
        Me.FooterItem.Id = 12
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "Показывать итоги по колонкам"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "AutoWidthItem"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FloatingBar
        '
        Me.FloatingBar.BarName = "Столбец"
        Me.FloatingBar.DockCol = 0
        Me.FloatingBar.DockRow = 2
        Me.FloatingBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FloatingBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.FloatingBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConfirmItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.FloatingBar.OptionsBar.AllowQuickCustomization = False
        Me.FloatingBar.Text = "Столбец"
        '
        'ConfirmItem
        '
        Me.ConfirmItem.Caption = "Фильтр по значению"
        Me.ConfirmItem.Id = 32
        Me.ConfirmItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ConfirmItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ConfirmItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ConfirmItem.Name = "ConfirmItem"
        Me.ConfirmItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Скрыть столбец"
        Me.CloseItem.Id = 28
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(973, 78)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 618)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(973, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 78)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 540)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(973, 78)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 540)
        '
        'FirstCheckItem
        '
        Me.FirstCheckItem.Caption = "Группа"
        Me.FirstCheckItem.Id = 1
        Me.FirstCheckItem.Name = "FirstCheckItem"
        '
        'ComboBoxRepository
        '
        Me.ComboBoxRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxRepository.Name = "ComboBoxRepository"
        Me.ComboBoxRepository.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectMenuItem, Me.CancelMenuItem, Me.FirstSeparator, Me.SecondSeparator})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(195, 60)
        '
        'SelectMenuItem
        '
        Me.SelectMenuItem.Image = ImageResources.GetBitmap42()
        Me.SelectMenuItem.Name = "SelectMenuItem"
        Me.SelectMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SelectMenuItem.Text = "Фильтр по значению"
        '
        'CancelMenuItem
        '
        Me.CancelMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CancelMenuItem.Name = "CancelMenuItem"
        Me.CancelMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.CancelMenuItem.Text = "Фильтр"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(191, 6)
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "SecondSeparator"
        Me.SecondSeparator.Size = New System.Drawing.Size(191, 6)
        '
        'ContextItem
        '
        Me.ContextItem.Caption = "Панель поиска"
        Me.ContextItem.Id = 7
        Me.ContextItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ContextItem.Name = "ContextItem"
        Me.ContextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordGrid
        '
        Me.RecordGrid.ContextMenuStrip = Me.GridContextMenu
        Me.RecordGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordGrid.Location = New System.Drawing.Point(0, 78)
        Me.RecordGrid.MainView = Me.RecordView
        Me.RecordGrid.Name = "RecordGrid"
        Me.RecordGrid.Size = New System.Drawing.Size(973, 540)
        Me.RecordGrid.TabIndex = 10
        Me.RecordGrid.UseEmbeddedNavigator = True
        Me.RecordGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordView})
        '
        'RecordView
        '
        Me.RecordView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordView.ColumnPanelRowHeight = 35
        Me.RecordView.GridControl = Me.RecordGrid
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
        '
        'RecordBrowserForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 638)
        Me.Controls.Add(Me.RecordGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "RecordBrowserForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Поиск"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectionMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearSelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CancelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FloatingBar As DevExpress.XtraBars.Bar
    Friend WithEvents RecordGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfirmItem As DevExpress.XtraBars.BarButtonItem
End Class
