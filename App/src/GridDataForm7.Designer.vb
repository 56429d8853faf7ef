<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridDataForm7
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDataForm7))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportExcelItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportPdfItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditorBarItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ClearFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.DetailsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.DetailsOpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailsViewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.CustomizationItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextRefreshItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PreviewButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextFilterItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.Panel1.SuspendLayout()
        CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolsBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GroupPanelItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusLabelItem, Me.CustomizationItem, Me.ShowGroupPanelItem, Me.FilterEditorItem, Me.EditorBarItem, Me.ClearFilterItem, Me.ViewSubItem, Me.MultiSelectItem, Me.CheckRowItem, Me.ExportSubItem, Me.ExportExcelItem, Me.ExportPdfItem, Me.ColumnAutoWidthItem, Me.ShowFooterItem, Me.DetailsSubItem, Me.DetailsOpenItem, Me.DetailsViewItem, Me.DeleteItem, Me.LayoutItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 33
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Menú"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Menú"
        '
        'ViewSubItem
        '
        Me.ViewSubItem.Caption = "Opciones"
        Me.ViewSubItem.Id = 20
        Me.ViewSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckRowItem)})
        Me.ViewSubItem.Name = "ViewSubItem"
        '
        'ExportSubItem
        '
        Me.ExportSubItem.Caption = "Exportar"
        Me.ExportSubItem.Id = 23
        Me.ExportSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportExcelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportPdfItem)})
        Me.ExportSubItem.Name = "ExportSubItem"
        '
        'ExportExcelItem
        '
        Me.ExportExcelItem.Caption = "Exportar XML"
        Me.ExportExcelItem.Id = 24
        Me.ExportExcelItem.Name = "ExportExcelItem"
        '
        'ExportPdfItem
        '
        Me.ExportPdfItem.Caption = "Exportar PDF"
        Me.ExportPdfItem.Id = 25
        Me.ExportPdfItem.Name = "ExportPdfItem"
        '
        'CheckRowItem
        '
        Me.CheckRowItem.BindableChecked = True
        Me.CheckRowItem.Caption = "Exportar en la misma carpeta"
        Me.CheckRowItem.Checked = True
        Me.CheckRowItem.Id = 22
        Me.CheckRowItem.Name = "CheckRowItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditorBarItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LayoutItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "StatusLabelItem"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Previsualizar"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditorBarItem
        '
        Me.EditorBarItem.Caption = "Listado seleccionado"
        Me.EditorBarItem.Edit = Me.SearchComboBox
        Me.EditorBarItem.EditWidth = 170
        Me.EditorBarItem.Id = 17
        Me.EditorBarItem.Name = "EditorBarItem"
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchComboBox.Name = "SearchComboBox"
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'ClearFilterItem
        '
        Me.ClearFilterItem.Caption = "Listado de valores"
        Me.ClearFilterItem.Id = 18
        Me.ClearFilterItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ClearFilterItem.Name = "ClearFilterItem"
        Me.ClearFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LayoutItem
        '
        Me.LayoutItem.Caption = "Exportar imágenes"
        Me.LayoutItem.Id = 32
        Me.LayoutItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.LayoutItem.Name = "LayoutItem"
        Me.LayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = "Menu de Exportación"
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 1
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CustomizationItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFooterItem)})
        Me.ToolsBar.Text = "Menu de Exportación"
        '
        'DetailsSubItem
        '
        Me.DetailsSubItem.Caption = "Acciones"
        Me.DetailsSubItem.Id = 28
        Me.DetailsSubItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.DetailsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsOpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsViewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.DetailsSubItem.Name = "DetailsSubItem"
        Me.DetailsSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailsOpenItem
        '
        Me.DetailsOpenItem.Caption = "Exportación al FTP"
        Me.DetailsOpenItem.Id = 29
        Me.DetailsOpenItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.DetailsOpenItem.Name = "DetailsOpenItem"
        Me.DetailsOpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailsViewItem
        '
        Me.DetailsViewItem.Caption = "Exportar a Google Merchant"
        Me.DetailsViewItem.Id = 30
        Me.DetailsViewItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.DetailsViewItem.Name = "DetailsViewItem"
        Me.DetailsViewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Importar datos desde WooCommerce"
        Me.DeleteItem.Id = 31
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Búsqueda amplia"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Permitir múltiples marcas"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 21
        Me.MultiSelectItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectItem.Name = "MultiSelectItem"
        Me.MultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Mostrar panel de búsqueda en la rejilla"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Mostrar filtros automáticos en la rejilla"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Campos a mostrar"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowGroupPanelItem
        '
        Me.ShowGroupPanelItem.Caption = "Mostrar panel de agrupación"
        Me.ShowGroupPanelItem.Id = 14
        Me.ShowGroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.ShowGroupPanelItem.Name = "ShowGroupPanelItem"
        Me.ShowGroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CustomizationItem
        '
        Me.CustomizationItem.Caption = "Exportar"
        Me.CustomizationItem.Id = 12
        Me.CustomizationItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.CustomizationItem.Name = "CustomizationItem"
        Me.CustomizationItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Auto. Amplitud de columna"
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFooterItem
        '
        Me.ShowFooterItem.Caption = "Mostrar panel inferior"
        Me.ShowFooterItem.Id = 27
        Me.ShowFooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.ShowFooterItem.Name = "ShowFooterItem"
        Me.ShowFooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.MainBarManager
        Me.TopDockControl.Size = New System.Drawing.Size(870, 53)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 567)
        Me.BottomDockControl.Manager = Me.MainBarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(870, 26)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 53)
        Me.LeftDockControl.Manager = Me.MainBarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 514)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(870, 53)
        Me.RightDockControl.Manager = Me.MainBarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 514)
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Permitir múltiples marcas"
        Me.GroupPanelItem.Id = 1
        Me.GroupPanelItem.Name = "GroupPanelItem"
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(870, 514)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextOpenItem, Me.ContextRefreshItem, Me.ContextDeleteItem, Me.ContextSeparator, Me.ContextFilterItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(181, 120)
        '
        'ContextOpenItem
        '
        Me.ContextOpenItem.Image = ImageResources.GetBitmap303()
        Me.ContextOpenItem.Name = "ContextOpenItem"
        Me.ContextOpenItem.Size = New System.Drawing.Size(180, 22)
        Me.ContextOpenItem.Text = "Exportación al FTP"
        '
        'ContextRefreshItem
        '
        Me.ContextRefreshItem.Image = ImageResources.BitmapResource024()
        Me.ContextRefreshItem.Name = "ContextRefreshItem"
        Me.ContextRefreshItem.Size = New System.Drawing.Size(180, 22)
        Me.ContextRefreshItem.Text = "Exportar a Google Merchant"
        '
        'ContextDeleteItem
        '
        Me.ContextDeleteItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteItem.Name = "ContextDeleteItem"
        Me.ContextDeleteItem.Size = New System.Drawing.Size(180, 22)
        Me.ContextDeleteItem.Text = "Importar datos desde WooCommerce"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainGridView.ColumnPanelRowHeight = 50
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
        'PreviewButtonItem
        '
        Me.PreviewButtonItem.Caption = "Búsqueda amplia"
        Me.PreviewButtonItem.Id = 7
        Me.PreviewButtonItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.PreviewButtonItem.Name = "PreviewButtonItem"
        Me.PreviewButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.DataGrid
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer.Name = "GridSplitContainer"
        '
        'GridSplitContainer.Panel1
        '
        Me.GridSplitContainer.Panel1.Controls.Add(Me.DataGrid)
        Me.GridSplitContainer.Size = New System.Drawing.Size(870, 514)
        Me.GridSplitContainer.TabIndex = 9
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ContextSeparator"
        Me.ContextSeparator.Size = New System.Drawing.Size(177, 6)
        '
        'ContextFilterItem
        '
        Me.ContextFilterItem.Image = ImageResources.GetBitmap1003()
        Me.ContextFilterItem.Name = "ContextFilterItem"
        Me.ContextFilterItem.Size = New System.Drawing.Size(180, 22)
        Me.ContextFilterItem.Text = "Exportar"
        '
        'GridDataForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "GridDataForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listado topónimos"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.Panel1.ResumeLayout(False)
        CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents CustomizationItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PreviewButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditorBarItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ClearFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExportExcelItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportPdfItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ShowFooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRefreshItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents DetailsOpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailsViewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextFilterItem As System.Windows.Forms.ToolStripMenuItem
End Class
