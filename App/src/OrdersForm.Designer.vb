Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrdersForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OrdersForm))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.MainSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.OptionsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.HiddenStatusBar = New DevExpress.XtraBars.Bar()
        Me.ViewBar = New DevExpress.XtraBars.Bar()
        Me.LoadOrdersItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DisableEditingItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FloatingBar = New DevExpress.XtraBars.Bar()
        Me.StoreSelectItem = New DevExpress.XtraBars.BarEditItem()
        Me.StoreTextEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LoadOrdersButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.OpenCheckedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ContextBar = New DevExpress.XtraBars.Bar()
        Me.CheckRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectCheckItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectUncheckItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DetailsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenCheckedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.MultiSelectMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorFour = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OrdersGrid = New DevExpress.XtraGrid.GridControl()
        Me.OrdersView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StoreTextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.OrdersGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrdersView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.HiddenStatusBar, Me.ViewBar, Me.FloatingBar, Me.ContextBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstCheckItem, Me.FindPanelItem, Me.LoadOrdersItem, Me.AutoFilterRowItem, Me.DisableEditingItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.MainSubItem, Me.SelectionModeItem, Me.MultiSelectItem, Me.OptionsSubItem, Me.CollapseGroupsItem, Me.ExpandGroupsItem, Me.AutoColumnWidthItem, Me.InfoItem, Me.RowCountItem, Me.OpenCheckedItem, Me.CheckRowsItem, Me.UncheckRowsItem, Me.SelectCheckItem, Me.SelectUncheckItem, Me.DetailsItem, Me.PrintItem, Me.LoadOrdersButtonItem, Me.StoreSelectItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 41
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor, Me.StoreTextEditor})
        Me.MainBarManager.StatusBar = Me.HiddenStatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Menu principal"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MainSubItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Menu principal"
        '
        'MainSubItem
        '
        Me.MainSubItem.Caption = "View"
        Me.MainSubItem.Id = 20
        Me.MainSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.MainSubItem.Name = "MainSubItem"
        '
        'OptionsSubItem
        '
        Me.OptionsSubItem.Caption = "Groups"
        Me.OptionsSubItem.Id = 23
        Me.OptionsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandGroupsItem)})
        Me.OptionsSubItem.Name = "OptionsSubItem"
        '
        'CollapseGroupsItem
        '
        Me.CollapseGroupsItem.Caption = "Cantidad de Productos"
        Me.CollapseGroupsItem.Id = 24
        Me.CollapseGroupsItem.Name = "CollapseGroupsItem"
        '
        'ExpandGroupsItem
        '
        Me.ExpandGroupsItem.Caption = "Importar de Archivo"
        Me.ExpandGroupsItem.Id = 25
        Me.ExpandGroupsItem.Name = "ExpandGroupsItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Auto Width"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'HiddenStatusBar
        '
        Me.HiddenStatusBar.BarName = "FindPanel"
        Me.HiddenStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.HiddenStatusBar.DockCol = 0
        Me.HiddenStatusBar.DockRow = 0
        Me.HiddenStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.HiddenStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.HiddenStatusBar.OptionsBar.DrawDragBorder = False
        Me.HiddenStatusBar.OptionsBar.UseWholeRow = True
        Me.HiddenStatusBar.Text = "FindPanel"
        Me.HiddenStatusBar.Visible = False
        '
        'ViewBar
        '
        Me.ViewBar.BarName = "Herramientas"
        Me.ViewBar.DockCol = 0
        Me.ViewBar.DockRow = 1
        Me.ViewBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ViewBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LoadOrdersItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DisableEditingItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem)})
        Me.ViewBar.Text = "Herramientas"
        '
        'LoadOrdersItem
        '
        Me.LoadOrdersItem.Caption = "Find"
        Me.LoadOrdersItem.Id = 7
        Me.LoadOrdersItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.LoadOrdersItem.ItemAppearance.Normal.Font = New System.Drawing.Font("DejaVu Sans Condensed", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LoadOrdersItem.ItemAppearance.Normal.Options.UseFont = True
        Me.LoadOrdersItem.Name = "LoadOrdersItem"
        Me.LoadOrdersItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionModeItem
        '
        Me.SelectionModeItem.BindableChecked = True
        Me.SelectionModeItem.Caption = "Multiple Selection"
        Me.SelectionModeItem.Checked = True
        Me.SelectionModeItem.Id = 21
        Me.SelectionModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.SelectionModeItem.Name = "SelectionModeItem"
        Me.SelectionModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Search"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Find Button"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Recargar"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Share Definition"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DisableEditingItem
        '
        Me.DisableEditingItem.Caption = "Groups"
        Me.DisableEditingItem.Id = 12
        Me.DisableEditingItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.DisableEditingItem.Name = "DisableEditingItem"
        Me.DisableEditingItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoColumnWidthItem
        '
        Me.AutoColumnWidthItem.Caption = "PDF"
        Me.AutoColumnWidthItem.Id = 26
        Me.AutoColumnWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoColumnWidthItem.Name = "AutoColumnWidthItem"
        Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FloatingBar
        '
        Me.FloatingBar.BarName = "BarStatus"
        Me.FloatingBar.DockCol = 0
        Me.FloatingBar.DockRow = 3
        Me.FloatingBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FloatingBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.FloatingBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StoreSelectItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LoadOrdersButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenCheckedItem)})
        Me.FloatingBar.OptionsBar.AllowQuickCustomization = False
        Me.FloatingBar.Text = "Status Bar"
        '
        'StoreSelectItem
        '
        Me.StoreSelectItem.Caption = "# de Ordenes"
        Me.StoreSelectItem.Edit = Me.StoreTextEditor
        Me.StoreSelectItem.EditValue = "50"
        Me.StoreSelectItem.Id = 40
        Me.StoreSelectItem.Name = "StoreSelectItem"
        Me.StoreSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Cantidad de Ordenes a cargar"
        ToolTipItem1.Text = "La cantidad de ordenes a cargar por ejecución"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.StoreSelectItem.SuperTip = SuperToolTip1
        '
        'StoreTextEditor
        '
        Me.StoreTextEditor.Appearance.Options.UseTextOptions = True
        Me.StoreTextEditor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StoreTextEditor.AutoHeight = False
        Me.StoreTextEditor.Name = "StoreTextEditor"
        '
        'LoadOrdersButtonItem
        '
        Me.LoadOrdersButtonItem.Caption = "NUBE"
        Me.LoadOrdersButtonItem.Id = 39
        Me.LoadOrdersButtonItem.ImageOptions.Image = ImageResources.LoadBitmap120()
        Me.LoadOrdersButtonItem.ItemAppearance.Normal.Font = New System.Drawing.Font("DejaVu Sans Condensed", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LoadOrdersButtonItem.ItemAppearance.Normal.Options.UseFont = True
        Me.LoadOrdersButtonItem.Name = "LoadOrdersButtonItem"
        Me.LoadOrdersButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoItem
        '
        Me.InfoItem.Caption = "0"
        Me.InfoItem.Id = 30
        Me.InfoItem.Name = "InfoItem"
        '
        'RowCountItem
        '
        Me.RowCountItem.Caption = "50"
        Me.RowCountItem.Id = 31
        Me.RowCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("DejaVu Sans Condensed", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.RowCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RowCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RowCountItem.Name = "RowCountItem"
        '
        'OpenCheckedItem
        '
        Me.OpenCheckedItem.Caption = "Records"
        Me.OpenCheckedItem.Id = 32
        Me.OpenCheckedItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.OpenCheckedItem.ItemAppearance.Normal.Font = New System.Drawing.Font("DejaVu Sans Condensed", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenCheckedItem.ItemAppearance.Normal.Options.UseFont = True
        Me.OpenCheckedItem.Name = "OpenCheckedItem"
        Me.OpenCheckedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ContextBar
        '
        Me.ContextBar.BarName = ""
        Me.ContextBar.DockCol = 0
        Me.ContextBar.DockRow = 2
        Me.ContextBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ContextBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.ContextBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectUncheckItem)})
        Me.ContextBar.Text = ""
        '
        'CheckRowsItem
        '
        Me.CheckRowsItem.Caption = "CheckAll"
        Me.CheckRowsItem.Id = 33
        Me.CheckRowsItem.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.CheckRowsItem.Name = "CheckRowsItem"
        Me.CheckRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckRowsItem
        '
        Me.UncheckRowsItem.Caption = "UncheckAll"
        Me.UncheckRowsItem.Id = 34
        Me.UncheckRowsItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckRowsItem.Name = "UncheckRowsItem"
        Me.UncheckRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectCheckItem
        '
        Me.SelectCheckItem.Caption = "SelectAll"
        Me.SelectCheckItem.Id = 35
        Me.SelectCheckItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.SelectCheckItem.Name = "SelectCheckItem"
        Me.SelectCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectUncheckItem
        '
        Me.SelectUncheckItem.Caption = "DeselectAll"
        Me.SelectUncheckItem.Id = 36
        Me.SelectUncheckItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.SelectUncheckItem.Name = "SelectUncheckItem"
        Me.SelectUncheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(992, 105)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(992, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 557)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(992, 105)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 557)
        '
        'FirstCheckItem
        '
        Me.FirstCheckItem.Caption = "HOME SET"
        Me.FirstCheckItem.Id = 1
        Me.FirstCheckItem.Name = "FirstCheckItem"
        '
        'DetailsItem
        '
        Me.DetailsItem.Caption = "Recargar Ordenes"
        Me.DetailsItem.Id = 37
        Me.DetailsItem.Name = "DetailsItem"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Actualizar Clientes"
        Me.PrintItem.Id = 38
        Me.PrintItem.Name = "PrintItem"
        '
        'ComboBoxEditor
        '
        Me.ComboBoxEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditor.Name = "ComboBoxEditor"
        Me.ComboBoxEditor.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenCheckedMenuItem, Me.ContextSeparatorThree, Me.MultiSelectMenuItem, Me.ContextSeparatorOne, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.ContextSeparatorTwo, Me.CheckSelectedMenuItem, Me.UncheckSelectedMenuItem, Me.ContextSeparatorFour, Me.CloseMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 182)
        '
        'OpenCheckedMenuItem
        '
        Me.OpenCheckedMenuItem.Image = ImageResources.GetBitmap42()
        Me.OpenCheckedMenuItem.Name = "OpenCheckedMenuItem"
        Me.OpenCheckedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenCheckedMenuItem.Text = "Mostrar Filtro Automático"
        '
        'ContextSeparatorThree
        '
        Me.ContextSeparatorThree.Name = "ContextSeparatorThree"
        Me.ContextSeparatorThree.Size = New System.Drawing.Size(207, 6)
        '
        'MultiSelectMenuItem
        '
        Me.MultiSelectMenuItem.Image = ImageResources.GetBitmap410()
        Me.MultiSelectMenuItem.Name = "MultiSelectMenuItem"
        Me.MultiSelectMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.MultiSelectMenuItem.Text = "Copiar gris"
        '
        'ContextSeparatorOne
        '
        Me.ContextSeparatorOne.Name = "ContextSeparatorOne"
        Me.ContextSeparatorOne.Size = New System.Drawing.Size(207, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = "CheckAllMenuItem"
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckAllMenuItem.Text = "CheckAll"
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = "UncheckAllMenuItem"
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckAllMenuItem.Text = "UncheckAll"
        '
        'ContextSeparatorTwo
        '
        Me.ContextSeparatorTwo.Name = "ContextSeparatorTwo"
        Me.ContextSeparatorTwo.Size = New System.Drawing.Size(207, 6)
        '
        'CheckSelectedMenuItem
        '
        Me.CheckSelectedMenuItem.Image = ImageResources.GetBitmap1123()
        Me.CheckSelectedMenuItem.Name = "CheckSelectedMenuItem"
        Me.CheckSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CheckSelectedMenuItem.Text = "SelectAll"
        '
        'UncheckSelectedMenuItem
        '
        Me.UncheckSelectedMenuItem.Name = "UncheckSelectedMenuItem"
        Me.UncheckSelectedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.UncheckSelectedMenuItem.Text = "DeselectAll"
        '
        'ContextSeparatorFour
        '
        Me.ContextSeparatorFour.Name = "ContextSeparatorFour"
        Me.ContextSeparatorFour.Size = New System.Drawing.Size(207, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = "CloseMenuItem"
        Me.CloseMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CloseMenuItem.Text = "Refrescar"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Find"
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OrdersGrid
        '
        Me.OrdersGrid.ContextMenuStrip = Me.GridContextMenu
        Me.OrdersGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OrdersGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.OrdersGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.OrdersGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.OrdersGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.OrdersGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.OrdersGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.OrdersGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.OrdersGrid.Location = New System.Drawing.Point(0, 105)
        Me.OrdersGrid.MainView = Me.OrdersView
        Me.OrdersGrid.Name = "OrdersGrid"
        Me.OrdersGrid.Size = New System.Drawing.Size(992, 557)
        Me.OrdersGrid.TabIndex = 10
        Me.OrdersGrid.UseEmbeddedNavigator = True
        Me.OrdersGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OrdersView})
        '
        'OrdersView
        '
        Me.OrdersView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.OrdersView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.OrdersView.ColumnPanelRowHeight = 40
        Me.OrdersView.GridControl = Me.OrdersGrid
        Me.OrdersView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.OrdersView.IndicatorWidth = 45
        Me.OrdersView.Name = "OrdersView"
        Me.OrdersView.OptionsBehavior.AllowIncrementalSearch = True
        Me.OrdersView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.OrdersView.OptionsCustomization.AllowRowSizing = True
        Me.OrdersView.OptionsFind.AlwaysVisible = True
        Me.OrdersView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.OrdersView.OptionsView.ColumnAutoWidth = False
        Me.OrdersView.OptionsView.EnableAppearanceEvenRow = True
        Me.OrdersView.OptionsView.EnableAppearanceOddRow = True
        Me.OrdersView.OptionsView.RowAutoHeight = True
        Me.OrdersView.OptionsView.ShowAutoFilterRow = True
        Me.OrdersView.OptionsView.ShowFooter = True
        '
        'OrdersForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 682)
        Me.Controls.Add(Me.OrdersGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("OrdersForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "OrdersForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ORDENES WOOCOMERCE al MyApp"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StoreTextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.OrdersGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrdersView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents LoadOrdersItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HiddenStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewBar As DevExpress.XtraBars.Bar
    Friend WithEvents DisableEditingItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents MainSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SelectionModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents OptionsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoColumnWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FloatingBar As DevExpress.XtraBars.Bar
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents OrdersGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents OrdersView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenCheckedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectCheckItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectUncheckItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenCheckedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiSelectMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextSeparatorFour As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DetailsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LoadOrdersButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StoreSelectItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents StoreTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
