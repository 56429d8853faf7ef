<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionGridForm2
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectionGridForm2))
        Me.ItemManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.OptionsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ClearHighlightItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ApplyHighlightItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusPanel = New DevExpress.XtraBars.Bar()
        Me.ImageEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.PreviewRepository = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.MainToolbar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplySelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.InfoStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CountStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.OpenFolderItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ShowAboutBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowSelectedBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenSelectedBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectAllBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeselectAllBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MarkBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UnmarkBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SettingsBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenEntryBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenEditBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenViewBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReportBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToggleImageItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ActionBar = New DevExpress.XtraBars.Bar()
        Me.SelectRowsBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeselectRowsBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MarkSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UnmarkSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ImageRepository = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowAboutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowSelectedNamesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeselectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkRowsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnmarkRowsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorFour = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenEntryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorFive = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApplyFieldChangeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorSix = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshCopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemManager
        '
        Me.ItemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusPanel, Me.MainToolbar, Me.InfoBar, Me.ActionBar})
        Me.ItemManager.DockControls.Add(Me.TopDock)
        Me.ItemManager.DockControls.Add(Me.BottomDock)
        Me.ItemManager.DockControls.Add(Me.LeftDock)
        Me.ItemManager.DockControls.Add(Me.RightDock)
        Me.ItemManager.Form = Me
        Me.ItemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarCheckItem, Me.FindPanelItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.ApplySelectionItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ViewSubItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.OptionsSubItem, Me.ClearHighlightItem, Me.ApplyHighlightItem, Me.ColumnAutoWidthItem, Me.InfoStaticItem, Me.CountStaticItem, Me.OpenFolderItem, Me.SelectRowsBarItem, Me.DeselectRowsBarItem, Me.MarkSelectedItem, Me.UnmarkSelectedItem, Me.ToolsSubItem, Me.SettingsBarItem, Me.OpenEntryBarItem, Me.HelpBarItem, Me.OpenEditBarItem, Me.OpenViewBarItem, Me.PrintBarItem, Me.ExportBarItem, Me.ReportBarItem, Me.ShowAboutBarItem, Me.ShowSelectedBarItem, Me.OpenSelectedBarItem, Me.SelectAllBarItem, Me.DeselectAllBarItem, Me.MarkBarItem, Me.UnmarkBarItem, Me.CloseBarItem, Me.ImageEditItem, Me.ToggleImageItem})
        Me.ItemManager.MainMenu = Me.MainMenuBar
        Me.ItemManager.MaxItemId = 57
        Me.ItemManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository, Me.ImageRepository, Me.PreviewRepository})
        Me.ItemManager.StatusBar = Me.StatusPanel
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ViewSubItem
        '
        Me.ViewSubItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ViewSubItem.Id = 20
        Me.ViewSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewSubItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'OptionsSubItem
        '
        Me.OptionsSubItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.OptionsSubItem.Id = 23
        Me.OptionsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearHighlightItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyHighlightItem)})
        Me.OptionsSubItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'ClearHighlightItem
        '
        Me.ClearHighlightItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.ClearHighlightItem.Id = 24
        Me.ClearHighlightItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ApplyHighlightItem
        '
        Me.ApplyHighlightItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ApplyHighlightItem.Id = 25
        Me.ApplyHighlightItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusPanel
        '
        Me.StatusPanel.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusPanel.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusPanel.DockCol = 0
        Me.StatusPanel.DockRow = 0
        Me.StatusPanel.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusPanel.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ImageEditItem)})
        Me.StatusPanel.OptionsBar.AllowQuickCustomization = False
        Me.StatusPanel.OptionsBar.DrawDragBorder = False
        Me.StatusPanel.OptionsBar.UseWholeRow = True
        Me.StatusPanel.Text = CallerVerifier.GetString2(-1144024158)
        '
        'ImageEditItem
        '
        Me.ImageEditItem.Edit = Me.PreviewRepository
        Me.ImageEditItem.EditHeight = 100
        Me.ImageEditItem.EditWidth = 120
        Me.ImageEditItem.Id = 55
        Me.ImageEditItem.Name = CallerVerifier.GetString2(-1144302750)
        '
        'PreviewRepository
        '
        Me.PreviewRepository.Name = CallerVerifier.GetString2(-1143139964)
        Me.PreviewRepository.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        '
        'MainToolbar
        '
        Me.MainToolbar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.MainToolbar.DockCol = 0
        Me.MainToolbar.DockRow = 1
        Me.MainToolbar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainToolbar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplySelectionItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.MainToolbar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ApplySelectionItem
        '
        Me.ApplySelectionItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ApplySelectionItem.Id = 12
        Me.ApplySelectionItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ApplySelectionItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ApplySelectionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'InfoBar
        '
        Me.InfoBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 3
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.InfoBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InfoStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CountStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenFolderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolsSubItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleImageItem, True)})
        Me.InfoBar.OptionsBar.AllowQuickCustomization = False
        Me.InfoBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'InfoStaticItem
        '
        Me.InfoStaticItem.Caption = CallerVerifier.GetString2(-1144320597)
        Me.InfoStaticItem.Id = 30
        Me.InfoStaticItem.Name = CallerVerifier.GetString2(-1144233763)
        '
        'CountStaticItem
        '
        Me.CountStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.CountStaticItem.Id = 31
        Me.CountStaticItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountStaticItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountStaticItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CountStaticItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountStaticItem.Name = CallerVerifier.GetString2(-1144291986)
        '
        'OpenFolderItem
        '
        Me.OpenFolderItem.Caption = CallerVerifier.GetString2(-1143128705)
        Me.OpenFolderItem.Id = 32
        Me.OpenFolderItem.ImageOptions.Image = ImageResources.GetBitmap1072()
        Me.OpenFolderItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenFolderItem.ItemAppearance.Normal.Options.UseFont = True
        Me.OpenFolderItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.OpenFolderItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ToolsSubItem
        '
        Me.ToolsSubItem.Caption = CallerVerifier.GetString2(-1144333300)
        Me.ToolsSubItem.Id = 37
        Me.ToolsSubItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ToolsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ShowAboutBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowSelectedBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenSelectedBarItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllBarItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.DeselectAllBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MarkBarItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UnmarkBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenEntryBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenEditBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenViewBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseBarItem, True)})
        Me.ToolsSubItem.Name = CallerVerifier.GetString2(-1144023530)
        Me.ToolsSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ShowAboutBarItem
        '
        Me.ShowAboutBarItem.Caption = CallerVerifier.GetString2(-1143164342)
        Me.ShowAboutBarItem.Id = 46
        Me.ShowAboutBarItem.ImageOptions.Image = ImageResources.GetBitmap463()
        Me.ShowAboutBarItem.Name = CallerVerifier.GetString2(-1144022242)
        Me.ShowAboutBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ShowSelectedBarItem
        '
        Me.ShowSelectedBarItem.Caption = CallerVerifier.GetString2(-1143128798)
        Me.ShowSelectedBarItem.Id = 47
        Me.ShowSelectedBarItem.ImageOptions.Image = ImageResources.GetBitmap1072()
        Me.ShowSelectedBarItem.Name = CallerVerifier.GetString2(-1144021811)
        Me.ShowSelectedBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'OpenSelectedBarItem
        '
        Me.OpenSelectedBarItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.OpenSelectedBarItem.Id = 48
        Me.OpenSelectedBarItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.OpenSelectedBarItem.Name = CallerVerifier.GetString2(-1144023519)
        Me.OpenSelectedBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'SelectAllBarItem
        '
        Me.SelectAllBarItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.SelectAllBarItem.Id = 49
        Me.SelectAllBarItem.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.SelectAllBarItem.Name = CallerVerifier.GetString2(-1144022717)
        Me.SelectAllBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'DeselectAllBarItem
        '
        Me.DeselectAllBarItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.DeselectAllBarItem.Id = 50
        Me.DeselectAllBarItem.Name = CallerVerifier.GetString2(-1144021533)
        '
        'MarkBarItem
        '
        Me.MarkBarItem.Caption = CallerVerifier.GetString2(-1144292087)
        Me.MarkBarItem.Id = 51
        Me.MarkBarItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.MarkBarItem.Name = CallerVerifier.GetString2(-1144021333)
        Me.MarkBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'UnmarkBarItem
        '
        Me.UnmarkBarItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UnmarkBarItem.Id = 52
        Me.UnmarkBarItem.Name = CallerVerifier.GetString2(-1144021351)
        '
        'SettingsBarItem
        '
        Me.SettingsBarItem.Caption = CallerVerifier.GetString2(-1144022401)
        Me.SettingsBarItem.Id = 38
        Me.SettingsBarItem.Name = CallerVerifier.GetString2(-1144022347)
        '
        'OpenEntryBarItem
        '
        Me.OpenEntryBarItem.Caption = CallerVerifier.GetString2(-1144022477)
        Me.OpenEntryBarItem.Id = 39
        Me.OpenEntryBarItem.Name = CallerVerifier.GetString2(-1144022848)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143133307)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OpenEntryBarItem.SuperTip = SuperToolTip1
        '
        'HelpBarItem
        '
        Me.HelpBarItem.Caption = CallerVerifier.GetString2(-1144022030)
        Me.HelpBarItem.Id = 40
        Me.HelpBarItem.Name = CallerVerifier.GetString2(-1144022488)
        '
        'OpenEditBarItem
        '
        Me.OpenEditBarItem.Caption = CallerVerifier.GetString2(-1144022087)
        Me.OpenEditBarItem.Id = 41
        Me.OpenEditBarItem.Name = CallerVerifier.GetString2(-1144022040)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143139973)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.OpenEditBarItem.SuperTip = SuperToolTip2
        '
        'OpenViewBarItem
        '
        Me.OpenViewBarItem.Caption = CallerVerifier.GetString2(-1144022164)
        Me.OpenViewBarItem.Id = 42
        Me.OpenViewBarItem.Name = CallerVerifier.GetString2(-1144022057)
        '
        'PrintBarItem
        '
        Me.PrintBarItem.Caption = CallerVerifier.GetString2(-1144022312)
        Me.PrintBarItem.Id = 43
        Me.PrintBarItem.Name = CallerVerifier.GetString2(-1144022118)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143133069)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.PrintBarItem.SuperTip = SuperToolTip3
        '
        'ExportBarItem
        '
        Me.ExportBarItem.Caption = CallerVerifier.GetString2(-1144022217)
        Me.ExportBarItem.Id = 44
        Me.ExportBarItem.Name = CallerVerifier.GetString2(-1144022181)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1143132778)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ExportBarItem.SuperTip = SuperToolTip4
        '
        'ReportBarItem
        '
        Me.ReportBarItem.Caption = CallerVerifier.GetString2(-1144021792)
        Me.ReportBarItem.Id = 45
        Me.ReportBarItem.Name = CallerVerifier.GetString2(-1144022227)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1144021801)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ReportBarItem.SuperTip = SuperToolTip5
        '
        'CloseBarItem
        '
        Me.CloseBarItem.Caption = CallerVerifier.GetString2(-1144024114)
        Me.CloseBarItem.Id = 53
        Me.CloseBarItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseBarItem.Name = CallerVerifier.GetString2(-1144021405)
        Me.CloseBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ToggleImageItem
        '
        Me.ToggleImageItem.BindableChecked = True
        Me.ToggleImageItem.Caption = CallerVerifier.GetString2(-1143204013)
        Me.ToggleImageItem.Checked = True
        Me.ToggleImageItem.Id = 56
        Me.ToggleImageItem.ImageOptions.Image = ImageResources.GetBitmap34()
        Me.ToggleImageItem.Name = CallerVerifier.GetString2(-1143139650)
        Me.ToggleImageItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ActionBar
        '
        Me.ActionBar.BarName = CallerVerifier.GetString2(-1144292039)
        Me.ActionBar.DockCol = 0
        Me.ActionBar.DockRow = 2
        Me.ActionBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ActionBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.ActionBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectRowsBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeselectRowsBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MarkSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UnmarkSelectedItem)})
        Me.ActionBar.Text = CallerVerifier.GetString2(-1144292039)
        '
        'SelectRowsBarItem
        '
        Me.SelectRowsBarItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.SelectRowsBarItem.Id = 33
        Me.SelectRowsBarItem.ImageOptions.Image = ImageResources.GetBitmap133()
        Me.SelectRowsBarItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.SelectRowsBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'DeselectRowsBarItem
        '
        Me.DeselectRowsBarItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.DeselectRowsBarItem.Id = 34
        Me.DeselectRowsBarItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.DeselectRowsBarItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.DeselectRowsBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'MarkSelectedItem
        '
        Me.MarkSelectedItem.Caption = CallerVerifier.GetString2(-1144292087)
        Me.MarkSelectedItem.Id = 35
        Me.MarkSelectedItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.MarkSelectedItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.MarkSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'UnmarkSelectedItem
        '
        Me.UnmarkSelectedItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UnmarkSelectedItem.Id = 36
        Me.UnmarkSelectedItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UnmarkSelectedItem.Name = CallerVerifier.GetString2(-1144022996)
        Me.UnmarkSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ItemManager
        Me.TopDock.Size = New System.Drawing.Size(940, 105)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 580)
        Me.BottomDock.Manager = Me.ItemManager
        Me.BottomDock.Size = New System.Drawing.Size(940, 102)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 105)
        Me.LeftDock.Manager = Me.ItemManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 475)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(940, 105)
        Me.RightDock.Manager = Me.ItemManager
        Me.RightDock.Size = New System.Drawing.Size(0, 475)
        '
        'ToolbarCheckItem
        '
        Me.ToolbarCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ToolbarCheckItem.Id = 1
        Me.ToolbarCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'ImageRepository
        '
        Me.ImageRepository.Name = CallerVerifier.GetString2(-1143139706)
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowAboutMenuItem, Me.ShowSelectedNamesMenuItem, Me.ContextSeparatorThree, Me.OpenSelectedMenuItem, Me.ContextSeparatorOne, Me.SelectAllMenuItem, Me.DeselectAllMenuItem, Me.ContextSeparatorTwo, Me.MarkRowsMenuItem, Me.UnmarkRowsMenuItem, Me.ContextSeparatorFour, Me.OpenEntryMenuItem, Me.OpenEditMenuItem, Me.OpenViewMenuItem, Me.ContextSeparatorFive, Me.DeleteMenuItem, Me.OpenDetailMenuItem, Me.ApplyFieldChangeMenuItem, Me.ProcessMenuItem, Me.OpenFolderMenuItem, Me.ContextSeparatorSix, Me.CloseMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(258, 392)
        '
        'ShowAboutMenuItem
        '
        Me.ShowAboutMenuItem.Image = ImageResources.GetBitmap473()
        Me.ShowAboutMenuItem.Name = CallerVerifier.GetString2(-1143128803)
        Me.ShowAboutMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ShowAboutMenuItem.Text = CallerVerifier.GetString2(-1143164342)
        '
        'ShowSelectedNamesMenuItem
        '
        Me.ShowSelectedNamesMenuItem.Image = ImageResources.GetBitmap1072()
        Me.ShowSelectedNamesMenuItem.Name = CallerVerifier.GetString2(-1143174846)
        Me.ShowSelectedNamesMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ShowSelectedNamesMenuItem.Text = CallerVerifier.GetString2(-1143128798)
        '
        'ContextSeparatorThree
        '
        Me.ContextSeparatorThree.Name = CallerVerifier.GetString2(-1144056839)
        Me.ContextSeparatorThree.Size = New System.Drawing.Size(254, 6)
        '
        'OpenSelectedMenuItem
        '
        Me.OpenSelectedMenuItem.Image = ImageResources.BitmapResource024()
        Me.OpenSelectedMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.OpenSelectedMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenSelectedMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'ContextSeparatorOne
        '
        Me.ContextSeparatorOne.Name = CallerVerifier.GetString2(-1144057260)
        Me.ContextSeparatorOne.Size = New System.Drawing.Size(254, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'DeselectAllMenuItem
        '
        Me.DeselectAllMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.DeselectAllMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.DeselectAllMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ContextSeparatorTwo
        '
        Me.ContextSeparatorTwo.Name = CallerVerifier.GetString2(-1144057722)
        Me.ContextSeparatorTwo.Size = New System.Drawing.Size(254, 6)
        '
        'MarkRowsMenuItem
        '
        Me.MarkRowsMenuItem.Image = ImageResources.GetBitmap1123()
        Me.MarkRowsMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.MarkRowsMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.MarkRowsMenuItem.Text = CallerVerifier.GetString2(-1144292087)
        '
        'UnmarkRowsMenuItem
        '
        Me.UnmarkRowsMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.UnmarkRowsMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.UnmarkRowsMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        '
        'ContextSeparatorFour
        '
        Me.ContextSeparatorFour.Name = CallerVerifier.GetString2(-1144911755)
        Me.ContextSeparatorFour.Size = New System.Drawing.Size(254, 6)
        '
        'OpenEntryMenuItem
        '
        Me.OpenEntryMenuItem.Name = CallerVerifier.GetString2(-1143132259)
        Me.OpenEntryMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenEntryMenuItem.Text = CallerVerifier.GetString2(-1144022477)
        Me.OpenEntryMenuItem.ToolTipText = CallerVerifier.GetString2(-1143133307)
        '
        'OpenEditMenuItem
        '
        Me.OpenEditMenuItem.Name = CallerVerifier.GetString2(-1143132397)
        Me.OpenEditMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenEditMenuItem.Text = CallerVerifier.GetString2(-1144022087)
        Me.OpenEditMenuItem.ToolTipText = CallerVerifier.GetString2(-1143139973)
        '
        'OpenViewMenuItem
        '
        Me.OpenViewMenuItem.Name = CallerVerifier.GetString2(-1143131964)
        Me.OpenViewMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenViewMenuItem.Text = CallerVerifier.GetString2(-1144022164)
        '
        'ContextSeparatorFive
        '
        Me.ContextSeparatorFive.Name = CallerVerifier.GetString2(-1144911977)
        Me.ContextSeparatorFive.Size = New System.Drawing.Size(254, 6)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.GetBitmap005()
        Me.DeleteMenuItem.Name = CallerVerifier.GetString2(-1143139739)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.DeleteMenuItem.Text = CallerVerifier.GetString2(-1144022008)
        '
        'OpenDetailMenuItem
        '
        Me.OpenDetailMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenDetailMenuItem.Name = CallerVerifier.GetString2(-1143132552)
        Me.OpenDetailMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenDetailMenuItem.Text = CallerVerifier.GetString2(-1144320334)
        '
        'ApplyFieldChangeMenuItem
        '
        Me.ApplyFieldChangeMenuItem.Image = ImageResources.GetBitmap34()
        Me.ApplyFieldChangeMenuItem.Name = CallerVerifier.GetString2(-1143159817)
        Me.ApplyFieldChangeMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ApplyFieldChangeMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ApplyFieldChangeMenuItem.Text = CallerVerifier.GetString2(-1143132491)
        '
        'ProcessMenuItem
        '
        Me.ProcessMenuItem.Image = ImageResources.GetBitmap1214()
        Me.ProcessMenuItem.Name = CallerVerifier.GetString2(-1143159932)
        Me.ProcessMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ProcessMenuItem.Text = CallerVerifier.GetString2(-1143133665)
        '
        'OpenFolderMenuItem
        '
        Me.OpenFolderMenuItem.Image = ImageResources.GetBitmap922()
        Me.OpenFolderMenuItem.Name = CallerVerifier.GetString2(-1143132639)
        Me.OpenFolderMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenFolderMenuItem.Text = CallerVerifier.GetString2(-1143133246)
        '
        'ContextSeparatorSix
        '
        Me.ContextSeparatorSix.Name = CallerVerifier.GetString2(-1143139760)
        Me.ContextSeparatorSix.Size = New System.Drawing.Size(254, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.CloseMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'RefreshCopyItem
        '
        Me.RefreshCopyItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshCopyItem.Id = 7
        Me.RefreshCopyItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshCopyItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.RefreshCopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.DataGrid.Location = New System.Drawing.Point(0, 105)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(940, 475)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 40
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.IndicatorWidth = 45
        Me.MainGridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        Me.MainGridView.OptionsView.ShowFooter = True
        '
        'SelectionGridForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 682)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142931653)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142931694)
        Me.Text = CallerVerifier.GetString2(-1142947590)
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageRepository, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ItemManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusPanel As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MainToolbar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplySelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshCopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents OptionsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearHighlightItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplyHighlightItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents InfoStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ContextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeselectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MarkRowsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnmarkRowsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActionBar As DevExpress.XtraBars.Bar
    Friend WithEvents SelectRowsBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeselectRowsBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MarkSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UnmarkSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowSelectedNamesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextSeparatorFour As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenEntryMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorFive As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowAboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SettingsBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenEntryBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenEditBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenViewBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReportBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowAboutBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowSelectedBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenSelectedBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectAllBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeselectAllBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MarkBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UnmarkBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplyFieldChangeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorSix As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageRepository As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents ImageEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents PreviewRepository As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents ToggleImageItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
