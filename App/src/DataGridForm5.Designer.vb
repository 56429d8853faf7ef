<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataGridForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.GroupingMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectEnabledItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.LayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.TitleItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ProcessSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ProcessSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolBar, Me.InfoBar, Me.ActionBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarCheckItem, Me.FindPanelItem, Me.ReloadItem, Me.AutoFilterItem, Me.LayoutItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectEnabledItem, Me.GroupingMenu, Me.CollapseAllItem, Me.ExpandAllItem, Me.ColumnAutoWidthItem, Me.TitleItem, Me.RowCountItem, Me.ProcessSelectedItem, Me.CheckAllItem, Me.UncheckAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 37
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Menú principal"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Menú principal"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Usuario"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GroupingMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectEnabledItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'GroupingMenu
        '
        Me.GroupingMenu.Caption = "&Selección"
        Me.GroupingMenu.Id = 23
        Me.GroupingMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.GroupingMenu.Name = "GroupingMenu"
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "Múltiple"
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = "CollapseAllItem"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "Seleccionar una fila"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "ExpandAllItem"
        '
        'MultiSelectEnabledItem
        '
        Me.MultiSelectEnabledItem.Caption = "Multiselecc"
        Me.MultiSelectEnabledItem.Checked = True
        Me.MultiSelectEnabledItem.Id = 22
        Me.MultiSelectEnabledItem.Name = "MultiSelectEnabledItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Barra de estado"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Barra de estado"
        Me.StatusBar.Visible = False
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Acciones"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LayoutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.ToolBar.Text = "Acciones"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Actualizar consulta"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = TranslationModule.Translate("Selección por &fila")
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "&Mostrar Panel cuadro de búsqueda rápida"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "&Filtros"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Mostrar editor de filtros"
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Mostrar panel de agrupación"
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LayoutItem
        '
        Me.LayoutItem.Caption = "&Selección"
        Me.LayoutItem.Glyph = ImageResources.GetBitmap0682()
        Me.LayoutItem.Id = 12
        Me.LayoutItem.Name = "LayoutItem"
        Me.LayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Personalizar columnas"
        Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoBar
        '
        Me.InfoBar.BarName = "Información"
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 3
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.InfoBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TitleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ProcessSelectedItem)})
        Me.InfoBar.OptionsBar.AllowQuickCustomization = False
        Me.InfoBar.Text = "Info"
        '
        'TitleItem
        '
        Me.TitleItem.Caption = "__Sucursal"
        Me.TitleItem.Id = 30
        Me.TitleItem.Name = "TitleItem"
        Me.TitleItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RowCountItem
        '
        Me.RowCountItem.Caption = "____Text"
        Me.RowCountItem.Id = 31
        Me.RowCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.RowCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RowCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RowCountItem.Name = "RowCountItem"
        Me.RowCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ProcessSelectedItem
        '
        Me.ProcessSelectedItem.Caption = "Eliminar fij&a"
        Me.ProcessSelectedItem.Glyph = ImageResources.GetBitmap42()
        Me.ProcessSelectedItem.Id = 32
        Me.ProcessSelectedItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProcessSelectedItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ProcessSelectedItem.Name = "ProcessSelectedItem"
        Me.ProcessSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ActionBar
        '
        Me.ActionBar.BarName = "Selección"
        Me.ActionBar.DockCol = 0
        Me.ActionBar.DockRow = 2
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckSelectedItem)})
        Me.ActionBar.Text = "Selección"
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = "Marcar &todos"
        Me.CheckAllItem.Glyph = ImageResources.GetBitmap133()
        Me.CheckAllItem.Id = 33
        Me.CheckAllItem.Name = "CheckAllItem"
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = "&Desmarcar todos"
        Me.UncheckAllItem.Glyph = ImageResources.BitmapResource027()
        Me.UncheckAllItem.Id = 34
        Me.UncheckAllItem.Name = "UncheckAllItem"
        Me.UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckSelectedItem
        '
        Me.CheckSelectedItem.Caption = "Marcar seleccionados"
        Me.CheckSelectedItem.Glyph = ImageResources.GetBitmap1123()
        Me.CheckSelectedItem.Id = 35
        Me.CheckSelectedItem.Name = "CheckSelectedItem"
        Me.CheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckSelectedItem
        '
        Me.UncheckSelectedItem.Caption = "Desmarcar seleccionados"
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
        'ToolbarCheckItem
        '
        Me.ToolbarCheckItem.Caption = "Barra de herramientas"
        Me.ToolbarCheckItem.Id = 1
        Me.ToolbarCheckItem.Name = "ToolbarCheckItem"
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
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProcessSelectedMenuItem, Me.FirstContextSeparator, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.SecondContextSeparator, Me.CheckSelectedMenuItem, Me.UncheckSelectedMenuItem, Me.CloseMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(259, 170)
        '
        'ProcessSelectedMenuItem
        '
        Me.ProcessSelectedMenuItem.Image = ImageResources.GetBitmap42()
        Me.ProcessSelectedMenuItem.Name = "ProcessSelectedMenuItem"
        Me.ProcessSelectedMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ProcessSelectedMenuItem.Text = "Eliminar"
        '
        'FirstContextSeparator
        '
        Me.FirstContextSeparator.Name = "FirstContextSeparator"
        Me.FirstContextSeparator.Size = New System.Drawing.Size(255, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = "CheckAllMenuItem"
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CheckAllMenuItem.Text = "Marcar &todos"
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = "UncheckAllMenuItem"
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.UncheckAllMenuItem.Text = "&Desmarcar todos"
        '
        'SecondContextSeparator
        '
        Me.SecondContextSeparator.Name = "SecondContextSeparator"
        Me.SecondContextSeparator.Size = New System.Drawing.Size(255, 6)
        '
        'CheckSelectedMenuItem
        '
        Me.CheckSelectedMenuItem.Image = ImageResources.GetBitmap1123()
        Me.CheckSelectedMenuItem.Name = "CheckSelectedMenuItem"
        Me.CheckSelectedMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CheckSelectedMenuItem.Text = "Marcar seleccionados"
        '
        'UncheckSelectedMenuItem
        '
        Me.UncheckSelectedMenuItem.Name = "UncheckSelectedMenuItem"
        Me.UncheckSelectedMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.UncheckSelectedMenuItem.Text = "Desmarcar seleccionados"
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = "CloseMenuItem"
        Me.CloseMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.CloseMenuItem.Text = "Cerrar"
        '
        'ContextReloadItem
        '
        Me.ContextReloadItem.Caption = "Actualizar consulta"
        Me.ContextReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ContextReloadItem.Id = 7
        Me.ContextReloadItem.Name = "ContextReloadItem"
        Me.ContextReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.DataGrid.LookAndFeel.SkinName = "Office 2010 Black"
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(726, 534)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.DataGrid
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
        'DataGridForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 682)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm5"
        Me.Text = "Buscador general"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents ToolbarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents LayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GroupingMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectEnabledItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents TitleItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FirstContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
End Class
