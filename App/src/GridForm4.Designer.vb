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
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FilterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GroupCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AddButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.MenuSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.SortAscButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SortDescButton = New DevExpress.XtraBars.BarButtonItem()
        Me.UnsortButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FilterButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.PasteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.NewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SortButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ViewCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HintStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.CountStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.TimeStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.DetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupByMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.FilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SummaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColumnsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FooterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewCheckItem, Me.NewButton, Me.FilterCheckItem, Me.SaveButton, Me.PrintButton, Me.GroupCheckItem, Me.InfoStatic, Me.ExportButton, Me.RefreshButton, Me.PasteButton, Me.SortButton, Me.AutoCheckItem, Me.AddButton, Me.MenuSubItem, Me.SortAscButton, Me.SortDescButton, Me.UnsortButton, Me.CloseButton, Me.HelpButton, Me.PreviewButton, Me.EditItem, Me.DeleteItem, Me.RefreshItem, Me.ExportItem, Me.PrintItem, Me.FilterButton})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 33
        Me.BarManager.StatusBar = Me.SecondBar
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AddButton), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoStatic)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
        Me.PrintButton.Caption = CallerVerifier.GetString2(-1144202452)
        Me.PrintButton.Id = 7
        Me.PrintButton.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.PrintButton.Name = CallerVerifier.GetString2(-1144202443)
        Me.PrintButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.FilterCheckItem.AllowRightClickInMenu = False
        Me.FilterCheckItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FilterCheckItem.Id = 5
        Me.FilterCheckItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FilterCheckItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FilterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.GroupCheckItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.GroupCheckItem.Id = 8
        Me.GroupCheckItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.GroupCheckItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.GroupCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.AddButton.Caption = CallerVerifier.GetString2(-1144292277)
        Me.AddButton.Id = 19
        Me.AddButton.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.AddButton.Name = CallerVerifier.GetString2(-1144292258)
        Me.AddButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.AutoCheckItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.AutoCheckItem.Id = 18
        Me.AutoCheckItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.AutoCheckItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.AutoCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.MenuSubItem.Caption = CallerVerifier.GetString2(-1144333300)
        Me.MenuSubItem.Id = 20
        Me.MenuSubItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.MenuSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SortAscButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SortDescButton), New DevExpress.XtraBars.LinkPersistInfo(Me.UnsortButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpButton), New DevExpress.XtraBars.LinkPersistInfo(Me.EditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem)})
        Me.MenuSubItem.Name = CallerVerifier.GetString2(-1144023530)
        Me.MenuSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.SortAscButton.Caption = CallerVerifier.GetString2(-1144320334)
        Me.SortAscButton.Id = 21
        Me.SortAscButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SortAscButton.Name = CallerVerifier.GetString2(-1144024000)
        Me.SortAscButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.SortDescButton.Caption = CallerVerifier.GetString2(-1143133654)
        Me.SortDescButton.Id = 22
        Me.SortDescButton.ImageOptions.Image = ImageResources.GetBitmap34()
        Me.SortDescButton.Name = CallerVerifier.GetString2(-1144022548)
        Me.SortDescButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.UnsortButton.Caption = CallerVerifier.GetString2(-1143133665)
        Me.UnsortButton.Id = 23
        Me.UnsortButton.ImageOptions.Image = ImageResources.GetBitmap1214()
        Me.UnsortButton.Name = CallerVerifier.GetString2(-1144023410)
        Me.UnsortButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.FilterButton.Caption = CallerVerifier.GetString2(-1143133246)
        Me.FilterButton.Id = 32
        Me.FilterButton.ImageOptions.Image = ImageResources.GetBitmap922()
        Me.FilterButton.Name = CallerVerifier.GetString2(-1144022118)
        Me.FilterButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.CloseButton.Caption = CallerVerifier.GetString2(-1144022401)
        Me.CloseButton.Id = 24
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144023365)
        Me.HelpButton.Caption = CallerVerifier.GetString2(-1144022477)
        Me.HelpButton.Id = 25
        Me.HelpButton.Name = CallerVerifier.GetString2(-1144023296)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143133307)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.HelpButton.SuperTip = SuperToolTip1
        Me.EditItem.Caption = CallerVerifier.GetString2(-1144022030)
        Me.EditItem.Id = 27
        Me.EditItem.Name = CallerVerifier.GetString2(-1144022347)
        Me.PreviewButton.Caption = CallerVerifier.GetString2(-1144022087)
        Me.PreviewButton.Id = 26
        Me.PreviewButton.Name = CallerVerifier.GetString2(-1144022996)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143133384)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.PreviewButton.SuperTip = SuperToolTip2
        Me.DeleteItem.Caption = CallerVerifier.GetString2(-1144022164)
        Me.DeleteItem.Id = 28
        Me.DeleteItem.Name = CallerVerifier.GetString2(-1144022848)
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144022312)
        Me.RefreshItem.Id = 29
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144022488)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143133069)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RefreshItem.SuperTip = SuperToolTip3
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144022217)
        Me.ExportItem.Id = 30
        Me.ExportItem.Name = CallerVerifier.GetString2(-1144022040)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1143132778)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ExportItem.SuperTip = SuperToolTip4
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144021792)
        Me.PrintItem.Id = 31
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144022057)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1144021801)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.PrintItem.SuperTip = SuperToolTip5
        Me.RefreshButton.Caption = CallerVerifier.GetString2(-1144202078)
        Me.RefreshButton.Id = 12
        Me.RefreshButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.RefreshButton.Name = CallerVerifier.GetString2(-1144202101)
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.InfoStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoStatic.Id = 9
        Me.InfoStatic.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoStatic.Name = CallerVerifier.GetString2(-1144202083)
        Me.InfoStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144673378))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        Me.InfoStatic.SuperTip = SuperToolTip6
        Me.SecondBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.SecondBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SecondBar.DockCol = 0
        Me.SecondBar.DockRow = 0
        Me.SecondBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SecondBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PasteButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton), New DevExpress.XtraBars.LinkPersistInfo(Me.NewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SortButton, True)})
        Me.SecondBar.OptionsBar.AllowQuickCustomization = False
        Me.SecondBar.OptionsBar.DrawDragBorder = False
        Me.SecondBar.OptionsBar.UseWholeRow = True
        Me.SecondBar.Text = CallerVerifier.GetString2(-1144024158)
        Me.PasteButton.Caption = CallerVerifier.GetString2(-1144241714)
        Me.PasteButton.Id = 14
        Me.PasteButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.PasteButton.Name = CallerVerifier.GetString2(-1144201892)
        Me.PasteButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.PasteButton.SuperTip = SuperToolTip7
        Me.PasteButton.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.ExportButton.Caption = CallerVerifier.GetString2(-1144025067)
        Me.ExportButton.Id = 11
        Me.ExportButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.ExportButton.Name = CallerVerifier.GetString2(-1144205561)
        Me.ExportButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ExportButton.SuperTip = SuperToolTip8
        Me.NewButton.Caption = CallerVerifier.GetString2(-1144024499)
        Me.NewButton.Id = 4
        Me.NewButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.NewButton.Name = CallerVerifier.GetString2(-1144201544)
        Me.NewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.NewButton.SuperTip = SuperToolTip9
        Me.SortButton.Caption = CallerVerifier.GetString2(-1143132491)
        Me.SortButton.Id = 17
        Me.SortButton.ImageOptions.Image = ImageResources.GetBitmap34()
        Me.SortButton.Name = CallerVerifier.GetString2(-1143160267)
        Me.SortButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(770, 26)
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 494)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(770, 26)
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 26)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 468)
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(770, 26)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 468)
        Me.ViewCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ViewCheckItem.Id = 1
        Me.ViewCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        Me.SaveButton.Caption = CallerVerifier.GetString2(-1144202078)
        Me.SaveButton.Id = 6
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144201674)
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        Me.HintStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintStatic.Id = 9
        Me.HintStatic.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintStatic.Name = CallerVerifier.GetString2(-1144021480)
        Me.HintStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.HintStatic.SuperTip = SuperToolTip10
        Me.CountStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CountStatic.Id = 9
        Me.CountStatic.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.CountStatic.Name = CallerVerifier.GetString2(-1144233763)
        Me.CountStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.CountStatic.SuperTip = SuperToolTip11
        Me.TimeStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TimeStatic.Id = 9
        Me.TimeStatic.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.TimeStatic.Name = CallerVerifier.GetString2(-1144201703)
        Me.TimeStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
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
        Me.TimeStatic.SuperTip = SuperToolTip12
        Me.DataGrid.ContextMenuStrip = Me.GridMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 26)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(770, 468)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditMenuItem, Me.CloseMenuItem, Me.OpenMenuItem, Me.FirstSeparator, Me.DetailMenuItem, Me.ViewMenuItem, Me.SecondSeparator, Me.GroupByMenuItem, Me.UndoMenuItem, Me.SortMenuItem, Me.QuickFilterMenuItem, Me.ThirdSeparator, Me.FilterMenuItem, Me.SummaryMenuItem, Me.GroupMenuItem, Me.ColumnsMenuItem, Me.SelectAllMenuItem, Me.ResetMenuItem, Me.ShowMenuItem, Me.FooterMenuItem})
        Me.GridMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridMenu.Size = New System.Drawing.Size(258, 418)
        Me.EditMenuItem.Image = ImageResources.GetBitmap303()
        Me.EditMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.EditMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.EditMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        Me.CloseMenuItem.Image = ImageResources.BitmapResource008()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.CloseMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        Me.OpenMenuItem.Image = ImageResources.LoadBitmap094()
        Me.OpenMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.OpenMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.OpenMenuItem.Text = CallerVerifier.GetString2(-1144025067)
        Me.FirstSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.FirstSeparator.Size = New System.Drawing.Size(254, 6)
        Me.DetailMenuItem.Image = ImageResources.GetBitmap085()
        Me.DetailMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.DetailMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.DetailMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        Me.ViewMenuItem.Image = ImageResources.GetBitmap091()
        Me.ViewMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ViewMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ViewMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        Me.SecondSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.SecondSeparator.Size = New System.Drawing.Size(254, 6)
        Me.GroupByMenuItem.Image = ImageResources.GetBitmap410()
        Me.GroupByMenuItem.Name = CallerVerifier.GetString2(-1143132552)
        Me.GroupByMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GroupByMenuItem.Text = CallerVerifier.GetString2(-1144320334)
        Me.UndoMenuItem.Image = ImageResources.GetBitmap34()
        Me.UndoMenuItem.Name = CallerVerifier.GetString2(-1143159817)
        Me.UndoMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.UndoMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.UndoMenuItem.Text = CallerVerifier.GetString2(-1143132491)
        Me.SortMenuItem.Image = ImageResources.GetBitmap1214()
        Me.SortMenuItem.Name = CallerVerifier.GetString2(-1143159932)
        Me.SortMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.SortMenuItem.Text = CallerVerifier.GetString2(-1143133665)
        Me.QuickFilterMenuItem.Image = ImageResources.GetBitmap922()
        Me.QuickFilterMenuItem.Name = CallerVerifier.GetString2(-1143132639)
        Me.QuickFilterMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.QuickFilterMenuItem.Text = CallerVerifier.GetString2(-1143133246)
        Me.ThirdSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.ThirdSeparator.Size = New System.Drawing.Size(254, 6)
        Me.FilterMenuItem.Name = CallerVerifier.GetString2(-1143132224)
        Me.FilterMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.FilterMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FilterMenuItem.Text = CallerVerifier.GetString2(-1144022401)
        Me.SummaryMenuItem.Name = CallerVerifier.GetString2(-1143132259)
        Me.SummaryMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.SummaryMenuItem.Text = CallerVerifier.GetString2(-1144022477)
        Me.SummaryMenuItem.ToolTipText = CallerVerifier.GetString2(-1143133307)
        Me.GroupMenuItem.Name = CallerVerifier.GetString2(-1143132328)
        Me.GroupMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GroupMenuItem.Text = CallerVerifier.GetString2(-1144022030)
        Me.ColumnsMenuItem.Name = CallerVerifier.GetString2(-1143132397)
        Me.ColumnsMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ColumnsMenuItem.Text = CallerVerifier.GetString2(-1144022087)
        Me.ColumnsMenuItem.ToolTipText = CallerVerifier.GetString2(-1143133384)
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1143131964)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144022164)
        Me.ResetMenuItem.Name = CallerVerifier.GetString2(-1143132019)
        Me.ResetMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ResetMenuItem.Text = CallerVerifier.GetString2(-1144022312)
        Me.ResetMenuItem.ToolTipText = CallerVerifier.GetString2(-1143133069)
        Me.ShowMenuItem.Name = CallerVerifier.GetString2(-1143132086)
        Me.ShowMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ShowMenuItem.Text = CallerVerifier.GetString2(-1144022217)
        Me.ShowMenuItem.ToolTipText = CallerVerifier.GetString2(-1143132778)
        Me.FooterMenuItem.Name = CallerVerifier.GetString2(-1143132105)
        Me.FooterMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FooterMenuItem.Text = CallerVerifier.GetString2(-1144021792)
        Me.FooterMenuItem.ToolTipText = CallerVerifier.GetString2(-1144021801)
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.ColumnPanelRowHeight = 45
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.DataView.Name = CallerVerifier.GetString2(-1144057057)
        Me.DataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.ColumnAutoWidth = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143131662)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143131692)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143131713)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
