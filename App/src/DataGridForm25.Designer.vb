<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DataGridForm25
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm25))
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBarAccessor = New DevExpress.XtraBars.Bar()
        Me.BarSubItem3 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem9 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem31 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem54 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem23 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarSubItem5 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem12 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItem55 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem56 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem7 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem8 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem10 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem13 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem14 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItemJsonView = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DisableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableDetailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnableAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.gridSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridSplitContainer1.Panel1.SuspendLayout()
        CType(Me.gridSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridSplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBarAccessor, Me.BarSubItem5, Me.BarSubItem4})
        Me.ToolbarManager.DockControls.Add(Me.BarDockControl1)
        Me.ToolbarManager.DockControls.Add(Me.BarDockControl2)
        Me.ToolbarManager.DockControls.Add(Me.BarDockControl3)
        Me.ToolbarManager.DockControls.Add(Me.BarDockControl4)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItemJsonView, Me.BarCheckItem1, Me.BarButtonItem1, Me.BarSubItem2, Me.BarCheckItem8, Me.BarStaticItem2, Me.BarButtonItem12, Me.BarCheckItem10, Me.BarButtonItem6, Me.BarEditItem1, Me.BarButtonItem2, Me.BarSubItem3, Me.BarCheckItem7, Me.BarCheckItem23, Me.BarSubItem9, Me.BarButtonItem31, Me.BarButtonItem54, Me.BarCheckItem13, Me.BarCheckItem14, Me.BarSubItem12, Me.BarButtonItem55, Me.BarButtonItem56, Me.BarButtonItem9, Me.BarButtonItem14})
        Me.ToolbarManager.MainMenu = Me.MainBarAccessor
        Me.ToolbarManager.MaxItemId = 33
        Me.ToolbarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox3})
        Me.ToolbarManager.StatusBar = Me.BarSubItem5
        '
        'MainBarAccessor
        '
        Me.MainBarAccessor.BarName = "Main menu"
        Me.MainBarAccessor.DockCol = 0
        Me.MainBarAccessor.DockRow = 0
        Me.MainBarAccessor.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBarAccessor.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem3)})
        Me.MainBarAccessor.OptionsBar.AllowQuickCustomization = False
        Me.MainBarAccessor.OptionsBar.DrawDragBorder = False
        Me.MainBarAccessor.OptionsBar.MultiLine = True
        Me.MainBarAccessor.OptionsBar.UseWholeRow = True
        Me.MainBarAccessor.Text = "Main menu"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "File"
        Me.BarSubItem3.Id = 20
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem9), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem23)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'BarSubItem9
        '
        Me.BarSubItem9.Caption = "Export To"
        Me.BarSubItem9.Id = 23
        Me.BarSubItem9.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem31), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem54)})
        Me.BarSubItem9.Name = "BarSubItem9"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "Table Excel"
        Me.BarButtonItem31.Id = 24
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'BarButtonItem54
        '
        Me.BarButtonItem54.Caption = "Excel Xml"
        Me.BarButtonItem54.Id = 25
        Me.BarButtonItem54.Name = "BarButtonItem54"
        '
        'BarCheckItem23
        '
        Me.BarCheckItem23.BindableChecked = True
        Me.BarCheckItem23.Caption = "Align"
        Me.BarCheckItem23.Checked = True
        Me.BarCheckItem23.Id = 22
        Me.BarCheckItem23.Name = "BarCheckItem23"
        '
        'BarSubItem5
        '
        Me.BarSubItem5.BarName = "Main status bar"
        Me.BarSubItem5.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarSubItem5.DockCol = 0
        Me.BarSubItem5.DockRow = 0
        Me.BarSubItem5.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarSubItem5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem14, True)})
        Me.BarSubItem5.OptionsBar.AllowQuickCustomization = False
        Me.BarSubItem5.OptionsBar.DrawDragBorder = False
        Me.BarSubItem5.OptionsBar.UseWholeRow = True
        Me.BarSubItem5.Text = "Main status bar"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Refresh"
        Me.BarButtonItem1.Id = 6
        Me.BarButtonItem1.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Search"
        Me.BarEditItem1.Edit = Me.RepositoryItemComboBox3
        Me.BarEditItem1.EditWidth = 170
        Me.BarEditItem1.Id = 17
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemComboBox3
        '
        Me.RepositoryItemComboBox3.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox3.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox3.Name = "RepositoryItemComboBox3"
        Me.RepositoryItemComboBox3.ValidateOnEnterKey = True
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "End Filter"
        Me.BarButtonItem2.Id = 18
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = CallerVerifier.GetString2(-1144678332)
        Me.BarButtonItem14.Id = 32
        Me.BarButtonItem14.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.BarButtonItem14.Name = "BarButtonItem14"
        Me.BarButtonItem14.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItem4
        '
        Me.BarSubItem4.BarName = "Second menu"
        Me.BarSubItem4.DockCol = 0
        Me.BarSubItem4.DockRow = 1
        Me.BarSubItem4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem12), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem7, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem12, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem14)})
        Me.BarSubItem4.Text = "Second menu"
        '
        'BarSubItem12
        '
        Me.BarSubItem12.Caption = "Layout"
        Me.BarSubItem12.Id = 28
        Me.BarSubItem12.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.BarSubItem12.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem55), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem56), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem9)})
        Me.BarSubItem12.Name = "BarSubItem12"
        Me.BarSubItem12.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem55
        '
        Me.BarButtonItem55.Caption = "Open Layout"
        Me.BarButtonItem55.Id = 29
        Me.BarButtonItem55.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.BarButtonItem55.Name = "BarButtonItem55"
        Me.BarButtonItem55.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem56
        '
        Me.BarButtonItem56.Caption = "Save Layout"
        Me.BarButtonItem56.Id = 30
        Me.BarButtonItem56.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.BarButtonItem56.Name = "BarButtonItem56"
        Me.BarButtonItem56.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Reset Layout"
        Me.BarButtonItem9.Id = 31
        Me.BarButtonItem9.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BarButtonItem9.Name = "BarButtonItem9"
        Me.BarButtonItem9.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Refresh"
        Me.BarSubItem2.Id = 7
        Me.BarSubItem2.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem7
        '
        Me.BarCheckItem7.BindableChecked = True
        Me.BarCheckItem7.Caption = "Apply Filter"
        Me.BarCheckItem7.Checked = True
        Me.BarCheckItem7.Id = 21
        Me.BarCheckItem7.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.BarCheckItem7.Name = "BarCheckItem7"
        Me.BarCheckItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.AllowRightClickInMenu = False
        Me.BarCheckItem1.Caption = "Find Panel"
        Me.BarCheckItem1.Id = 5
        Me.BarCheckItem1.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem8
        '
        Me.BarCheckItem8.Caption = "AutoFilter Row"
        Me.BarCheckItem8.Id = 8
        Me.BarCheckItem8.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BarCheckItem8.Name = "BarCheckItem8"
        Me.BarCheckItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Filter Editor"
        Me.BarButtonItem6.Id = 16
        Me.BarButtonItem6.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem10
        '
        Me.BarCheckItem10.Caption = "Group Panel"
        Me.BarCheckItem10.Id = 14
        Me.BarCheckItem10.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.BarCheckItem10.Name = "BarCheckItem10"
        Me.BarCheckItem10.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Export To"
        Me.BarButtonItem12.Id = 12
        Me.BarButtonItem12.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.BarButtonItem12.Name = "BarButtonItem12"
        Me.BarButtonItem12.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem13
        '
        Me.BarCheckItem13.Caption = "Best Fit"
        Me.BarCheckItem13.Id = 26
        Me.BarCheckItem13.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.BarCheckItem13.Name = "BarCheckItem13"
        Me.BarCheckItem13.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem14
        '
        Me.BarCheckItem14.Caption = "Footer"
        Me.BarCheckItem14.Id = 27
        Me.BarCheckItem14.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.BarCheckItem14.Name = "BarCheckItem14"
        Me.BarCheckItem14.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.ToolbarManager
        Me.BarDockControl1.Size = New System.Drawing.Size(870, 53)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 567)
        Me.BarDockControl2.Manager = Me.ToolbarManager
        Me.BarDockControl2.Size = New System.Drawing.Size(870, 26)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 53)
        Me.BarDockControl3.Manager = Me.ToolbarManager
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 514)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(870, 53)
        Me.BarDockControl4.Manager = Me.ToolbarManager
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 514)
        '
        'BarCheckItemJsonView
        '
        Me.BarCheckItemJsonView.Caption = "Disable"
        Me.BarCheckItemJsonView.Id = 1
        Me.BarCheckItemJsonView.Name = "BarCheckItemJsonView"
        '
        'GridControl2
        '
        Me.GridControl2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl2.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.GridView1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(870, 514)
        Me.GridControl2.TabIndex = 4
        Me.GridControl2.UseEmbeddedNavigator = True
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DisableToolStripMenuItem, Me.DisableDetailToolStripMenuItem, Me.EnableAllToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(141, 70)
        '
        'DisableToolStripMenuItem
        '
        Me.DisableToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.DisableToolStripMenuItem.Name = "DisableToolStripMenuItem"
        Me.DisableToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DisableToolStripMenuItem.Text = "Disable"
        '
        'DisableDetailToolStripMenuItem
        '
        Me.DisableDetailToolStripMenuItem.Image = ImageResources.BitmapResource024()
        Me.DisableDetailToolStripMenuItem.Name = "DisableDetailToolStripMenuItem"
        Me.DisableDetailToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DisableDetailToolStripMenuItem.Text = "Disable Detail"
        '
        'EnableAllToolStripMenuItem
        '
        Me.EnableAllToolStripMenuItem.Image = ImageResources.BitmapResource008()
        Me.EnableAllToolStripMenuItem.Name = "EnableAllToolStripMenuItem"
        Me.EnableAllToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.EnableAllToolStripMenuItem.Text = "Enable All"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.GridControl = Me.GridControl2
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.[ReadOnly] = True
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
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Refresh"
        Me.BarButtonItem10.Id = 7
        Me.BarButtonItem10.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem10.Name = "BarButtonItem10"
        Me.BarButtonItem10.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'gridSplitContainer1
        '
        Me.gridSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSplitContainer1.Grid = Me.GridControl2
        Me.gridSplitContainer1.Location = New System.Drawing.Point(0, 53)
        Me.gridSplitContainer1.Name = "gridSplitContainer1"
        '
        'gridSplitContainer1.Panel1
        '
        Me.gridSplitContainer1.Panel1.Controls.Add(Me.GridControl2)
        Me.gridSplitContainer1.Size = New System.Drawing.Size(870, 514)
        Me.gridSplitContainer1.TabIndex = 9
        '
        'DataGridForm25
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.gridSplitContainer1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("atr.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "DataGridForm25"
        Me.Text = "C A S H B A C K     C A T A L O G"
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridSplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.gridSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridSplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBarAccessor As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem8 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarSubItem5 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckItemJsonView As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem10 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarCheckItem7 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem9 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem54 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem23 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem13 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItem14 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DisableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableDetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnableAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarSubItem12 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem56 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
End Class
