<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerForm))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.FileMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ReportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearSelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterBar = New DevExpress.XtraBars.Bar()
        Me.LoadCustomersItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenSummaryItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.RowNumberItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SpacerItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextFilterItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeselectItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextApplyItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextResetItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextCheckAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CustomerGrid = New DevExpress.XtraGrid.GridControl()
        Me.CustomerView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.CustomerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.ToolBar, Me.FilterBar, Me.ActionBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RowNumberItem, Me.FindPanelItem, Me.RefreshItem, Me.AutoFilterItem, Me.ExportItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.FileMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ViewMenu, Me.ReportItem, Me.ClearSelectionItem, Me.ColumnAutoWidthItem, Me.SelectionStatusItem, Me.RowCountItem, Me.SaveItem, Me.CheckAllItem, Me.UncheckAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem, Me.OpenSummaryItem, Me.SpacerItem, Me.LoadCustomersItem, Me.ReloadItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 41
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.StatusComboBox})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'FileMenu
        '
        Me.FileMenu.Caption = "PLIK"
        Me.FileMenu.Id = 20
        Me.FileMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.FileMenu.Name = "FileMenu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "NARZĘDZIA"
        Me.ViewMenu.Id = 23
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearSelectionItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'ReportItem
        '
        Me.ReportItem.Caption = "Ukryj kolumny"
        Me.ReportItem.Id = 24
        Me.ReportItem.Name = "ReportItem"
        '
        'ClearSelectionItem
        '
        Me.ClearSelectionItem.Caption = "Pokaż kolumny"
        Me.ClearSelectionItem.Id = 25
        Me.ClearSelectionItem.Name = "ClearSelectionItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Zaznaczanie wielu wierszy"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 2"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 2"
        Me.StatusBar.Visible = False
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Narzędzia"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.ToolBar.Text = "Narzędzia"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Przeładuj"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
        Me.RefreshItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RefreshItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Zaznaczanie wierszy"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = CType(ImageResources.GetBitmap021(), System.Drawing.Image)
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Filtry"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = CType(ImageResources.BitmapResource058(), System.Drawing.Image)
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Wiersz filtra"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = CType(ImageResources.BitmapResource068(), System.Drawing.Image)
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Filtry kolumn"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = CType(ImageResources.BitmapResource074(), System.Drawing.Image)
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Wiersze na grupy"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = CType(ImageResources.BitmapResource032(), System.Drawing.Image)
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "NARZĘDZIA"
        Me.ExportItem.Id = 12
        Me.ExportItem.ImageOptions.Image = CType(ImageResources.GetBitmap0682(), System.Drawing.Image)
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Auto szerokość kolumn"
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = CType(ImageResources.GetBitmap0702(), System.Drawing.Image)
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterBar
        '
        Me.FilterBar.BarName = "Custom 3"
        Me.FilterBar.DockCol = 0
        Me.FilterBar.DockRow = 3
        Me.FilterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FilterBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.FilterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LoadCustomersItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionStatusItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenSummaryItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem)})
        Me.FilterBar.OptionsBar.AllowQuickCustomization = False
        Me.FilterBar.Text = "Zaznaczenie"
        '
        'LoadCustomersItem
        '
        Me.LoadCustomersItem.Caption = "Wczytaj klientów"
        Me.LoadCustomersItem.Id = 39
        Me.LoadCustomersItem.ImageOptions.Image = CType(ImageResources.LoadBitmap120(), System.Drawing.Image)
        Me.LoadCustomersItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LoadCustomersItem.ItemAppearance.Normal.Options.UseFont = True
        Me.LoadCustomersItem.Name = "LoadCustomersItem"
        Me.LoadCustomersItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionStatusItem
        '
        Me.SelectionStatusItem.Caption = "Zaznaczono:"
        Me.SelectionStatusItem.Id = 30
        Me.SelectionStatusItem.Name = "SelectionStatusItem"
        '
        'RowCountItem
        '
        Me.RowCountItem.Caption = "Zaznaczono 0 wierszy"
        Me.RowCountItem.Id = 31
        Me.RowCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.RowCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RowCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RowCountItem.Name = "RowCountItem"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Lista zaznaczonych"
        Me.SaveItem.Id = 32
        Me.SaveItem.ImageOptions.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.SaveItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenSummaryItem
        '
        Me.OpenSummaryItem.Caption = "Otwórz dane w tym układzie"
        Me.OpenSummaryItem.Id = 37
        Me.OpenSummaryItem.Name = "OpenSummaryItem"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "ReloadItem"
        Me.ReloadItem.Id = 40
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ActionBar
        '
        Me.ActionBar.BarName = "Custom 4"
        Me.ActionBar.DockCol = 0
        Me.ActionBar.DockRow = 2
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckSelectedItem)})
        Me.ActionBar.Text = "Custom 4"
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = "Zaznacz wszystkie"
        Me.CheckAllItem.Id = 33
        Me.CheckAllItem.ImageOptions.Image = CType(ImageResources.GetBitmap133(), System.Drawing.Image)
        Me.CheckAllItem.Name = "CheckAllItem"
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = "Odznacz wszystkie"
        Me.UncheckAllItem.Id = 34
        Me.UncheckAllItem.ImageOptions.Image = CType(ImageResources.BitmapResource027(), System.Drawing.Image)
        Me.UncheckAllItem.Name = "UncheckAllItem"
        Me.UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckSelectedItem
        '
        Me.CheckSelectedItem.Caption = "Zaznacz wybrane"
        Me.CheckSelectedItem.Id = 35
        Me.CheckSelectedItem.ImageOptions.Image = CType(ImageResources.GetBitmap1123(), System.Drawing.Image)
        Me.CheckSelectedItem.Name = "CheckSelectedItem"
        Me.CheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckSelectedItem
        '
        Me.UncheckSelectedItem.Caption = "Odznacz wybrane"
        Me.UncheckSelectedItem.Id = 36
        Me.UncheckSelectedItem.ImageOptions.Image = CType(ImageResources.BitmapResource027(), System.Drawing.Image)
        Me.UncheckSelectedItem.Name = "UncheckSelectedItem"
        Me.UncheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(930, 105)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(930, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 557)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(930, 105)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 557)
        '
        'RowNumberItem
        '
        Me.RowNumberItem.Caption = "Numery wierszy"
        Me.RowNumberItem.Id = 1
        Me.RowNumberItem.Name = "RowNumberItem"
        '
        'SpacerItem
        '
        Me.SpacerItem.Caption = "Kolumny"
        Me.SpacerItem.Id = 38
        Me.SpacerItem.Name = "SpacerItem"
        '
        'StatusComboBox
        '
        Me.StatusComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.StatusComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StatusComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusComboBox.Name = "StatusComboBox"
        Me.StatusComboBox.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem, Me.MenuSeparator3, Me.CopyMenuItem, Me.ContextFilterItem, Me.ContextSeparator1, Me.ContextSelectAllItem, Me.ContextDeselectItem, Me.ContextOpenItem, Me.ContextSeparator2, Me.ContextApplyItem, Me.ContextResetItem, Me.MenuSeparator4, Me.ContextCheckAllItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(226, 248)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.ExportMenuItem.Text = "Otwórz zaznaczone"
        '
        'MenuSeparator3
        '
        Me.MenuSeparator3.Name = "MenuSeparator3"
        Me.MenuSeparator3.Size = New System.Drawing.Size(222, 6)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(225, 22)
        Me.CopyMenuItem.Text = "Otwórz klienta"
        '
        'ContextFilterItem
        '
        Me.ContextFilterItem.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.ContextFilterItem.Name = "ContextFilterItem"
        Me.ContextFilterItem.Size = New System.Drawing.Size(225, 22)
        Me.ContextFilterItem.Text = "Pokaż zamówienia klienta"
        '
        'ContextSeparator1
        '
        Me.ContextSeparator1.Name = "ContextSeparator1"
        Me.ContextSeparator1.Size = New System.Drawing.Size(222, 6)
        '
        'ContextSelectAllItem
        '
        Me.ContextSelectAllItem.Image = CType(ImageResources.GetBitmap133(), System.Drawing.Image)
        Me.ContextSelectAllItem.Name = "ContextSelectAllItem"
        Me.ContextSelectAllItem.Size = New System.Drawing.Size(225, 22)
        Me.ContextSelectAllItem.Text = "Zaznacz wszystkie"
        '
        'ContextDeselectItem
        '
        Me.ContextDeselectItem.Name = "ContextDeselectItem"
        Me.ContextDeselectItem.Size = New System.Drawing.Size(225, 22)
        Me.ContextDeselectItem.Text = "Odznacz wszystkie"
        '
        'ContextOpenItem
        '
        Me.ContextOpenItem.Name = "ContextOpenItem"
        Me.ContextOpenItem.Size = New System.Drawing.Size(225, 22)
        Me.ContextOpenItem.Text = "Pokaż tylko wysłane"
        '
        'ContextSeparator2
        '
        Me.ContextSeparator2.Name = "ContextSeparator2"
        Me.ContextSeparator2.Size = New System.Drawing.Size(222, 6)
        '
        'ContextApplyItem
        '
        Me.ContextApplyItem.Image = CType(ImageResources.GetBitmap1123(), System.Drawing.Image)
        Me.ContextApplyItem.Name = "ContextApplyItem"
        Me.ContextApplyItem.Size = New System.Drawing.Size(225, 22)
        Me.ContextApplyItem.Text = "Zaznacz wybrane"
        '
        'ContextResetItem
        '
        Me.ContextResetItem.Name = "ContextResetItem"
        Me.ContextResetItem.Size = New System.Drawing.Size(225, 22)
        Me.ContextResetItem.Text = "Odznacz wybrane"
        '
        'MenuSeparator4
        '
        Me.MenuSeparator4.Name = "MenuSeparator4"
        Me.MenuSeparator4.Size = New System.Drawing.Size(222, 6)
        '
        'ContextCheckAllItem
        '
        Me.ContextCheckAllItem.Image = CType(ImageResources.GetBitmap0142(), System.Drawing.Image)
        Me.ContextCheckAllItem.Name = "ContextCheckAllItem"
        Me.ContextCheckAllItem.Size = New System.Drawing.Size(225, 22)
        Me.ContextCheckAllItem.Text = "Zamknij"
        '
        'ContextRefreshItem
        '
        Me.ContextRefreshItem.Caption = "Przeładuj"
        Me.ContextRefreshItem.Id = 7
        Me.ContextRefreshItem.ImageOptions.Image = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
        Me.ContextRefreshItem.Name = "ContextRefreshItem"
        Me.ContextRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CustomerGrid
        '
        Me.CustomerGrid.ContextMenuStrip = Me.GridContextMenu
        Me.CustomerGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CustomerGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.CustomerGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.CustomerGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.CustomerGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.CustomerGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.CustomerGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.CustomerGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.CustomerGrid.Location = New System.Drawing.Point(0, 0)
        Me.CustomerGrid.MainView = Me.CustomerView
        Me.CustomerGrid.Name = "CustomerGrid"
        Me.CustomerGrid.Size = New System.Drawing.Size(930, 557)
        Me.CustomerGrid.TabIndex = 10
        Me.CustomerGrid.UseEmbeddedNavigator = True
        Me.CustomerGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CustomerView})
        '
        'CustomerView
        '
        Me.CustomerView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.CustomerView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.CustomerView.ColumnPanelRowHeight = 40
        Me.CustomerView.GridControl = Me.CustomerGrid
        Me.CustomerView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.CustomerView.IndicatorWidth = 45
        Me.CustomerView.Name = "CustomerView"
        Me.CustomerView.OptionsBehavior.AllowIncrementalSearch = True
        Me.CustomerView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.CustomerView.OptionsCustomization.AllowRowSizing = True
        Me.CustomerView.OptionsFind.AlwaysVisible = True
        Me.CustomerView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CustomerView.OptionsView.ColumnAutoWidth = False
        Me.CustomerView.OptionsView.EnableAppearanceEvenRow = True
        Me.CustomerView.OptionsView.EnableAppearanceOddRow = True
        Me.CustomerView.OptionsView.RowAutoHeight = True
        Me.CustomerView.OptionsView.ShowAutoFilterRow = True
        Me.CustomerView.OptionsView.ShowFooter = True
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.CustomerGrid
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 105)
        Me.GridSplitContainer.Name = "GridSplitContainer"
        Me.GridSplitContainer.Panel1.Controls.Add(Me.CustomerGrid)
        Me.GridSplitContainer.Size = New System.Drawing.Size(930, 557)
        Me.GridSplitContainer.TabIndex = 15
        '
        'CustomerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(930, 682)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "CustomerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zarządzanie klientami"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.CustomerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RowNumberItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StatusComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents FileMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ReportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearSelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextCheckAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectionStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CustomerGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents CustomerView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextSelectAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeselectItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextApplyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextResetItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenSummaryItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SpacerItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextFilterItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadCustomersItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
