<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckedRowsForm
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
        components = New ComponentModel.Container()
        MainBarManager = New DevExpress.XtraBars.BarManager(components)
        MainBar = New DevExpress.XtraBars.Bar()
        MainSubItem = New DevExpress.XtraBars.BarSubItem()
        ViewSubItem = New DevExpress.XtraBars.BarSubItem()
        ClearFilterItem = New DevExpress.XtraBars.BarButtonItem()
        ShowFilterItem = New DevExpress.XtraBars.BarButtonItem()
        MultiSelectToggleItem = New DevExpress.XtraBars.BarCheckItem()
        StatusBar = New DevExpress.XtraBars.Bar()
        GridBar = New DevExpress.XtraBars.Bar()
        RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        ToggleLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        SideBar = New DevExpress.XtraBars.Bar()
        TitleLabelItem = New DevExpress.XtraBars.BarStaticItem()
        CountLabelItem = New DevExpress.XtraBars.BarStaticItem()
        CopyItem = New DevExpress.XtraBars.BarButtonItem()
        ActionBar = New DevExpress.XtraBars.Bar()
        CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        TopDock = New DevExpress.XtraBars.BarDockControl()
        BottomDock = New DevExpress.XtraBars.BarDockControl()
        LeftDock = New DevExpress.XtraBars.BarDockControl()
        RightDock = New DevExpress.XtraBars.BarDockControl()
        ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        ContextMenu = New ContextMenuStrip(components)
        CopyMenuItem = New ToolStripMenuItem()
        ContextSeparator = New ToolStripSeparator()
        CheckAllMenuItem = New ToolStripMenuItem()
        UncheckAllMenuItem = New ToolStripMenuItem()
        MenuSeparator = New ToolStripSeparator()
        CheckSelectedMenuItem = New ToolStripMenuItem()
        UncheckSelectedMenuItem = New ToolStripMenuItem()
        ExtraMenuItem = New ToolStripMenuItem()
        ContextRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        DataGrid = New DevExpress.XtraGrid.GridControl()
        DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(MainBarManager, ComponentModel.ISupportInitialize).BeginInit()
        CType(ComboRepository, ComponentModel.ISupportInitialize).BeginInit()
        ContextMenu.SuspendLayout()
        CType(DataGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(DataView, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' MainBarManager
        ' 
        MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {MainBar, StatusBar, GridBar, SideBar, ActionBar})
        MainBarManager.DockControls.Add(TopDock)
        MainBarManager.DockControls.Add(BottomDock)
        MainBarManager.DockControls.Add(LeftDock)
        MainBarManager.DockControls.Add(RightDock)
        MainBarManager.Form = Me
        MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {ToolbarToggleItem, FindPanelItem, RefreshItem, AutoFilterItem, ToggleLayoutItem, GroupPanelItem, FilterEditorItem, MainSubItem, MultiSelectModeItem, MultiSelectToggleItem, ViewSubItem, ClearFilterItem, ShowFilterItem, AutoWidthItem, TitleLabelItem, CountLabelItem, CopyItem, CheckAllItem, UncheckAllItem, CheckSelectedItem, UncheckSelectedItem})
        MainBarManager.MainMenu = MainBar
        MainBarManager.MaxItemId = 37
        MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {ComboRepository})
        MainBarManager.StatusBar = StatusBar
        ' 
        ' MainBar
        ' 
        MainBar.BarName = "Main menu"
        MainBar.DockCol = 0
        MainBar.DockRow = 0
        MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(MainSubItem)})
        MainBar.OptionsBar.AllowQuickCustomization = False
        MainBar.OptionsBar.MultiLine = True
        MainBar.OptionsBar.UseWholeRow = True
        MainBar.Text = "Main menu"
        ' 
        ' MainSubItem
        ' 
        MainSubItem.Caption = "Selección"
        MainSubItem.Id = 20
        MainSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ViewSubItem), New DevExpress.XtraBars.LinkPersistInfo(MultiSelectToggleItem)})
        MainSubItem.Name = "BarSubItem2"
        ' 
        ' ViewSubItem
        ' 
        ViewSubItem.Caption = "Canales"
        ViewSubItem.Id = 23
        ViewSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ClearFilterItem), New DevExpress.XtraBars.LinkPersistInfo(ShowFilterItem)})
        ViewSubItem.Name = "BarSubItem3"
        ' 
        ' ClearFilterItem
        ' 
        ClearFilterItem.Caption = "Seleccionar todo"
        ClearFilterItem.Id = 24
        ClearFilterItem.Name = "BarButtonItem2"
        ' 
        ' ShowFilterItem
        ' 
        ShowFilterItem.Caption = "Deseleccionar todo"
        ShowFilterItem.Id = 25
        ShowFilterItem.Name = "BarButtonItem9"
        ' 
        ' MultiSelectToggleItem
        ' 
        MultiSelectToggleItem.Caption = "Mostrar el panel de grupos"
        MultiSelectToggleItem.Checked = True
        MultiSelectToggleItem.Id = 22
        MultiSelectToggleItem.Name = "BarCheckItem6"
        ' 
        ' StatusBar
        ' 
        StatusBar.BarName = "Barra de herramientas"
        StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        StatusBar.DockCol = 0
        StatusBar.DockRow = 0
        StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        StatusBar.OptionsBar.AllowQuickCustomization = False
        StatusBar.OptionsBar.DrawDragBorder = False
        StatusBar.OptionsBar.UseWholeRow = True
        StatusBar.Text = "Barra de herramientas"
        StatusBar.Visible = False
        ' 
        ' GridBar
        ' 
        GridBar.BarName = "Barra de herramientas 2"
        GridBar.DockCol = 0
        GridBar.DockRow = 1
        GridBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        GridBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(ToggleLayoutItem, True), New DevExpress.XtraBars.LinkPersistInfo(AutoWidthItem)})
        GridBar.Text = "Barra de herramientas 2"
        ' 
        ' RefreshItem
        ' 
        RefreshItem.Caption = "Salir"
        RefreshItem.Glyph = ImageResources.GetBitmap083()
        RefreshItem.Id = 7
        RefreshItem.Name = "BarButtonItem20"
        RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' MultiSelectModeItem
        ' 
        MultiSelectModeItem.Caption = TranslationModule.Translate("Todos")
        MultiSelectModeItem.Checked = True
        MultiSelectModeItem.Glyph = ImageResources.GetBitmap021()
        MultiSelectModeItem.Id = 21
        MultiSelectModeItem.Name = "BarCheckItem7"
        MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' FindPanelItem
        ' 
        FindPanelItem.AllowRightClickInMenu = False
        FindPanelItem.Caption = "Buscar"
        FindPanelItem.Glyph = ImageResources.BitmapResource058()
        FindPanelItem.Id = 5
        FindPanelItem.Name = "BarCheckItem12"
        FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' AutoFilterItem
        ' 
        AutoFilterItem.Caption = "Filtros"
        AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        AutoFilterItem.Id = 8
        AutoFilterItem.Name = "BarCheckItem13"
        AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' FilterEditorItem
        ' 
        FilterEditorItem.Caption = "Auto ajustar"
        FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        FilterEditorItem.Id = 16
        FilterEditorItem.Name = "BarButtonItem23"
        FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' GroupPanelItem
        ' 
        GroupPanelItem.Caption = "Mostrar panel de filtros"
        GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        GroupPanelItem.Id = 14
        GroupPanelItem.Name = "BarCheckItem17"
        GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' ToggleLayoutItem
        ' 
        ToggleLayoutItem.Caption = "Canales"
        ToggleLayoutItem.Glyph = ImageResources.GetBitmap0682()
        ToggleLayoutItem.Id = 12
        ToggleLayoutItem.Name = "BarButtonItem24"
        ToggleLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' AutoWidthItem
        ' 
        AutoWidthItem.Caption = "Selección múltiple"
        AutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        AutoWidthItem.Id = 26
        AutoWidthItem.Name = "BarCheckItem11"
        AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' SideBar
        ' 
        SideBar.BarName = "Barra de estado"
        SideBar.DockCol = 0
        SideBar.DockRow = 3
        SideBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        SideBar.FloatLocation = New Point(1232, 204)
        SideBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(TitleLabelItem), New DevExpress.XtraBars.LinkPersistInfo(CountLabelItem), New DevExpress.XtraBars.LinkPersistInfo(CopyItem)})
        SideBar.OptionsBar.AllowQuickCustomization = False
        SideBar.Text = "Barra de estado"
        ' 
        ' TitleLabelItem
        ' 
        TitleLabelItem.Caption = "Cantidad de elementos seleccionados"
        TitleLabelItem.Id = 30
        TitleLabelItem.Name = "BarStaticItem2"
        TitleLabelItem.TextAlignment = StringAlignment.Near
        ' 
        ' CountLabelItem
        ' 
        CountLabelItem.Caption = "BarStaticItem3"
        CountLabelItem.Id = 31
        CountLabelItem.ItemAppearance.Normal.Font = New Font("Tahoma", 12.0F, FontStyle.Bold, GraphicsUnit.Point, CByte(161))
        CountLabelItem.ItemAppearance.Normal.ForeColor = Color.Blue
        CountLabelItem.ItemAppearance.Normal.Options.UseFont = True
        CountLabelItem.ItemAppearance.Normal.Options.UseForeColor = True
        CountLabelItem.Name = "BarStaticItem3"
        CountLabelItem.TextAlignment = StringAlignment.Near
        ' 
        ' CopyItem
        ' 
        CopyItem.Caption = "BarButtonItem1"
        CopyItem.Glyph = ImageResources.GetBitmap42()
        CopyItem.Id = 32
        CopyItem.ItemAppearance.Normal.Font = New Font("Tahoma", 9.75F, FontStyle.Bold, GraphicsUnit.Point, CByte(161))
        CopyItem.ItemAppearance.Normal.Options.UseFont = True
        CopyItem.Name = "BarButtonItem1"
        CopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' ActionBar
        ' 
        ActionBar.BarName = "Barra de menú herramientas"
        ActionBar.DockCol = 0
        ActionBar.DockRow = 2
        ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        ActionBar.FloatLocation = New Point(1296, 224)
        ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(CheckSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(UncheckSelectedItem)})
        ActionBar.Text = "Barra de menú herramientas"
        ' 
        ' CheckAllItem
        ' 
        CheckAllItem.Caption = "Notas del documento"
        CheckAllItem.Glyph = ImageResources.GetBitmap133()
        CheckAllItem.Id = 33
        CheckAllItem.Name = "BarButtonItem4"
        CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' UncheckAllItem
        ' 
        UncheckAllItem.Caption = "Deseleccionar todo"
        UncheckAllItem.Glyph = ImageResources.BitmapResource027()
        UncheckAllItem.Id = 34
        UncheckAllItem.Name = "BarButtonItem5"
        UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' CheckSelectedItem
        ' 
        CheckSelectedItem.Caption = "Cargar plantilla desactualizada " & vbCrLf & "de importe de productos"
        CheckSelectedItem.Glyph = ImageResources.GetBitmap1123()
        CheckSelectedItem.Id = 35
        CheckSelectedItem.Name = "BarButtonItem6"
        CheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' UncheckSelectedItem
        ' 
        UncheckSelectedItem.Caption = "Administrar plantilla de career"
        UncheckSelectedItem.Glyph = ImageResources.BitmapResource027()
        UncheckSelectedItem.Id = 36
        UncheckSelectedItem.Name = "BarButtonItem21"
        UncheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' TopDock
        ' 
        TopDock.CausesValidation = False
        TopDock.Dock = DockStyle.Top
        TopDock.Location = New Point(0, 0)
        TopDock.Size = New Size(726, 125)
        ' 
        ' BottomDock
        ' 
        BottomDock.CausesValidation = False
        BottomDock.Dock = DockStyle.Bottom
        BottomDock.Location = New Point(0, 659)
        BottomDock.Size = New Size(726, 23)
        ' 
        ' LeftDock
        ' 
        LeftDock.CausesValidation = False
        LeftDock.Dock = DockStyle.Left
        LeftDock.Location = New Point(0, 125)
        LeftDock.Size = New Size(0, 534)
        ' 
        ' RightDock
        ' 
        RightDock.CausesValidation = False
        RightDock.Dock = DockStyle.Right
        RightDock.Location = New Point(726, 125)
        RightDock.Size = New Size(0, 534)
        ' 
        ' ToolbarToggleItem
        ' 
        ToolbarToggleItem.Caption = "Mostrar el panel de búsqueda"
        ToolbarToggleItem.Id = 1
        ToolbarToggleItem.Name = "BarCheckItem3"
        ' 
        ' ComboRepository
        ' 
        ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.True
        ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        ComboRepository.Name = "RepositoryItemComboBox1"
        ComboRepository.ValidateOnEnterKey = True
        ' 
        ' ContextMenu
        ' 
        ContextMenu.Items.AddRange(New ToolStripItem() {CopyMenuItem, ContextSeparator, CheckAllMenuItem, UncheckAllMenuItem, MenuSeparator, CheckSelectedMenuItem, UncheckSelectedMenuItem, ExtraMenuItem})
        ContextMenu.Name = "ContextMenuStrip1"
        ContextMenu.Size = New Size(230, 148)
        ' 
        ' CopyMenuItem
        ' 
        CopyMenuItem.Image = ImageResources.GetBitmap42()
        CopyMenuItem.Name = "CopiarToolStripMenuItem"
        CopyMenuItem.Size = New Size(229, 22)
        CopyMenuItem.Text = "Copiar"
        ' 
        ' ContextSeparator
        ' 
        ContextSeparator.Name = "ToolStripSeparator1"
        ContextSeparator.Size = New Size(226, 6)
        ' 
        ' CheckAllMenuItem
        ' 
        CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        CheckAllMenuItem.Name = "SeleccionarTodoToolStripMenuItem"
        CheckAllMenuItem.Size = New Size(229, 22)
        CheckAllMenuItem.Text = "Notas del documento"
        ' 
        ' UncheckAllMenuItem
        ' 
        UncheckAllMenuItem.Name = "deseleccionarTodoToolStripMenuItem"
        UncheckAllMenuItem.Size = New Size(229, 22)
        UncheckAllMenuItem.Text = "Deseleccionar todo"
        ' 
        ' MenuSeparator
        ' 
        MenuSeparator.Name = "ToolStripSeparator2"
        MenuSeparator.Size = New Size(226, 6)
        ' 
        ' CheckSelectedMenuItem
        ' 
        CheckSelectedMenuItem.Image = ImageResources.GetBitmap1123()
        CheckSelectedMenuItem.Name = "SeleccionarTodoToolStripMenuItem1"
        CheckSelectedMenuItem.Size = New Size(229, 22)
        CheckSelectedMenuItem.Text = "Cargar plantilla desactualizada " & vbCrLf & "de importe de productos"
        ' 
        ' UncheckSelectedMenuItem
        ' 
        UncheckSelectedMenuItem.Name = "AnularToolStripMenuItem"
        UncheckSelectedMenuItem.Size = New Size(229, 22)
        UncheckSelectedMenuItem.Text = "Administrar plantilla de career"
        ' 
        ' ExtraMenuItem
        ' 
        ExtraMenuItem.Image = ImageResources.GetBitmap0142()
        ExtraMenuItem.Name = "CelectoresToolStripMenuItem"
        ExtraMenuItem.Size = New Size(229, 22)
        ExtraMenuItem.Text = "Selectores"
        ' 
        ' ContextRefreshItem
        ' 
        ContextRefreshItem.Caption = "Salir"
        ContextRefreshItem.Glyph = ImageResources.GetBitmap083()
        ContextRefreshItem.Id = 7
        ContextRefreshItem.Name = "PaintStyleBarButtonItem"
        ContextRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ' 
        ' DataGrid
        ' 
        DataGrid.ContextMenuStrip = ContextMenu
        DataGrid.Dock = DockStyle.Fill
        DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        DataGrid.Location = New Point(0, 125)
        DataGrid.LookAndFeel.SkinName = "Office 2019 Colorful"
        DataGrid.MainView = DataView
        DataGrid.Name = "GridControl1"
        DataGrid.Size = New Size(726, 534)
        DataGrid.TabIndex = 10
        DataGrid.UseEmbeddedNavigator = True
        DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {DataView})
        ' 
        ' DataView
        ' 
        DataView.GridControl = DataGrid
        DataView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        DataView.IndicatorWidth = 45
        DataView.Name = "GridView1"
        DataView.OptionsBehavior.AllowIncrementalSearch = True
        DataView.OptionsBehavior.AutoUpdateTotalSummary = False
        DataView.OptionsCustomization.AllowRowSizing = True
        DataView.OptionsFind.AlwaysVisible = True
        DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        DataView.OptionsView.ColumnAutoWidth = False
        DataView.OptionsView.EnableAppearanceEvenRow = True
        DataView.OptionsView.EnableAppearanceOddRow = True
        DataView.OptionsView.RowAutoHeight = True
        DataView.OptionsView.ShowAutoFilterRow = True
        DataView.OptionsView.ShowFooter = True
        ' 
        ' CheckedRowsForm
        ' 
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(726, 682)
        Controls.Add(DataGrid)
        Controls.Add(LeftDock)
        Controls.Add(RightDock)
        Controls.Add(BottomDock)
        Controls.Add(TopDock)
        Name = "CheckedRowsForm"
        Text = "Administrador de plantillas."
        CType(MainBarManager, ComponentModel.ISupportInitialize).EndInit()
        CType(ComboRepository, ComponentModel.ISupportInitialize).EndInit()
        ContextMenu.ResumeLayout(False)
        CType(DataGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(DataView, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridBar As DevExpress.XtraBars.Bar
    Friend WithEvents ToggleLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents MainSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ContextMenu As ContextMenuStrip
    Friend WithEvents ExtraMenuItem As ToolStripMenuItem
    Friend WithEvents SideBar As DevExpress.XtraBars.Bar
    Friend WithEvents TitleLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparator As ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparator As ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As ToolStripMenuItem
    Friend WithEvents CopyMenuItem As ToolStripMenuItem
    Friend WithEvents CopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
End Class
