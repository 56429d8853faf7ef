Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors

Partial Class GridForm4
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridForm4))
        Me.GetBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.GetMainBar = New DevExpress.XtraBars.Bar()
        Me.GetPrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFilterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetGroupCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetAddButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetAutoCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetMenuSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.GetDeleteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetEditButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetUnsortButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFilterButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetCloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetHelpButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetEditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetAddItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetDeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetPrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetRefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetInfoStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.GetSecondBar = New DevExpress.XtraBars.Bar()
        Me.GetPasteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetNewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSortButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTopDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetBottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetLeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetRightDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetViewCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetSaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetStatusStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.GetCountStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.GetTimeStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.GetDataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GetGridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetCloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetFirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetGroupByMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetUndoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSortMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSummaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetGroupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetColumnsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetResetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetShowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetFooterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetDataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSortAscButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSortDescButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetHintStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.GetDetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetQuickFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.GetBarManager(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDataGrid(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGridMenu().SuspendLayout()
        CType(Me.GetDataView(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.GetBarManager().Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.GetMainBar(), Me.GetSecondBar()})
        Me.GetBarManager().DockControls.Add(Me.GetTopDock())
        Me.GetBarManager().DockControls.Add(Me.GetBottomDock())
        Me.GetBarManager().DockControls.Add(Me.GetLeftDock())
        Me.GetBarManager().DockControls.Add(Me.GetRightDock())
        Me.GetBarManager().Form = Me
        Me.GetBarManager().Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GetViewCheckItem(), Me.GetNewButton(), Me.GetFilterCheckItem(), Me.GetSaveButton(), Me.GetPrintButton(), Me.GetGroupCheckItem(), Me.GetInfoStatic(), Me.GetExportButton(), Me.GetRefreshButton(), Me.GetPasteButton(), Me.GetSortButton(), Me.GetAutoCheckItem(), Me.GetAddButton(), Me.GetMenuSubItem(), Me.GetSortAscButton(), Me.GetSortDescButton(), Me.GetUnsortButton(), Me.GetCloseButton(), Me.GetHelpButton(), Me.GetPreviewButton(), Me.GetEditItem(), Me.GetDeleteItem(), Me.GetRefreshItem(), Me.GetExportItem(), Me.GetPrintItem(), Me.GetFilterButton()})
        Me.GetBarManager().MainMenu = Me.GetMainBar()
        Me.GetBarManager().MaxItemId = 33
        Me.GetBarManager().StatusBar = Me.GetSecondBar()
        Me.GetMainBar().BarName = CallerVerifier.GetString2(-1144025303)
        Me.GetMainBar().DockCol = 0
        Me.GetMainBar().DockRow = 0
        Me.GetMainBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.GetMainBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetPrintButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetFilterCheckItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetGroupCheckItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetAddButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetAutoCheckItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetMenuSubItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetRefreshButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetInfoStatic())})
        Me.GetMainBar().OptionsBar.AllowQuickCustomization = False
        Me.GetMainBar().OptionsBar.DrawDragBorder = False
        Me.GetMainBar().OptionsBar.MultiLine = True
        Me.GetMainBar().OptionsBar.UseWholeRow = True
        Me.GetMainBar().Text = CallerVerifier.GetString2(-1144025303)
        Me.GetPrintButton().Caption = CallerVerifier.GetString2(-1144202452)
        Me.GetPrintButton().Id = 7
        Me.GetPrintButton().ImageOptions.Image = ImageResources.GetBitmap083()
        Me.GetPrintButton().Name = CallerVerifier.GetString2(-1144202443)
        Me.GetPrintButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetFilterCheckItem().AllowRightClickInMenu = False
        Me.GetFilterCheckItem().Caption = CallerVerifier.GetString2(-1144202466)
        Me.GetFilterCheckItem().Id = 5
        Me.GetFilterCheckItem().ImageOptions.Image = ImageResources.BitmapResource058()
        Me.GetFilterCheckItem().Name = CallerVerifier.GetString2(-1144202011)
        Me.GetFilterCheckItem().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetGroupCheckItem().Caption = CallerVerifier.GetString2(-1144202038)
        Me.GetGroupCheckItem().Id = 8
        Me.GetGroupCheckItem().ImageOptions.Image = ImageResources.BitmapResource068()
        Me.GetGroupCheckItem().Name = CallerVerifier.GetString2(-1144202017)
        Me.GetGroupCheckItem().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetAddButton().Caption = CallerVerifier.GetString2(-1144292277)
        Me.GetAddButton().Id = 19
        Me.GetAddButton().ImageOptions.Image = ImageResources.BitmapResource074()
        Me.GetAddButton().Name = CallerVerifier.GetString2(-1144292258)
        Me.GetAddButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetAutoCheckItem().Caption = CallerVerifier.GetString2(-1144233559)
        Me.GetAutoCheckItem().Id = 18
        Me.GetAutoCheckItem().ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GetAutoCheckItem().Name = CallerVerifier.GetString2(-1144292316)
        Me.GetAutoCheckItem().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetMenuSubItem().Caption = CallerVerifier.GetString2(-1144333300)
        Me.GetMenuSubItem().Id = 20
        Me.GetMenuSubItem().ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetMenuSubItem().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetSortAscButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSortDescButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetUnsortButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetFilterButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetCloseButton(), True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetHelpButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetEditItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetPreviewButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetDeleteItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetRefreshItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetExportItem()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetPrintItem())})
        Me.GetMenuSubItem().Name = CallerVerifier.GetString2(-1144023530)
        Me.GetMenuSubItem().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetSortAscButton().Caption = CallerVerifier.GetString2(-1144320334)
        Me.GetSortAscButton().Id = 21
        Me.GetSortAscButton().ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetSortAscButton().Name = CallerVerifier.GetString2(-1144024000)
        Me.GetSortAscButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetSortDescButton().Caption = CallerVerifier.GetString2(-1143133654)
        Me.GetSortDescButton().Id = 22
        Me.GetSortDescButton().ImageOptions.Image = ImageResources.GetBitmap34()
        Me.GetSortDescButton().Name = CallerVerifier.GetString2(-1144022548)
        Me.GetSortDescButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetUnsortButton().Caption = CallerVerifier.GetString2(-1143133665)
        Me.GetUnsortButton().Id = 23
        Me.GetUnsortButton().ImageOptions.Image = ImageResources.GetBitmap1214()
        Me.GetUnsortButton().Name = CallerVerifier.GetString2(-1144023410)
        Me.GetUnsortButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetFilterButton().Caption = CallerVerifier.GetString2(-1143133246)
        Me.GetFilterButton().Id = 32
        Me.GetFilterButton().ImageOptions.Image = ImageResources.GetBitmap922()
        Me.GetFilterButton().Name = CallerVerifier.GetString2(-1144022118)
        Me.GetFilterButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetCloseButton().Caption = CallerVerifier.GetString2(-1144022401)
        Me.GetCloseButton().Id = 24
        Me.GetCloseButton().Name = CallerVerifier.GetString2(-1144023365)
        Me.GetHelpButton().Caption = CallerVerifier.GetString2(-1144022477)
        Me.GetHelpButton().Id = 25
        Me.GetHelpButton().Name = CallerVerifier.GetString2(-1144023296)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143133307)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GetHelpButton().SuperTip = SuperToolTip1
        Me.GetEditItem().Caption = CallerVerifier.GetString2(-1144022030)
        Me.GetEditItem().Id = 27
        Me.GetEditItem().Name = CallerVerifier.GetString2(-1144022347)
        Me.GetPreviewButton().Caption = CallerVerifier.GetString2(-1144022087)
        Me.GetPreviewButton().Id = 26
        Me.GetPreviewButton().Name = CallerVerifier.GetString2(-1144022996)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143133384)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.GetPreviewButton().SuperTip = SuperToolTip2
        Me.GetDeleteItem().Caption = CallerVerifier.GetString2(-1144022164)
        Me.GetDeleteItem().Id = 28
        Me.GetDeleteItem().Name = CallerVerifier.GetString2(-1144022848)
        Me.GetRefreshItem().Caption = CallerVerifier.GetString2(-1144022312)
        Me.GetRefreshItem().Id = 29
        Me.GetRefreshItem().Name = CallerVerifier.GetString2(-1144022488)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143133069)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.GetRefreshItem().SuperTip = SuperToolTip3
        Me.GetExportItem().Caption = CallerVerifier.GetString2(-1144022217)
        Me.GetExportItem().Id = 30
        Me.GetExportItem().Name = CallerVerifier.GetString2(-1144022040)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1143132778)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.GetExportItem().SuperTip = SuperToolTip4
        Me.GetPrintItem().Caption = CallerVerifier.GetString2(-1144021792)
        Me.GetPrintItem().Id = 31
        Me.GetPrintItem().Name = CallerVerifier.GetString2(-1144022057)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1144021801)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.GetPrintItem().SuperTip = SuperToolTip5
        Me.GetRefreshButton().Caption = CallerVerifier.GetString2(-1144202078)
        Me.GetRefreshButton().Id = 12
        Me.GetRefreshButton().ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.GetRefreshButton().Name = CallerVerifier.GetString2(-1144202101)
        Me.GetRefreshButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetInfoStatic().Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetInfoStatic().Id = 9
        Me.GetInfoStatic().ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetInfoStatic().Name = CallerVerifier.GetString2(-1144202083)
        Me.GetInfoStatic().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144673378))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        Me.GetInfoStatic().SuperTip = SuperToolTip6
        Me.GetSecondBar().BarName = CallerVerifier.GetString2(-1144024158)
        Me.GetSecondBar().CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.GetSecondBar().DockCol = 0
        Me.GetSecondBar().DockRow = 0
        Me.GetSecondBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.GetSecondBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetPasteButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetExportButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetNewButton()), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSortButton(), True)})
        Me.GetSecondBar().OptionsBar.AllowQuickCustomization = False
        Me.GetSecondBar().OptionsBar.DrawDragBorder = False
        Me.GetSecondBar().OptionsBar.UseWholeRow = True
        Me.GetSecondBar().Text = CallerVerifier.GetString2(-1144024158)
        Me.GetPasteButton().Caption = CallerVerifier.GetString2(-1144241714)
        Me.GetPasteButton().Id = 14
        Me.GetPasteButton().ImageOptions.Image = ImageResources.GetBitmap303()
        Me.GetPasteButton().Name = CallerVerifier.GetString2(-1144201892)
        Me.GetPasteButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.GetPasteButton().SuperTip = SuperToolTip7
        Me.GetPasteButton().Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.GetExportButton().Caption = CallerVerifier.GetString2(-1144025067)
        Me.GetExportButton().Id = 11
        Me.GetExportButton().ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.GetExportButton().Name = CallerVerifier.GetString2(-1144205561)
        Me.GetExportButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.GetExportButton().SuperTip = SuperToolTip8
        Me.GetNewButton().Caption = CallerVerifier.GetString2(-1144024499)
        Me.GetNewButton().Id = 4
        Me.GetNewButton().ImageOptions.Image = ImageResources.BitmapResource008()
        Me.GetNewButton().Name = CallerVerifier.GetString2(-1144201544)
        Me.GetNewButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.GetNewButton().SuperTip = SuperToolTip9
        Me.GetSortButton().Caption = CallerVerifier.GetString2(-1143132491)
        Me.GetSortButton().Id = 17
        Me.GetSortButton().ImageOptions.Image = ImageResources.GetBitmap34()
        Me.GetSortButton().Name = CallerVerifier.GetString2(-1143160267)
        Me.GetSortButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetTopDock().CausesValidation = False
        Me.GetTopDock().Dock = System.Windows.Forms.DockStyle.Top
        Me.GetTopDock().Location = New System.Drawing.Point(0, 0)
        Me.GetTopDock().Manager = Me.GetBarManager()
        Me.GetTopDock().Size = New System.Drawing.Size(770, 26)
        Me.GetBottomDock().CausesValidation = False
        Me.GetBottomDock().Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GetBottomDock().Location = New System.Drawing.Point(0, 494)
        Me.GetBottomDock().Manager = Me.GetBarManager()
        Me.GetBottomDock().Size = New System.Drawing.Size(770, 26)
        Me.GetLeftDock().CausesValidation = False
        Me.GetLeftDock().Dock = System.Windows.Forms.DockStyle.Left
        Me.GetLeftDock().Location = New System.Drawing.Point(0, 26)
        Me.GetLeftDock().Manager = Me.GetBarManager()
        Me.GetLeftDock().Size = New System.Drawing.Size(0, 468)
        Me.GetRightDock().CausesValidation = False
        Me.GetRightDock().Dock = System.Windows.Forms.DockStyle.Right
        Me.GetRightDock().Location = New System.Drawing.Point(770, 26)
        Me.GetRightDock().Manager = Me.GetBarManager()
        Me.GetRightDock().Size = New System.Drawing.Size(0, 468)
        Me.GetViewCheckItem().Caption = CallerVerifier.GetString2(-1144201643)
        Me.GetViewCheckItem().Id = 1
        Me.GetViewCheckItem().Name = CallerVerifier.GetString2(-1144201694)
        Me.GetSaveButton().Caption = CallerVerifier.GetString2(-1144202078)
        Me.GetSaveButton().Id = 6
        Me.GetSaveButton().ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.GetSaveButton().Name = CallerVerifier.GetString2(-1144201674)
        Me.GetSaveButton().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GetHintStatic().Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetHintStatic().Id = 9
        Me.GetHintStatic().ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetHintStatic().Name = CallerVerifier.GetString2(-1144021480)
        Me.GetHintStatic().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem10.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem10.Appearance.Options.UseImage = True
        ToolTipItem10.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString(CallerVerifier.GetString2(-1144228263))
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip10.Items.Add(ToolTipTitleItem11)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip10.Items.Add(ToolTipTitleItem12)
        Me.GetHintStatic().SuperTip = SuperToolTip10
        Me.GetCountStatic().Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetCountStatic().Id = 9
        Me.GetCountStatic().ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetCountStatic().Name = CallerVerifier.GetString2(-1144233763)
        Me.GetCountStatic().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem13.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem11.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem11.Appearance.Options.UseImage = True
        ToolTipItem11.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = resources.GetString(CallerVerifier.GetString2(-1144227928))
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip11.Items.Add(ToolTipTitleItem13)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip11.Items.Add(ToolTipTitleItem14)
        Me.GetCountStatic().SuperTip = SuperToolTip11
        Me.GetTimeStatic().Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetTimeStatic().Id = 9
        Me.GetTimeStatic().ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetTimeStatic().Name = CallerVerifier.GetString2(-1144201703)
        Me.GetTimeStatic().PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem15.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem12.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem12.Appearance.Options.UseImage = True
        ToolTipItem12.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = resources.GetString(CallerVerifier.GetString2(-1144060465))
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip12.Items.Add(ToolTipTitleItem15)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip12.Items.Add(ToolTipTitleItem16)
        Me.GetTimeStatic().SuperTip = SuperToolTip12
        Me.GetDataGrid().ContextMenuStrip = Me.GetGridMenu()
        Me.GetDataGrid().Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetDataGrid().EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GetDataGrid().Location = New System.Drawing.Point(0, 26)
        Me.GetDataGrid().MainView = Me.GetDataView()
        Me.GetDataGrid().Name = CallerVerifier.GetString2(-1144058852)
        Me.GetDataGrid().Size = New System.Drawing.Size(770, 468)
        Me.GetDataGrid().TabIndex = 4
        Me.GetDataGrid().UseEmbeddedNavigator = True
        Me.GetDataGrid().ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetDataView()})
        Me.GetGridMenu().Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetEditMenuItem(), Me.GetCloseMenuItem(), Me.GetOpenMenuItem(), Me.GetFirstSeparator(), Me.GetDetailMenuItem(), Me.GetViewMenuItem(), Me.GetSecondSeparator(), Me.GetGroupByMenuItem(), Me.GetUndoMenuItem(), Me.GetSortMenuItem(), Me.GetQuickFilterMenuItem(), Me.GetThirdSeparator(), Me.GetFilterMenuItem(), Me.GetSummaryMenuItem(), Me.GetGroupMenuItem(), Me.GetColumnsMenuItem(), Me.GetSelectAllMenuItem(), Me.GetResetMenuItem(), Me.GetShowMenuItem(), Me.GetFooterMenuItem()})
        Me.GetGridMenu().Name = CallerVerifier.GetString2(-1144102331)
        Me.GetGridMenu().Size = New System.Drawing.Size(258, 418)
        Me.GetEditMenuItem().Image = ImageResources.GetBitmap303()
        Me.GetEditMenuItem().Name = CallerVerifier.GetString2(-1144201236)
        Me.GetEditMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetEditMenuItem().Text = CallerVerifier.GetString2(-1144241714)
        Me.GetCloseMenuItem().Image = ImageResources.BitmapResource008()
        Me.GetCloseMenuItem().Name = CallerVerifier.GetString2(-1144057294)
        Me.GetCloseMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetCloseMenuItem().Text = CallerVerifier.GetString2(-1144024499)
        Me.GetOpenMenuItem().Image = ImageResources.LoadBitmap094()
        Me.GetOpenMenuItem().Name = CallerVerifier.GetString2(-1144201301)
        Me.GetOpenMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetOpenMenuItem().Text = CallerVerifier.GetString2(-1144025067)
        Me.GetFirstSeparator().Name = CallerVerifier.GetString2(-1144057260)
        Me.GetFirstSeparator().Size = New System.Drawing.Size(254, 6)
        Me.GetDetailMenuItem().Image = ImageResources.GetBitmap085()
        Me.GetDetailMenuItem().Name = CallerVerifier.GetString2(-1144056889)
        Me.GetDetailMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetDetailMenuItem().Text = CallerVerifier.GetString2(-1144056960)
        Me.GetViewMenuItem().Image = ImageResources.GetBitmap091()
        Me.GetViewMenuItem().Name = CallerVerifier.GetString2(-1144056991)
        Me.GetViewMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetViewMenuItem().Text = CallerVerifier.GetString2(-1144057052)
        Me.GetSecondSeparator().Name = CallerVerifier.GetString2(-1144057722)
        Me.GetSecondSeparator().Size = New System.Drawing.Size(254, 6)
        Me.GetGroupByMenuItem().Image = ImageResources.GetBitmap410()
        Me.GetGroupByMenuItem().Name = CallerVerifier.GetString2(-1143132552)
        Me.GetGroupByMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetGroupByMenuItem().Text = CallerVerifier.GetString2(-1144320334)
        Me.GetUndoMenuItem().Image = ImageResources.GetBitmap34()
        Me.GetUndoMenuItem().Name = CallerVerifier.GetString2(-1143159817)
        Me.GetUndoMenuItem().ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.GetUndoMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetUndoMenuItem().Text = CallerVerifier.GetString2(-1143132491)
        Me.GetSortMenuItem().Image = ImageResources.GetBitmap1214()
        Me.GetSortMenuItem().Name = CallerVerifier.GetString2(-1143159932)
        Me.GetSortMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetSortMenuItem().Text = CallerVerifier.GetString2(-1143133665)
        Me.GetQuickFilterMenuItem().Image = ImageResources.GetBitmap922()
        Me.GetQuickFilterMenuItem().Name = CallerVerifier.GetString2(-1143132639)
        Me.GetQuickFilterMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetQuickFilterMenuItem().Text = CallerVerifier.GetString2(-1143133246)
        Me.GetThirdSeparator().Name = CallerVerifier.GetString2(-1144056839)
        Me.GetThirdSeparator().Size = New System.Drawing.Size(254, 6)
        Me.GetFilterMenuItem().Name = CallerVerifier.GetString2(-1143132224)
        Me.GetFilterMenuItem().ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.GetFilterMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetFilterMenuItem().Text = CallerVerifier.GetString2(-1144022401)
        Me.GetSummaryMenuItem().Name = CallerVerifier.GetString2(-1143132259)
        Me.GetSummaryMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetSummaryMenuItem().Text = CallerVerifier.GetString2(-1144022477)
        Me.GetSummaryMenuItem().ToolTipText = CallerVerifier.GetString2(-1143133307)
        Me.GetGroupMenuItem().Name = CallerVerifier.GetString2(-1143132328)
        Me.GetGroupMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetGroupMenuItem().Text = CallerVerifier.GetString2(-1144022030)
        Me.GetColumnsMenuItem().Name = CallerVerifier.GetString2(-1143132397)
        Me.GetColumnsMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetColumnsMenuItem().Text = CallerVerifier.GetString2(-1144022087)
        Me.GetColumnsMenuItem().ToolTipText = CallerVerifier.GetString2(-1143133384)
        Me.GetSelectAllMenuItem().Name = CallerVerifier.GetString2(-1143131964)
        Me.GetSelectAllMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetSelectAllMenuItem().Text = CallerVerifier.GetString2(-1144022164)
        Me.GetResetMenuItem().Name = CallerVerifier.GetString2(-1143132019)
        Me.GetResetMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetResetMenuItem().Text = CallerVerifier.GetString2(-1144022312)
        Me.GetResetMenuItem().ToolTipText = CallerVerifier.GetString2(-1143133069)
        Me.GetShowMenuItem().Name = CallerVerifier.GetString2(-1143132086)
        Me.GetShowMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetShowMenuItem().Text = CallerVerifier.GetString2(-1144022217)
        Me.GetShowMenuItem().ToolTipText = CallerVerifier.GetString2(-1143132778)
        Me.GetFooterMenuItem().Name = CallerVerifier.GetString2(-1143132105)
        Me.GetFooterMenuItem().Size = New System.Drawing.Size(257, 22)
        Me.GetFooterMenuItem().Text = CallerVerifier.GetString2(-1144021792)
        Me.GetFooterMenuItem().ToolTipText = CallerVerifier.GetString2(-1144021801)
        Me.GetDataView().Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.GetDataView().Appearance.HeaderPanel.Options.UseFont = True
        Me.GetDataView().Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GetDataView().Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetDataView().Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetDataView().ColumnPanelRowHeight = 45
        Me.GetDataView().GridControl = Me.GetDataGrid()
        Me.GetDataView().HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GetDataView().Name = CallerVerifier.GetString2(-1144057057)
        Me.GetDataView().OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetDataView().OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetDataView().OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GetDataView().OptionsSelection.MultiSelect = True
        Me.GetDataView().OptionsView.ColumnAutoWidth = False
        Me.GetDataView().OptionsView.EnableAppearanceEvenRow = True
        Me.GetDataView().OptionsView.EnableAppearanceOddRow = True
        Me.GetDataView().OptionsView.RowAutoHeight = True
        Me.GetDataView().OptionsView.ShowGroupPanel = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 520)
        Me.Controls.Add(Me.GetDataGrid())
        Me.Controls.Add(Me.GetLeftDock())
        Me.Controls.Add(Me.GetRightDock())
        Me.Controls.Add(Me.GetBottomDock())
        Me.Controls.Add(Me.GetTopDock())
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143131662)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143131692)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143131713)
        CType(Me.GetBarManager(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDataGrid(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGridMenu().ResumeLayout(False)
        CType(Me.GetDataView(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
