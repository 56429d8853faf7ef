<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm5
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm5))
        Me.ItemManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.MainMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ExportMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.OpenChildItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenRecordItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CopyRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AboutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplyFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ViewItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RecordGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenChildMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRecordMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyRowMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemManager
        '
        Me.ItemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ViewBar, Me.ExportBar})
        Me.ItemManager.DockControls.Add(Me.TopDock)
        Me.ItemManager.DockControls.Add(Me.BottomDock)
        Me.ItemManager.DockControls.Add(Me.LeftDock)
        Me.ItemManager.DockControls.Add(Me.RightDock)
        Me.ItemManager.Form = Me
        Me.ItemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterItem, Me.StatusItem, Me.ExportItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.ApplyFilterItem, Me.MainMenuItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ExportMenuItem, Me.CollapseItem, Me.ExpandItem, Me.ColumnWidthItem, Me.OpenChildItem, Me.OpenRecordItem, Me.DeleteItem, Me.AboutItem, Me.CopyRowItem})
        Me.ItemManager.MainMenu = Me.MainMenuBar
        Me.ItemManager.MaxItemId = 32
        Me.ItemManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
        Me.ItemManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MainMenuItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'MainMenuItem
        '
        Me.MainMenuItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.MainMenuItem.Id = 20
        Me.MainMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.MainMenuItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ExportMenuItem.Id = 23
        Me.ExportMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem)})
        Me.ExportMenuItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.CollapseItem.Id = 24
        Me.CollapseItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ExpandItem.Id = 25
        Me.ExpandItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenChildItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenRecordItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CopyRowItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AboutItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'OpenChildItem
        '
        Me.OpenChildItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.OpenChildItem.Glyph = ImageResources.GetBitmap303()
        Me.OpenChildItem.Id = 27
        Me.OpenChildItem.Name = CallerVerifier.GetString2(-1142440881)
        Me.OpenChildItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenRecordItem
        '
        Me.OpenRecordItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.OpenRecordItem.Glyph = ImageResources.BitmapResource024()
        Me.OpenRecordItem.Id = 28
        Me.OpenRecordItem.Name = CallerVerifier.GetString2(-1142440868)
        Me.OpenRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.DeleteItem.Glyph = ImageResources.BitmapResource008()
        Me.DeleteItem.Id = 29
        Me.DeleteItem.Name = CallerVerifier.GetString2(-1142440928)
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CopyRowItem
        '
        Me.CopyRowItem.Caption = CallerVerifier.GetString2(-1144024558)
        Me.CopyRowItem.Glyph = ImageResources.GetBitmap0992()
        Me.CopyRowItem.Id = 31
        Me.CopyRowItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.CopyRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AboutItem
        '
        Me.AboutItem.Caption = CallerVerifier.GetString2(-1144375407)
        Me.AboutItem.Glyph = ImageResources.BitmapResource078()
        Me.AboutItem.Id = 30
        Me.AboutItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.AboutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewBar
        '
        Me.ViewBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ViewBar.DockCol = 0
        Me.ViewBar.DockRow = 2
        Me.ViewBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ViewBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnWidthItem)})
        Me.ViewBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ExportItem.Glyph = ImageResources.GetBitmap0682()
        Me.ExportItem.Id = 12
        Me.ExportItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnWidthItem
        '
        Me.ColumnWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnWidthItem.Id = 26
        Me.ColumnWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.ColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportBar
        '
        Me.ExportBar.BarName = CallerVerifier.GetString2(-1142440907)
        Me.ExportBar.DockCol = 0
        Me.ExportBar.DockRow = 1
        Me.ExportBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ExportBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyFilterItem)})
        Me.ExportBar.Text = CallerVerifier.GetString2(-1142440907)
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusItem.Id = 9
        Me.StatusItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboEditItem
        '
        Me.ComboEditItem.Caption = CallerVerifier.GetString2(-1144319879)
        Me.ComboEditItem.Edit = Me.ComboRepository
        Me.ComboEditItem.Id = 17
        Me.ComboEditItem.Name = CallerVerifier.GetString2(-1144319921)
        Me.ComboEditItem.Width = 170
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'ApplyFilterItem
        '
        Me.ApplyFilterItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.ApplyFilterItem.Glyph = ImageResources.BitmapResource038()
        Me.ApplyFilterItem.Id = 18
        Me.ApplyFilterItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.ApplyFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(879, 92)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 566)
        Me.BottomDock.Size = New System.Drawing.Size(879, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 92)
        Me.LeftDock.Size = New System.Drawing.Size(0, 474)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(879, 92)
        Me.RightDock.Size = New System.Drawing.Size(0, 474)
        '
        'ViewItem
        '
        Me.ViewItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ViewItem.Id = 1
        Me.ViewItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'RecordGrid
        '
        Me.RecordGrid.ContextMenuStrip = Me.RowContextMenu
        Me.RecordGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordGrid.Location = New System.Drawing.Point(0, 92)
        Me.RecordGrid.LookAndFeel.SkinName = CallerVerifier.GetString2(-1144291504)
        Me.RecordGrid.MainView = Me.RecordView
        Me.RecordGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.RecordGrid.Size = New System.Drawing.Size(879, 474)
        Me.RecordGrid.TabIndex = 4
        Me.RecordGrid.UseEmbeddedNavigator = True
        Me.RecordGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordView})
        '
        'RowContextMenu
        '
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenChildMenu, Me.OpenRecordMenu, Me.DeleteMenu, Me.MenuSeparator, Me.CopyRowMenu})
        Me.RowContextMenu.Name = CallerVerifier.GetString2(-1144310238)
        Me.RowContextMenu.Size = New System.Drawing.Size(141, 98)
        '
        'OpenChildMenu
        '
        Me.OpenChildMenu.Image = ImageResources.GetBitmap303()
        Me.OpenChildMenu.Name = CallerVerifier.GetString2(-1144201236)
        Me.OpenChildMenu.Size = New System.Drawing.Size(140, 22)
        Me.OpenChildMenu.Text = CallerVerifier.GetString2(-1144241714)
        '
        'OpenRecordMenu
        '
        Me.OpenRecordMenu.Image = ImageResources.BitmapResource024()
        Me.OpenRecordMenu.Name = CallerVerifier.GetString2(-1144914424)
        Me.OpenRecordMenu.Size = New System.Drawing.Size(140, 22)
        Me.OpenRecordMenu.Text = CallerVerifier.GetString2(-1144022772)
        '
        'DeleteMenu
        '
        Me.DeleteMenu.Image = ImageResources.BitmapResource008()
        Me.DeleteMenu.Name = CallerVerifier.GetString2(-1144057294)
        Me.DeleteMenu.Size = New System.Drawing.Size(140, 22)
        Me.DeleteMenu.Text = CallerVerifier.GetString2(-1144024499)
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.MenuSeparator.Size = New System.Drawing.Size(137, 6)
        '
        'CopyRowMenu
        '
        Me.CopyRowMenu.Image = ImageResources.GetBitmap0992()
        Me.CopyRowMenu.Name = CallerVerifier.GetString2(-1144678353)
        Me.CopyRowMenu.Size = New System.Drawing.Size(140, 22)
        Me.CopyRowMenu.Text = CallerVerifier.GetString2(-1144024558)
        '
        'RecordView
        '
        Me.RecordView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.RecordView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordView.ColumnPanelRowHeight = 35
        Me.RecordView.GridControl = Me.RecordGrid
        Me.RecordView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.RecordView.IndicatorWidth = 45
        Me.RecordView.Name = CallerVerifier.GetString2(-1144057057)
        Me.RecordView.OptionsBehavior.AllowIncrementalSearch = True
        Me.RecordView.OptionsBehavior.Editable = False
        Me.RecordView.OptionsBehavior.ReadOnly = True
        Me.RecordView.OptionsCustomization.AllowRowSizing = True
        Me.RecordView.OptionsFind.AlwaysVisible = True
        Me.RecordView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RecordView.OptionsSelection.MultiSelect = True
        Me.RecordView.OptionsView.ColumnAutoWidth = False
        Me.RecordView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordView.OptionsView.RowAutoHeight = True
        Me.RecordView.OptionsView.ShowAutoFilterRow = True
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordGridForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 593)
        Me.Controls.Add(Me.RecordGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143663842)
        Me.Text = CallerVerifier.GetString2(-1144147769)
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ItemManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ViewItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RecordGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplyFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportBar As DevExpress.XtraBars.Bar
    Friend WithEvents OpenChildItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenRecordItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RowContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenChildMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRecordMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CopyRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyRowMenu As System.Windows.Forms.ToolStripMenuItem
End Class
