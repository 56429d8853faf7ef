Partial Public NotInheritable Class GridEditorForm9
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEditorForm9))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowStatusBarItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowGridItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PasteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowPreviewItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ZoomEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ZoomComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportXmlItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusFilterItem = New DevExpress.XtraBars.BarStaticItem()
        Me.HelpItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ShowToolbarItem = New DevExpress.XtraBars.BarCheckItem()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusUserItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusTimeItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewGroupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.FileNewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewGridMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewAutoFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewStatusMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolbarMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSortMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewColumnsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewHelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpAboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.printMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.exportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewSummaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewDetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportCsvItem = New DevExpress.XtraBars.BarButtonItem()
        Me.closeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolBar, Me.StatusBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ShowToolbarItem, Me.ShowStatusBarItem, Me.OpenItem, Me.SaveItem, Me.ShowGridItem, Me.StatusCountItem, Me.RefreshItem, Me.ReloadItem, Me.PrintItem, Me.CopyItem, Me.PasteItem, Me.ShowFilterItem, Me.ExportXmlItem, Me.ZoomEditItem, Me.StatusFilterItem, Me.ShowPreviewItem, Me.HelpItem})
        Me.BarManager1.MainMenu = Me.ToolBar
        Me.BarManager1.MaxItemId = 27
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ZoomComboBox})
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Main Menu"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 0
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowStatusBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGridItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PasteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowPreviewItem)})
        Me.ToolBar.OptionsBar.AllowQuickCustomization = False
        Me.ToolBar.OptionsBar.DrawDragBorder = False
        Me.ToolBar.OptionsBar.MultiLine = True
        Me.ToolBar.OptionsBar.UseWholeRow = True
        Me.ToolBar.Text = "Main Menu"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "New Category"
        Me.SaveItem.Id = 7
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.SaveItem.Name = "AddCategoryButton"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowStatusBarItem
        '
        Me.ShowStatusBarItem.AllowRightClickInMenu = False
        Me.ShowStatusBarItem.Caption = "Edit Category"
        Me.ShowStatusBarItem.Id = 5
        Me.ShowStatusBarItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.ShowStatusBarItem.Name = "barButtonItem1"
        Me.ShowStatusBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowGridItem
        '
        Me.ShowGridItem.Caption = "Delete Category"
        Me.ShowGridItem.Id = 8
        Me.ShowGridItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.ShowGridItem.Name = "barCheckItem1"
        Me.ShowGridItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFilterItem
        '
        Me.ShowFilterItem.Caption = "baViewPdf"
        Me.ShowFilterItem.Id = 20
        Me.ShowFilterItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ShowFilterItem.Name = "baViewPdf"
        Me.ShowFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Refresh Categories"
        Me.ReloadItem.Id = 12
        Me.ReloadItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ReloadItem.Name = "barButtonItem2"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusCountItem
        '
        Me.StatusCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusCountItem.Id = 9
        Me.StatusCountItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusCountItem.Name = "barButtonItem5"
        Me.StatusCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Refresh Categories"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Initial Image"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusCountItem.SuperTip = SuperToolTip1
        '
        'PasteItem
        '
        Me.PasteItem.Caption = "Edit Category"
        Me.PasteItem.Id = 19
        Me.PasteItem.ImageOptions.Image = ImageResources.GetBitmap123()
        Me.PasteItem.Name = "EditCategoryButton"
        Me.PasteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowPreviewItem
        '
        Me.ShowPreviewItem.BindableChecked = True
        Me.ShowPreviewItem.Caption = "ShowProducts"
        Me.ShowPreviewItem.Checked = True
        Me.ShowPreviewItem.Id = 25
        Me.ShowPreviewItem.ImageOptions.Image = ImageResources.GetBitmap0662()
        Me.ShowPreviewItem.Name = "ShowProductsButton"
        Me.ShowPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CopyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ZoomEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportXmlItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusFilterItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Product"
        Me.PrintItem.Id = 14
        Me.PrintItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.PrintItem.Name = "ProductProductButton"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Delete Category"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.PrintItem.SuperTip = SuperToolTip2
        Me.PrintItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Unproduct"
        Me.RefreshItem.Id = 11
        Me.RefreshItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.RefreshItem.Name = "UnproductProductButton"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RefreshItem.SuperTip = SuperToolTip3
        '
        'CopyItem
        '
        Me.CopyItem.Caption = "Delete Category"
        Me.CopyItem.Id = 18
        Me.CopyItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.CopyItem.Name = "DeleteCategoryButton"
        Me.CopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ZoomEditItem
        '
        Me.ZoomEditItem.Caption = "Nyelv:"
        Me.ZoomEditItem.Edit = Me.ZoomComboBox
        Me.ZoomEditItem.EditWidth = 170
        Me.ZoomEditItem.Id = 23
        Me.ZoomEditItem.Name = "BarEditItem1"
        '
        'ZoomComboBox
        '
        Me.ZoomComboBox.AutoHeight = False
        Me.ZoomComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ZoomComboBox.Name = "RepositoryItemComboBox1"
        '
        'ExportXmlItem
        '
        Me.ExportXmlItem.Caption = "Invalidate Nodes"
        Me.ExportXmlItem.Id = 22
        Me.ExportXmlItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ExportXmlItem.Name = "RefreshButton"
        Me.ExportXmlItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusFilterItem
        '
        Me.StatusFilterItem.Caption = CallerVerifier.GetString2(-1144104199)
        Me.StatusFilterItem.Id = 24
        Me.StatusFilterItem.Name = "barButtonItem9"
        '
        'HelpItem
        '
        Me.HelpItem.Caption = "Last Refresh"
        Me.HelpItem.Id = 26
        Me.HelpItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.HelpItem.Name = "baStatLastRfs"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Size = New System.Drawing.Size(1019, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 581)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Size = New System.Drawing.Size(1019, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Size = New System.Drawing.Size(0, 557)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1019, 24)
        Me.RightDock.Manager = Me.BarManager1
        Me.RightDock.Size = New System.Drawing.Size(0, 557)
        '
        'ShowToolbarItem
        '
        Me.ShowToolbarItem.Caption = "Initial Image"
        Me.ShowToolbarItem.Id = 1
        Me.ShowToolbarItem.Name = "bmiInitialImageFill"
        '
        'OpenItem
        '
        Me.OpenItem.Caption = "Refresh Categories"
        Me.OpenItem.Id = 6
        Me.OpenItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.OpenItem.Name = "bbiColumnChooser"
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusTextItem
        '
        Me.StatusTextItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusTextItem.Id = 9
        Me.StatusTextItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusTextItem.Name = "pmAction"
        Me.StatusTextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Refresh Categories"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Initial Image"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        Me.StatusTextItem.SuperTip = SuperToolTip4
        '
        'StatusUserItem
        '
        Me.StatusUserItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusUserItem.Id = 9
        Me.StatusUserItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusUserItem.Name = "pmFilterPeriod"
        Me.StatusUserItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem7.Text = "Refresh Categories"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Initial Image"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        Me.StatusUserItem.SuperTip = SuperToolTip5
        '
        'StatusTimeItem
        '
        Me.StatusTimeItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusTimeItem.Id = 9
        Me.StatusTimeItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusTimeItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.StatusTimeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem9.Text = "Refresh Categories"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Initial Image"
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        Me.StatusTimeItem.SuperTip = SuperToolTip6
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.DataGridView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(1019, 557)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ViewGroupMenuItem, Me.FileSeparator, Me.FileNewMenuItem, Me.FileOpenMenuItem, Me.EditSeparator, Me.ViewMenuItem, Me.ViewPreviewMenuItem, Me.ViewGridMenuItem, Me.ViewSummaryMenuItem, Me.ViewDetailsMenuItem, Me.closeMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(330, 258)
        '
        'FileMenuItem
        '
        Me.FileMenuItem.Image = ImageResources.LoadBitmap094()
        Me.FileMenuItem.Name = "Rebuildno"
        Me.FileMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.FileMenuItem.Text = "Unproduct"
        '
        'ViewGroupMenuItem
        '
        Me.ViewGroupMenuItem.Image = ImageResources.GetBitmap0992()
        Me.ViewGroupMenuItem.Name = "Separator18"
        Me.ViewGroupMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.ViewGroupMenuItem.Text = "Refresh Categories"
        '
        'FileSeparator
        '
        Me.FileSeparator.Name = "ToolStripSeparator10"
        Me.FileSeparator.Size = New System.Drawing.Size(326, 6)
        '
        'FileNewMenuItem
        '
        Me.FileNewMenuItem.Image = ImageResources.GetBitmap085()
        Me.FileNewMenuItem.Name = "Add"
        Me.FileNewMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.FileNewMenuItem.Text = "Add Category"
        '
        'FileOpenMenuItem
        '
        Me.FileOpenMenuItem.Image = ImageResources.GetBitmap091()
        Me.FileOpenMenuItem.Name = "Edit"
        Me.FileOpenMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.FileOpenMenuItem.Text = "Edit Category"
        '
        'EditSeparator
        '
        Me.EditSeparator.Name = "ToolStripSeparator2"
        Me.EditSeparator.Size = New System.Drawing.Size(326, 6)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Image = ImageResources.GetBitmap123()
        Me.ViewMenuItem.Name = "ToolStripMenuItem27"
        Me.ViewMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.ViewMenuItem.Text = "Edit Category"
        '
        'ViewPreviewMenuItem
        '
        Me.ViewPreviewMenuItem.Image = ImageResources.GetBitmap323()
        Me.ViewPreviewMenuItem.Name = "ShowOnTree"
        Me.ViewPreviewMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.ViewPreviewMenuItem.Text = "Show only products in category"
        '
        'ViewGridMenuItem
        '
        Me.ViewGridMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewAutoFilterMenuItem, Me.ViewStatusMenuItem, Me.ViewToolbarMenuItem, Me.ViewFilterMenuItem, Me.ViewSortMenuItem, Me.ViewColumnsMenuItem, Me.ViewHelpMenuItem, Me.menuSeparator, Me.HelpAboutMenuItem, Me.HelpMenuItem, Me.printMenuItem, Me.exportMenuItem})
        Me.ViewGridMenuItem.Image = ImageResources.GetBitmap1164()
        Me.ViewGridMenuItem.Name = "MenuExportExcel"
        Me.ViewGridMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.ViewGridMenuItem.Text = "Export to Excel"
        '
        'ViewAutoFilterMenuItem
        '
        Me.ViewAutoFilterMenuItem.Image = ImageResources.GetBitmap092()
        Me.ViewAutoFilterMenuItem.Name = CallerVerifier.GetString2(-1144677647)
        Me.ViewAutoFilterMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewAutoFilterMenuItem.Text = CallerVerifier.GetString2(-1144677742)
        '
        'ViewStatusMenuItem
        '
        Me.ViewStatusMenuItem.Image = ImageResources.GetBitmap410()
        Me.ViewStatusMenuItem.Name = CallerVerifier.GetString2(-1144677801)
        Me.ViewStatusMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewStatusMenuItem.Text = CallerVerifier.GetString2(-1144677396)
        '
        'ViewToolbarMenuItem
        '
        Me.ViewToolbarMenuItem.Image = ImageResources.GetBitmap410()
        Me.ViewToolbarMenuItem.Name = CallerVerifier.GetString2(-1144677415)
        Me.ViewToolbarMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewToolbarMenuItem.Text = CallerVerifier.GetString2(-1144677482)
        '
        'ViewFilterMenuItem
        '
        Me.ViewFilterMenuItem.Image = ImageResources.GetBitmap410()
        Me.ViewFilterMenuItem.Name = CallerVerifier.GetString2(-1144677565)
        Me.ViewFilterMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewFilterMenuItem.Text = CallerVerifier.GetString2(-1144677144)
        '
        'ViewSortMenuItem
        '
        Me.ViewSortMenuItem.Image = ImageResources.GetBitmap410()
        Me.ViewSortMenuItem.Name = CallerVerifier.GetString2(-1144677163)
        Me.ViewSortMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewSortMenuItem.Text = CallerVerifier.GetString2(-1144677278)
        '
        'ViewColumnsMenuItem
        '
        Me.ViewColumnsMenuItem.Image = ImageResources.GetBitmap410()
        Me.ViewColumnsMenuItem.Name = CallerVerifier.GetString2(-1144677281)
        Me.ViewColumnsMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewColumnsMenuItem.Text = CallerVerifier.GetString2(-1144677356)
        '
        'ViewHelpMenuItem
        '
        Me.ViewHelpMenuItem.Image = ImageResources.GetBitmap203()
        Me.ViewHelpMenuItem.Name = CallerVerifier.GetString2(-1144676927)
        Me.ViewHelpMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.ViewHelpMenuItem.Text = CallerVerifier.GetString2(-1144676968)
        '
        'menuSeparator
        '
        Me.menuSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.menuSeparator.Size = New System.Drawing.Size(266, 6)
        '
        'HelpAboutMenuItem
        '
        Me.HelpAboutMenuItem.Image = ImageResources.GetBitmap410()
        Me.HelpAboutMenuItem.Name = CallerVerifier.GetString2(-1144677001)
        Me.HelpAboutMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.HelpAboutMenuItem.Text = CallerVerifier.GetString2(-1144677068)
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = ImageResources.GetBitmap410()
        Me.HelpMenuItem.Name = CallerVerifier.GetString2(-1144676631)
        Me.HelpMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.HelpMenuItem.Text = CallerVerifier.GetString2(-1144676690)
        '
        'printMenuItem
        '
        Me.printMenuItem.Image = ImageResources.GetBitmap410()
        Me.printMenuItem.Name = CallerVerifier.GetString2(-1144676733)
        Me.printMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.printMenuItem.Text = CallerVerifier.GetString2(-1144676770)
        '
        'exportMenuItem
        '
        Me.exportMenuItem.Image = ImageResources.LoadBitmap080()
        Me.exportMenuItem.Name = CallerVerifier.GetString2(-1144676855)
        Me.exportMenuItem.Size = New System.Drawing.Size(269, 22)
        Me.exportMenuItem.Text = CallerVerifier.GetString2(-1144676398)
        '
        'ViewSummaryMenuItem
        '
        Me.ViewSummaryMenuItem.Image = ImageResources.BitmapResource008()
        Me.ViewSummaryMenuItem.Name = "MenuExportCsv"
        Me.ViewSummaryMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.ViewSummaryMenuItem.Text = "Delete Category"
        '
        'ViewDetailsMenuItem
        '
        Me.ViewDetailsMenuItem.Image = ImageResources.BitmapResource008()
        Me.ViewDetailsMenuItem.Name = "mnuColumnChooser"
        Me.ViewDetailsMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.ViewDetailsMenuItem.Text = "Column Chooser"
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataGridView.ColumnPanelRowHeight = 45
        Me.DataGridView.GridControl = Me.DataGrid
        Me.DataGridView.IndicatorWidth = 45
        Me.DataGridView.Name = "GridView1"
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsSelection.EnableAppearanceHideSelection = False
        Me.DataGridView.OptionsSelection.MultiSelect = True
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'ExportCsvItem
        '
        Me.ExportCsvItem.Caption = "Refresh Categories"
        Me.ExportCsvItem.Id = 6
        Me.ExportCsvItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ExportCsvItem.Name = "Refresh1"
        Me.ExportCsvItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'closeMenuItem
        '
        Me.closeMenuItem.Image = ImageResources.BitmapResource024()
        Me.closeMenuItem.Name = "baExportImage"
        Me.closeMenuItem.Size = New System.Drawing.Size(329, 22)
        Me.closeMenuItem.Text = "Export to image"
        '
        'GridEditorForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1019, 607)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "frmWooCategory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Categories"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
