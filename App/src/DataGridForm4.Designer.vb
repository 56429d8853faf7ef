<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm4))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenu = New DevExpress.XtraBars.Bar()
        Me.OptionsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.GroupSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenDesignerItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.ColumnSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ValidateItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ColumnChooserItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextRefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenu, Me.StatusBar, Me.ToolBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusItem, Me.ColumnChooserItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.SearchEditItem, Me.ExportItem, Me.OptionsSubItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.GroupSubItem, Me.CollapseItem, Me.ExpandItem, Me.ColumnAutoWidthItem, Me.FooterItem, Me.ColumnSubItem, Me.DeleteItem, Me.ValidateItem, Me.OpenDesignerItem})
        Me.BarManager.MainMenu = Me.MainMenu
        Me.BarManager.MaxItemId = 32
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenu
        '
        Me.MainMenu.BarName = "Main menu"
        Me.MainMenu.DockCol = 0
        Me.MainMenu.DockRow = 0
        Me.MainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsSubItem)})
        Me.MainMenu.OptionsBar.AllowQuickCustomization = False
        Me.MainMenu.OptionsBar.DrawDragBorder = False
        Me.MainMenu.OptionsBar.MultiLine = True
        Me.MainMenu.OptionsBar.UseWholeRow = True
        Me.MainMenu.Text = "Main menu"
        '
        'OptionsSubItem
        '
        Me.OptionsSubItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.OptionsSubItem.Id = 20
        Me.OptionsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GroupSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.OptionsSubItem.Name = "OptionsSubItem"
        '
        'GroupSubItem
        '
        Me.GroupSubItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.GroupSubItem.Id = 23
        Me.GroupSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem)})
        Me.GroupSubItem.Name = "GroupSubItem"
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.CollapseItem.Id = 24
        Me.CollapseItem.Name = "CollapseItem"
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ExpandItem.Id = 25
        Me.ExpandItem.Name = "ExpandItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Stato"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenDesignerItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Stato"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = "Cambia Stato"
        Me.SearchEditItem.Edit = Me.SearchComboBox
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.Name = "SearchEditItem"
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchComboBox.Name = "SearchComboBox"
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'ExportItem
        '
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.ExportItem.Id = 18
        Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenDesignerItem
        '
        Me.OpenDesignerItem.Caption = CallerVerifier.GetString2(-1144678332)
        Me.OpenDesignerItem.Id = 31
        Me.OpenDesignerItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.OpenDesignerItem.Name = "OpenDesignerItem"
        Me.OpenDesignerItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "MainMenu"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnChooserItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.ToolBar.Text = "MainMenu"
        '
        'ColumnSubItem
        '
        Me.ColumnSubItem.Caption = CallerVerifier.GetString2(-1144333300)
        Me.ColumnSubItem.Id = 28
        Me.ColumnSubItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ColumnSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ValidateItem)})
        Me.ColumnSubItem.Name = "ColumnSubItem"
        Me.ColumnSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = CallerVerifier.GetString2(-1142674898)
        Me.DeleteItem.Id = 29
        Me.DeleteItem.ImageOptions.Image = ImageResources.GetDeleteBitmap()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ValidateItem
        '
        Me.ValidateItem.Caption = CallerVerifier.GetString2(-1142674927)
        Me.ValidateItem.Id = 30
        Me.ValidateItem.ImageOptions.Image = ImageResources.LoadBitmap027()
        Me.ValidateItem.Name = "ValidateItem"
        Me.ValidateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Filtro Ricerca (CTRL+F)"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Mostra filtro automatico (CTRL+A)"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Gestione filtri"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Raggruppa (CTRL+G)"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnChooserItem
        '
        Me.ColumnChooserItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ColumnChooserItem.Id = 12
        Me.ColumnChooserItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ColumnChooserItem.Name = "ColumnChooserItem"
        Me.ColumnChooserItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Colonne su una Pagina"
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Mostra riepiloghi"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(870, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(870, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 514)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(870, 53)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'FirstCheckItem
        '
        Me.FirstCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.FirstCheckItem.Id = 1
        Me.FirstCheckItem.Name = "FirstCheckItem"
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(870, 514)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextFilterMenuItem, Me.ContextPrintMenuItem, Me.ContextExportMenuItem, Me.ContextSeparator, Me.ContextDeleteMenuItem, Me.ContextRefreshMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(216, 120)
        '
        'ContextFilterMenuItem
        '
        Me.ContextFilterMenuItem.Image = ImageResources.GetBitmap303()
        Me.ContextFilterMenuItem.Name = "ContextFilterMenuItem"
        Me.ContextFilterMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ContextFilterMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'ContextPrintMenuItem
        '
        Me.ContextPrintMenuItem.Image = ImageResources.BitmapResource024()
        Me.ContextPrintMenuItem.Name = "ContextPrintMenuItem"
        Me.ContextPrintMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ContextPrintMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'ContextExportMenuItem
        '
        Me.ContextExportMenuItem.Image = ImageResources.BitmapResource008()
        Me.ContextExportMenuItem.Name = "ContextExportMenuItem"
        Me.ContextExportMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ContextExportMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ContextSeparator"
        Me.ContextSeparator.Size = New System.Drawing.Size(212, 6)
        '
        'ContextDeleteMenuItem
        '
        Me.ContextDeleteMenuItem.Image = ImageResources.GetDeleteBitmap()
        Me.ContextDeleteMenuItem.Name = "ContextDeleteMenuItem"
        Me.ContextDeleteMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ContextDeleteMenuItem.Text = CallerVerifier.GetString2(-1142674898)
        '
        'ContextRefreshMenuItem
        '
        Me.ContextRefreshMenuItem.Image = ImageResources.LoadBitmap027()
        Me.ContextRefreshMenuItem.Name = "ContextRefreshMenuItem"
        Me.ContextRefreshMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ContextRefreshMenuItem.Text = CallerVerifier.GetString2(-1142674927)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView.OptionsMenu.ShowFooterItem = True
        Me.GridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshMenuItem.Id = 7
        Me.RefreshMenuItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.GridControl
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer.Name = "GridSplitContainer"
        Me.GridSplitContainer.Panel1.Controls.Add(Me.GridControl)
        Me.GridSplitContainer.Size = New System.Drawing.Size(870, 514)
        Me.GridSplitContainer.TabIndex = 9
        '
        'DataGridForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142626435)), System.Drawing.Icon)
        Me.Name = "DataGridForm4"
        Me.Text = "Gestione Ordini Clienti"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents ColumnChooserItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshMenuItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OptionsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GroupSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ValidateItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenDesignerItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
