<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridListForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridListForm))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarMenu = New DevExpress.XtraBars.Bar()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.BarLayout = New DevExpress.XtraBars.BarCheckItem()
        Me.BarMenu2 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.btn_search = New DevExpress.XtraBars.BarButtonItem()
        Me.cb_search = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btn_tambah = New DevExpress.XtraBars.BarButtonItem()
        Me.bar_refresh = New DevExpress.XtraBars.Bar()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem1_Copy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem2_no_1 = New DevExpress.XtraBars.BarCheckItem()
        Me.SearchControl = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem3_no_1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem4 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem5 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMnuExpandAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.CtxMnuCollapseAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CtxMnuSetFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMenu, Me.BarMenu2, Me.bar_refresh})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem1, Me.SearchControl, Me.btn_search, Me.BarSubItem1_Copy, Me.BarCheckItem3_no_1, Me.BarStaticItem2, Me.BarButtonItem5, Me.BarCheckItem4, Me.BarButtonItem4, Me.cb_search, Me.btn_tambah, Me.BarSubItem2, Me.BarCheckItem2_no_1, Me.BarLayout, Me.BarSubItem1, Me.BarButtonPrint, Me.BarButtonPrintPreview, Me.BarCheckItem3, Me.BarCheckItem5, Me.BarSubItem4, Me.BarButtonItem2, Me.BarButtonItem1, Me.BarButtonItem3})
        Me.BarManager1.MainMenu = Me.BarMenu
        Me.BarManager1.MaxItemId = 32
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.BarManager1.StatusBar = Me.BarMenu2
        '
        'BarMenu
        '
        Me.BarMenu.BarName = "Main Menu"
        Me.BarMenu.DockCol = 0
        Me.BarMenu.DockRow = 0
        Me.BarMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2)})
        Me.BarMenu.OptionsBar.AllowQuickCustomization = False
        Me.BarMenu.OptionsBar.DrawDragBorder = False
        Me.BarMenu.OptionsBar.MultiLine = True
        Me.BarMenu.OptionsBar.UseWholeRow = True
        Me.BarMenu.Text = "Main Menu"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Options"
        Me.BarSubItem2.Id = 20
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLayout)})
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Grid Layout"
        Me.BarSubItem1.Id = 23
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrintPreview)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarButtonPrint
        '
        Me.BarButtonPrint.Caption = "Print"
        Me.BarButtonPrint.Id = 24
        Me.BarButtonPrint.Name = "BarButtonPrint"
        '
        'BarButtonPrintPreview
        '
        Me.BarButtonPrintPreview.Caption = "Print Preview"
        Me.BarButtonPrintPreview.Id = 25
        Me.BarButtonPrintPreview.Name = "BarButtonPrintPreview"
        '
        'BarLayout
        '
        Me.BarLayout.BindableChecked = True
        Me.BarLayout.Caption = "Multi Select Row"
        Me.BarLayout.Checked = True
        Me.BarLayout.Id = 22
        Me.BarLayout.Name = "BarLayout"
        '
        'BarMenu2
        '
        Me.BarMenu2.BarName = "StatusBar"
        Me.BarMenu2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarMenu2.DockCol = 0
        Me.BarMenu2.DockRow = 0
        Me.BarMenu2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.btn_search), New DevExpress.XtraBars.LinkPersistInfo(Me.cb_search, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btn_tambah)})
        Me.BarMenu2.OptionsBar.AllowQuickCustomization = False
        Me.BarMenu2.OptionsBar.DrawDragBorder = False
        Me.BarMenu2.OptionsBar.UseWholeRow = True
        Me.BarMenu2.Text = "StatusBar"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btn_search
        '
        Me.btn_search.Caption = "Cari"
        Me.btn_search.Id = 6
        Me.btn_search.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.btn_search.Name = "btn_search"
        Me.btn_search.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'cb_search
        '
        Me.cb_search.Caption = "BarEditItem1"
        Me.cb_search.Edit = Me.RepositoryItemComboBox1
        Me.cb_search.EditWidth = 170
        Me.cb_search.Id = 17
        Me.cb_search.Name = "cb_search"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'btn_tambah
        '
        Me.btn_tambah.Caption = "Reset"
        Me.btn_tambah.Id = 18
        Me.btn_tambah.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.btn_tambah.Name = "btn_tambah"
        Me.btn_tambah.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bar_refresh
        '
        Me.bar_refresh.BarName = "Main menu"
        Me.bar_refresh.DockCol = 0
        Me.bar_refresh.DockRow = 1
        Me.bar_refresh.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar_refresh.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1_Copy), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem2_no_1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchControl, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem3_no_1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem5)})
        Me.bar_refresh.Text = "Main menu"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Group"
        Me.BarSubItem4.Id = 28
        Me.BarSubItem4.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem3)})
        Me.BarSubItem4.Name = "BarSubItem4"
        Me.BarSubItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Group"
        Me.BarButtonItem2.Id = 29
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "UnGroup"
        Me.BarButtonItem1.Id = 30
        Me.BarButtonItem1.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "reset"
        Me.BarButtonItem3.Id = 31
        Me.BarButtonItem3.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItem1_Copy
        '
        Me.BarSubItem1_Copy.Caption = "Print"
        Me.BarSubItem1_Copy.Id = 7
        Me.BarSubItem1_Copy.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarSubItem1_Copy.Name = "BarSubItem1_Copy"
        Me.BarSubItem1_Copy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem2_no_1
        '
        Me.BarCheckItem2_no_1.BindableChecked = True
        Me.BarCheckItem2_no_1.Caption = "Multi Select Row"
        Me.BarCheckItem2_no_1.Checked = True
        Me.BarCheckItem2_no_1.Id = 21
        Me.BarCheckItem2_no_1.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.BarCheckItem2_no_1.Name = "BarCheckItem2_no_1"
        Me.BarCheckItem2_no_1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchControl
        '
        Me.SearchControl.AllowRightClickInMenu = False
        Me.SearchControl.Caption = "Find&Replace"
        Me.SearchControl.Id = 5
        Me.SearchControl.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.SearchControl.Name = "SearchControl"
        Me.SearchControl.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem3_no_1
        '
        Me.BarCheckItem3_no_1.Caption = "Multi Select Row"
        Me.BarCheckItem3_no_1.Id = 8
        Me.BarCheckItem3_no_1.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BarCheckItem3_no_1.Name = "BarCheckItem3_no_1"
        Me.BarCheckItem3_no_1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Filter Editor"
        Me.BarButtonItem4.Id = 16
        Me.BarButtonItem4.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem4
        '
        Me.BarCheckItem4.Caption = "Expand All"
        Me.BarCheckItem4.Id = 14
        Me.BarCheckItem4.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.BarCheckItem4.Name = "BarCheckItem4"
        Me.BarCheckItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Grid Layout"
        Me.BarButtonItem5.Id = 12
        Me.BarButtonItem5.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem3
        '
        Me.BarCheckItem3.Caption = "Best Fit Columns"
        Me.BarCheckItem3.Id = 26
        Me.BarCheckItem3.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.BarCheckItem3.Name = "BarCheckItem3"
        Me.BarCheckItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem5
        '
        Me.BarCheckItem5.Caption = "FooterView"
        Me.BarCheckItem5.Id = 27
        Me.BarCheckItem5.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.BarCheckItem5.Name = "BarCheckItem5"
        Me.BarCheckItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(870, 53)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 567)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(870, 26)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 53)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 514)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(870, 53)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 514)
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "Header"
        Me.BarCheckItem1.Id = 1
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(870, 514)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemRefresh, Me.CtxMnuExpandAll, Me.CtxMnuCollapseAll, Me.ToolStripSeparator1, Me.CtxMnuSetFilter})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 98)
        '
        'MenuItemRefresh
        '
        Me.MenuItemRefresh.Image = ImageResources.GetBitmap303()
        Me.MenuItemRefresh.Name = "MenuItemRefresh"
        Me.MenuItemRefresh.Size = New System.Drawing.Size(177, 22)
        Me.MenuItemRefresh.Text = "Group"
        '
        'CtxMnuExpandAll
        '
        Me.CtxMnuExpandAll.Image = ImageResources.BitmapResource024()
        Me.CtxMnuExpandAll.Name = "CtxMnuExpandAll"
        Me.CtxMnuExpandAll.Size = New System.Drawing.Size(177, 22)
        Me.CtxMnuExpandAll.Text = "UnGroup"
        '
        'CtxMnuCollapseAll
        '
        Me.CtxMnuCollapseAll.Image = ImageResources.BitmapResource008()
        Me.CtxMnuCollapseAll.Name = "CtxMnuCollapseAll"
        Me.CtxMnuCollapseAll.Size = New System.Drawing.Size(177, 22)
        Me.CtxMnuCollapseAll.Text = "reset"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(174, 6)
        '
        'CtxMnuSetFilter
        '
        Me.CtxMnuSetFilter.Image = ImageResources.GetBitmap673()
        Me.CtxMnuSetFilter.Name = "CtxMnuSetFilter"
        Me.CtxMnuSetFilter.Size = New System.Drawing.Size(177, 22)
        Me.CtxMnuSetFilter.Text = "Filter Editor"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView1.OptionsMenu.ShowFooterItem = True
        Me.GridView1.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Print"
        Me.BarEditItem1.Id = 7
        Me.BarEditItem1.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarEditItem1.Name = "BarEditItem1"
        Me.BarEditItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer1
        '
        Me.GridSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer1.Grid = Me.GridControl1
        Me.GridSplitContainer1.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer1.Name = "GridSplitContainer1"
        Me.GridSplitContainer1.Panel1.Controls.Add(Me.GridControl1)
        Me.GridSplitContainer1.Size = New System.Drawing.Size(870, 514)
        Me.GridSplitContainer1.TabIndex = 9
        '
        'GridListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.GridSplitContainer1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "GridListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GridListForm"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btn_search As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1_Copy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchControl As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem3_no_1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarMenu2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bar_refresh As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem4 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cb_search As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btn_tambah As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItem2_no_1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLayout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem5 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxMnuExpandAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CtxMnuCollapseAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CtxMnuSetFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
End Class
