<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordListForm8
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordListForm8))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.GroupMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.barEditItemSearchByColumn = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryBuscarPorCajo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplyFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailItem = New DevExpress.XtraBars.BarButtonItem()
        Me.Toolbar = New DevExpress.XtraBars.Bar()
        Me.EditMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextDeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextRefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExtraItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryBuscarPorCajo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.Toolbar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarToggleItem, Me.FindPanelItem, Me.DeleteItem, Me.RefreshItem, Me.AutoFilterItem, Me.StatusItem, Me.SelectAllItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.barEditItemSearchByColumn, Me.ApplyFilterItem, Me.ViewMenu, Me.SelectionModeItem, Me.MultiSelectToggleItem, Me.GroupMenuItem, Me.ReloadItem, Me.ExpandAllItem, Me.AutoColumnWidthItem, Me.FooterItem, Me.EditMenu, Me.CloseItem, Me.ContextRefreshItem, Me.ContextDeleteItem, Me.DetailItem})
        Me.BarManager1.MainMenu = Me.MainBar
        Me.BarManager1.MaxItemId = 33
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryBuscarPorCajo})
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "MainMenu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "MainMenu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "&Ver"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GroupMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggleItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'GroupMenuItem
        '
        Me.GroupMenuItem.Caption = "Ordenar"
        Me.GroupMenuItem.Id = 23
        Me.GroupMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.GroupMenuItem.Name = "GroupMenuItem"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Menu principla"
        Me.ReloadItem.Id = 24
        Me.ReloadItem.Name = "ReloadItem"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "CR_CAJONES"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "ExpandAllItem"
        '
        'MultiSelectToggleItem
        '
        Me.MultiSelectToggleItem.Caption = "Mostrar barra de búsqueda"
        Me.MultiSelectToggleItem.Checked = True
        Me.MultiSelectToggleItem.Id = 22
        Me.MultiSelectToggleItem.Name = "MultiSelectToggleItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "BarPrincipal"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.barEditItemSearchByColumn, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "BarPrincipal"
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
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Salir"
        Me.DeleteItem.Glyph = ImageResources.LoadBitmap049()
        Me.DeleteItem.Id = 6
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barEditItemSearchByColumn
        '
        Me.barEditItemSearchByColumn.Caption = "Buscar por columna"
        Me.barEditItemSearchByColumn.Edit = Me.RepositoryBuscarPorCajo
        Me.barEditItemSearchByColumn.Id = 17
        Me.barEditItemSearchByColumn.Name = "barEditItemSearchByColumn"
        Me.barEditItemSearchByColumn.Width = 170
        '
        'RepositoryBuscarPorCajo
        '
        Me.RepositoryBuscarPorCajo.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryBuscarPorCajo.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryBuscarPorCajo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryBuscarPorCajo.Name = "RepositoryBuscarPorCajo"
        Me.RepositoryBuscarPorCajo.ValidateOnEnterKey = True
        '
        'ApplyFilterItem
        '
        Me.ApplyFilterItem.Caption = "Buscar con Lupa"
        Me.ApplyFilterItem.Glyph = ImageResources.BitmapResource038()
        Me.ApplyFilterItem.Id = 18
        Me.ApplyFilterItem.Name = "ApplyFilterItem"
        Me.ApplyFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailItem
        '
        Me.DetailItem.Caption = "Exportar a Excel"
        Me.DetailItem.Glyph = ImageResources.GetBitmap095()
        Me.DetailItem.Id = 32
        Me.DetailItem.Name = "DetailItem"
        Me.DetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Toolbar
        '
        Me.Toolbar.BarName = "Barra de estado"
        Me.Toolbar.DockCol = 0
        Me.Toolbar.DockRow = 1
        Me.Toolbar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Toolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.Toolbar.Text = "Barra de estado"
        '
        'EditMenu
        '
        Me.EditMenu.Caption = "Archivo"
        Me.EditMenu.Glyph = ImageResources.GetBitmap410()
        Me.EditMenu.Id = 28
        Me.EditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextRefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ContextDeleteItem)})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Exportar"
        Me.CloseItem.Glyph = ImageResources.GetBitmap303()
        Me.CloseItem.Id = 29
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ContextRefreshItem
        '
        Me.ContextRefreshItem.Caption = "Abrir registro"
        Me.ContextRefreshItem.Glyph = ImageResources.BitmapResource024()
        Me.ContextRefreshItem.Id = 30
        Me.ContextRefreshItem.Name = "ContextRefreshItem"
        Me.ContextRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ContextDeleteItem
        '
        Me.ContextDeleteItem.Caption = "Imprimir"
        Me.ContextDeleteItem.Glyph = ImageResources.BitmapResource008()
        Me.ContextDeleteItem.Id = 31
        Me.ContextDeleteItem.Name = "ContextDeleteItem"
        Me.ContextDeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Copiar elementos"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionModeItem
        '
        Me.SelectionModeItem.Caption = TranslationModule.Translate("Comisiones")
        Me.SelectionModeItem.Checked = True
        Me.SelectionModeItem.Glyph = ImageResources.GetBitmap021()
        Me.SelectionModeItem.Id = 21
        Me.SelectionModeItem.Name = "SelectionModeItem"
        Me.SelectionModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Deshabilitar elementos"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Importar"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Multiples registros"
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Diseño"
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = "Ordenar"
        Me.SelectAllItem.Glyph = ImageResources.GetBitmap0682()
        Me.SelectAllItem.Id = 12
        Me.SelectAllItem.Name = "SelectAllItem"
        Me.SelectAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoColumnWidthItem
        '
        Me.AutoColumnWidthItem.Caption = "Mostrar barra de agrupación (Orden)"
        Me.AutoColumnWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.AutoColumnWidthItem.Id = 26
        Me.AutoColumnWidthItem.Name = "AutoColumnWidthItem"
        Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Mostrar pie de página"
        Me.FooterItem.Glyph = ImageResources.GetBitmap0062()
        Me.FooterItem.Id = 27
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(844, 61)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 566)
        Me.BottomDock.Size = New System.Drawing.Size(844, 27)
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
        Me.RightDock.Location = New System.Drawing.Point(844, 61)
        Me.RightDock.Size = New System.Drawing.Size(0, 505)
        '
        'ToolbarToggleItem
        '
        Me.ToolbarToggleItem.Caption = "Agregar/Eliminar/Editar"
        Me.ToolbarToggleItem.Id = 1
        Me.ToolbarToggleItem.Name = "ToolbarToggleItem"
        '
        'gridControl1
        '
        Me.gridControl1.ContextMenuStrip = Me.GridContextMenu
        Me.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.gridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridControl1.Location = New System.Drawing.Point(0, 61)
        Me.gridControl1.LookAndFeel.SkinName = "Office 2013"
        Me.gridControl1.MainView = Me.gridView1
        Me.gridControl1.Name = "gridControl1"
        Me.gridControl1.Size = New System.Drawing.Size(844, 505)
        Me.gridControl1.TabIndex = 4
        Me.gridControl1.UseEmbeddedNavigator = True
        Me.gridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView1})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextRefreshMenuItem, Me.ContextDeleteMenuItem, Me.ContextSeparator, Me.ContextSelectAllMenuItem, Me.ContextClearMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(190, 98)
        '
        'ContextRefreshMenuItem
        '
        Me.ContextRefreshMenuItem.Image = ImageResources.GetBitmap410()
        Me.ContextRefreshMenuItem.Name = "ContextRefreshMenuItem"
        Me.ContextRefreshMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ContextRefreshMenuItem.Text = "Exportar a Excel"
        '
        'ContextDeleteMenuItem
        '
        Me.ContextDeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteMenuItem.Name = "ContextDeleteMenuItem"
        Me.ContextDeleteMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ContextDeleteMenuItem.Text = "Imprimir"
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ContextSeparator"
        Me.ContextSeparator.Size = New System.Drawing.Size(186, 6)
        '
        'ContextSelectAllMenuItem
        '
        Me.ContextSelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllMenuItem.Name = "ContextSelectAllMenuItem"
        Me.ContextSelectAllMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ContextSelectAllMenuItem.Text = "Copiar Elementos"
        '
        'ContextClearMenuItem
        '
        Me.ContextClearMenuItem.Image = ImageResources.GetBitmap091()
        Me.ContextClearMenuItem.Name = "ContextClearMenuItem"
        Me.ContextClearMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ContextClearMenuItem.Text = "Seleccionar todo"
        '
        'gridView1
        '
        Me.gridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridView1.ColumnPanelRowHeight = 40
        Me.gridView1.GridControl = Me.gridControl1
        Me.gridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.gridView1.IndicatorWidth = 45
        Me.gridView1.Name = "gridView1"
        Me.gridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.gridView1.OptionsBehavior.Editable = False
        Me.gridView1.OptionsBehavior.ReadOnly = True
        Me.gridView1.OptionsCustomization.AllowRowSizing = True
        Me.gridView1.OptionsFind.AlwaysVisible = True
        Me.gridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridView1.OptionsSelection.MultiSelect = True
        Me.gridView1.OptionsView.ColumnAutoWidth = False
        Me.gridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.gridView1.OptionsView.EnableAppearanceOddRow = True
        Me.gridView1.OptionsView.RowAutoHeight = True
        Me.gridView1.OptionsView.ShowAutoFilterRow = True
        '
        'ExtraItem
        '
        Me.ExtraItem.Caption = "Copiar elementos"
        Me.ExtraItem.Glyph = ImageResources.GetBitmap083()
        Me.ExtraItem.Id = 7
        Me.ExtraItem.Name = "ExtraItem"
        Me.ExtraItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordListForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 593)
        Me.Controls.Add(Me.gridControl1)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RecordListForm8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RecordListForm8"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryBuscarPorCajo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents Toolbar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtraItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barEditItemSearchByColumn As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryBuscarPorCajo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplyFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SelectionModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GroupMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoColumnWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextDeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
