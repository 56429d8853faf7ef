<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm40
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mainMenuBar = New DevExpress.XtraBars.Bar()
        Me.viewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.gridMenu = New DevExpress.XtraBars.BarSubItem()
        Me.clearSelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.selectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.multiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.statusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.printPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.comboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.comboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.applyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.secondaryBar = New DevExpress.XtraBars.Bar()
        Me.refreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.selectionModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.findPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.autoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.filterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.groupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.toggleItem = New DevExpress.XtraBars.BarButtonItem()
        Me.columnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.footerItem = New DevExpress.XtraBars.BarCheckItem()
        Me.topDock = New DevExpress.XtraBars.BarDockControl()
        Me.bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.leftDock = New DevExpress.XtraBars.BarDockControl()
        Me.rightDock = New DevExpress.XtraBars.BarDockControl()
        Me.headerItem = New DevExpress.XtraBars.BarCheckItem()
        Me.dataGrid = New DevExpress.XtraGrid.GridControl()
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.exportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.openChildItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.comboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenu.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainMenuBar, Me.statusBar, Me.secondaryBar})
        Me.barManager.DockControls.Add(Me.topDock)
        Me.barManager.DockControls.Add(Me.bottomDock)
        Me.barManager.DockControls.Add(Me.leftDock)
        Me.barManager.DockControls.Add(Me.rightDock)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.headerItem, Me.findPanelItem, Me.printPreviewItem, Me.refreshItem, Me.autoFilterItem, Me.statusTextItem, Me.toggleItem, Me.groupPanelItem, Me.filterEditorItem, Me.comboEditItem, Me.applyItem, Me.viewMenu, Me.selectionModeItem, Me.multiSelectItem, Me.gridMenu, Me.clearSelectionItem, Me.selectAllItem, Me.columnAutoWidthItem, Me.footerItem, Me.openChildItem})
        Me.barManager.MainMenu = Me.mainMenuBar
        Me.barManager.MaxItemId = 29
        Me.barManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.comboBox})
        Me.barManager.StatusBar = Me.statusBar
        '
        'mainMenuBar
        '
        Me.mainMenuBar.BarName = "Main menu"
        Me.mainMenuBar.DockCol = 0
        Me.mainMenuBar.DockRow = 0
        Me.mainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.viewMenu)})
        Me.mainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.mainMenuBar.OptionsBar.DrawDragBorder = False
        Me.mainMenuBar.OptionsBar.MultiLine = True
        Me.mainMenuBar.OptionsBar.UseWholeRow = True
        Me.mainMenuBar.Text = "Main menu"
        '
        'viewMenu
        '
        Me.viewMenu.Caption = "Обновить"
        Me.viewMenu.Id = 20
        Me.viewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.gridMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.multiSelectItem)})
        Me.viewMenu.Name = "viewMenu"
        '
        'gridMenu
        '
        Me.gridMenu.Caption = "Добавить ручной платеж"
        Me.gridMenu.Id = 23
        Me.gridMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.clearSelectionItem), New DevExpress.XtraBars.LinkPersistInfo(Me.selectAllItem)})
        Me.gridMenu.Name = "gridMenu"
        '
        'clearSelectionItem
        '
        Me.clearSelectionItem.Caption = "Кожном"
        Me.clearSelectionItem.Id = 24
        Me.clearSelectionItem.Name = "clearSelectionItem"
        '
        'selectAllItem
        '
        Me.selectAllItem.Caption = "Изменить ручной платеж"
        Me.selectAllItem.Id = 25
        Me.selectAllItem.Name = "selectAllItem"
        '
        'multiSelectItem
        '
        Me.multiSelectItem.Caption = "Показать строку поиска"
        Me.multiSelectItem.Checked = True
        Me.multiSelectItem.Id = 22
        Me.multiSelectItem.Name = "multiSelectItem"
        '
        'statusBar
        '
        Me.statusBar.BarName = "Custom 3"
        Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusBar.DockCol = 0
        Me.statusBar.DockRow = 0
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.statusTextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.comboEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.applyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.openChildItem, True)})
        Me.statusBar.OptionsBar.AllowQuickCustomization = False
        Me.statusBar.OptionsBar.DrawDragBorder = False
        Me.statusBar.OptionsBar.UseWholeRow = True
        Me.statusBar.Text = "Custom 3"
        '
        'statusTextItem
        '
        Me.statusTextItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.statusTextItem.Glyph = ImageResources.GetBitmap49()
        Me.statusTextItem.Id = 9
        Me.statusTextItem.Name = "statusTextItem"
        Me.statusTextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.statusTextItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'printPreviewItem
        '
        Me.printPreviewItem.Caption = "Папки документов"
        Me.printPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.printPreviewItem.Id = 6
        Me.printPreviewItem.Name = "printPreviewItem"
        Me.printPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'comboEditItem
        '
        Me.comboEditItem.Caption = "Операции для добавления"
        Me.comboEditItem.Edit = Me.comboBox
        Me.comboEditItem.Id = 17
        Me.comboEditItem.Name = "comboEditItem"
        Me.comboEditItem.Width = 170
        '
        'comboBox
        '
        Me.comboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.comboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.comboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.comboBox.Name = "comboBox"
        Me.comboBox.ValidateOnEnterKey = True
        '
        'applyItem
        '
        Me.applyItem.Caption = "Пересчитать"
        Me.applyItem.Glyph = ImageResources.BitmapResource038()
        Me.applyItem.Id = 18
        Me.applyItem.Name = "applyItem"
        Me.applyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'secondaryBar
        '
        Me.secondaryBar.BarName = "Custom 4"
        Me.secondaryBar.DockCol = 0
        Me.secondaryBar.DockRow = 1
        Me.secondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.secondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.refreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.selectionModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.findPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.autoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.filterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.groupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.toggleItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.columnAutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.footerItem)})
        Me.secondaryBar.Text = "Custom 4"
        '
        'refreshItem
        '
        Me.refreshItem.Caption = "Представление"
        Me.refreshItem.Glyph = ImageResources.GetBitmap083()
        Me.refreshItem.Id = 7
        Me.refreshItem.Name = "refreshItem"
        Me.refreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'selectionModeItem
        '
        Me.selectionModeItem.Caption = TranslationModule.Translate("Операции")
        Me.selectionModeItem.Checked = True
        Me.selectionModeItem.Glyph = ImageResources.GetBitmap021()
        Me.selectionModeItem.Id = 21
        Me.selectionModeItem.Name = "selectionModeItem"
        Me.selectionModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'findPanelItem
        '
        Me.findPanelItem.AllowRightClickInMenu = False
        Me.findPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.findPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.findPanelItem.Id = 5
        Me.findPanelItem.Name = "findPanelItem"
        Me.findPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'autoFilterItem
        '
        Me.autoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.autoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.autoFilterItem.Id = 8
        Me.autoFilterItem.Name = "autoFilterItem"
        Me.autoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'filterEditorItem
        '
        Me.filterEditorItem.Caption = "Добавить ручной платеж"
        Me.filterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.filterEditorItem.Id = 16
        Me.filterEditorItem.Name = "filterEditorItem"
        Me.filterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'groupPanelItem
        '
        Me.groupPanelItem.Caption = "Изменить ручные платежи"
        Me.groupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.groupPanelItem.Id = 14
        Me.groupPanelItem.Name = "groupPanelItem"
        Me.groupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'toggleItem
        '
        Me.toggleItem.Caption = "Добавить ручной платеж"
        Me.toggleItem.Glyph = ImageResources.GetBitmap0682()
        Me.toggleItem.Id = 12
        Me.toggleItem.Name = "toggleItem"
        Me.toggleItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'columnAutoWidthItem
        '
        Me.columnAutoWidthItem.Caption = "Настройки"
        Me.columnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.columnAutoWidthItem.Id = 26
        Me.columnAutoWidthItem.Name = "columnAutoWidthItem"
        Me.columnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'footerItem
        '
        Me.footerItem.Caption = "Только папки документов"
        Me.footerItem.Glyph = ImageResources.GetBitmap0062()
        Me.footerItem.Id = 27
        Me.footerItem.Name = "footerItem"
        Me.footerItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'topDock
        '
        Me.topDock.CausesValidation = False
        Me.topDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.topDock.Location = New System.Drawing.Point(0, 0)
        Me.topDock.Size = New System.Drawing.Size(870, 61)
        '
        'bottomDock
        '
        Me.bottomDock.CausesValidation = False
        Me.bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomDock.Location = New System.Drawing.Point(0, 566)
        Me.bottomDock.Size = New System.Drawing.Size(870, 27)
        '
        'leftDock
        '
        Me.leftDock.CausesValidation = False
        Me.leftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.leftDock.Location = New System.Drawing.Point(0, 61)
        Me.leftDock.Size = New System.Drawing.Size(0, 505)
        '
        'rightDock
        '
        Me.rightDock.CausesValidation = False
        Me.rightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.rightDock.Location = New System.Drawing.Point(870, 61)
        Me.rightDock.Size = New System.Drawing.Size(0, 505)
        '
        'headerItem
        '
        Me.headerItem.Caption = "Обновить"
        Me.headerItem.Id = 1
        Me.headerItem.Name = "headerItem"
        '
        'dataGrid
        '
        Me.dataGrid.ContextMenuStrip = Me.gridContextMenu
        Me.dataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.dataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.dataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.dataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.dataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.dataGrid.Location = New System.Drawing.Point(0, 61)
        Me.dataGrid.LookAndFeel.SkinName = "The Asphalt World"
        Me.dataGrid.MainView = Me.gridView
        Me.dataGrid.Name = "dataGrid"
        Me.dataGrid.Size = New System.Drawing.Size(870, 505)
        Me.dataGrid.TabIndex = 4
        Me.dataGrid.UseEmbeddedNavigator = True
        Me.dataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView})
        '
        'gridContextMenu
        '
        Me.gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextMenuItem})
        Me.gridContextMenu.Name = "gridContextMenu"
        Me.gridContextMenu.Size = New System.Drawing.Size(195, 26)
        '
        'contextMenuItem
        '
        Me.contextMenuItem.Image = ImageResources.GetBitmap410()
        Me.contextMenuItem.Name = "contextMenuItem"
        Me.contextMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.contextMenuItem.Text = "Удалить строку из базы"
        '
        'gridView
        '
        Me.gridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.gridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridView.ColumnPanelRowHeight = 40
        Me.gridView.GridControl = Me.dataGrid
        Me.gridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gridView.IndicatorWidth = 45
        Me.gridView.Name = "gridView"
        Me.gridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.gridView.OptionsBehavior.Editable = False
        Me.gridView.OptionsBehavior.ReadOnly = True
        Me.gridView.OptionsCustomization.AllowRowSizing = True
        Me.gridView.OptionsFind.AlwaysVisible = True
        Me.gridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridView.OptionsSelection.MultiSelect = True
        Me.gridView.OptionsView.ColumnAutoWidth = False
        Me.gridView.OptionsView.EnableAppearanceEvenRow = True
        Me.gridView.OptionsView.EnableAppearanceOddRow = True
        Me.gridView.OptionsView.RowAutoHeight = True
        Me.gridView.OptionsView.ShowAutoFilterRow = True
        '
        'exportItem
        '
        Me.exportItem.Caption = "Представление"
        Me.exportItem.Glyph = ImageResources.GetBitmap083()
        Me.exportItem.Id = 7
        Me.exportItem.Name = "exportItem"
        Me.exportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'openChildItem
        '
        Me.openChildItem.Caption = "Редактор кодов"
        Me.openChildItem.Glyph = ImageResources.GetBitmap095()
        Me.openChildItem.Id = 28
        Me.openChildItem.Name = "openChildItem"
        Me.openChildItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGridForm40
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.dataGrid)
        Me.Controls.Add(Me.leftDock)
        Me.Controls.Add(Me.rightDock)
        Me.Controls.Add(Me.bottomDock)
        Me.Controls.Add(Me.topDock)
        Me.Name = "DataGridForm40"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Список операций"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.comboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenu.ResumeLayout(False)
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents printPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents refreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents findPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents autoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents statusTextItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents headerItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents secondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents toggleItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents exportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents groupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents filterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents comboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents comboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents applyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents viewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents selectionModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents gridMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents clearSelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents selectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents multiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents columnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents footerItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents contextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents openChildItem As DevExpress.XtraBars.BarButtonItem
End Class
