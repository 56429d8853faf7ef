Partial Public NotInheritable Class ReportDesignerForm
    Inherits DevExpress.XtraEditors.XtraForm

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim barInfo1 As DevExpress.XtraReports.UserDesigner.BarInfo = New DevExpress.XtraReports.UserDesigner.BarInfo()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportDesignerForm))
        Dim xrDesignPanelListener1 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Dim xrDesignPanelListener2 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Dim xrDesignPanelListener3 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Dim xrDesignPanelListener4 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Dim xrDesignPanelListener5 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Dim xrDesignPanelListener6 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Dim xrDesignPanelListener7 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Dim xrDesignPanelListener8 As DevExpress.XtraReports.UserDesigner.XRDesignPanelListener = New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener()
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.DesignBarManager = New DevExpress.XtraReports.UserDesigner.XRDesignBarManager(Me._components)
        Me.DesignToolbar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.FileMenu = New DevExpress.XtraBars.BarSubItem()
        Me.NewReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.OpenReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SaveReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SaveAllItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.PrintPreviewItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.PrintItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.UndoItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.RedoItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.EditMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CutItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CopyItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.PasteItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.DeleteItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SelectAllItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.FindItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ReplaceItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.InsertMenu = New DevExpress.XtraBars.BarSubItem()
        Me.TabButtonsList = New DevExpress.XtraReports.UserDesigner.BarReportTabButtonsListItem()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarsList = New DevExpress.XtraReports.UserDesigner.XRBarToolbarsListItem()
        Me.FormatMenu = New DevExpress.XtraBars.BarSubItem()
        Me.DockPanelsList = New DevExpress.XtraReports.UserDesigner.BarDockPanelsListItem()
        Me.ToolsMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ForeColorItem = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        Me.BackColorItem = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        Me.AlignMenu = New DevExpress.XtraBars.BarSubItem()
        Me.AlignLeftItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.AlignRightItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.AlignTopItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SizeMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SameWidthItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SameHeightItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SameSizeItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CenterItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ArrangeMenu = New DevExpress.XtraBars.BarSubItem()
        Me.BringToFrontItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.InsertControlItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.InsertTableItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.UngroupItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.LockItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.UnlockItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.InsertSubreportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.WindowMenu = New DevExpress.XtraBars.BarSubItem()
        Me.AlignTextLeftItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ZoomOutItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ShowGridItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SnapToGridItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.HelpMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ReportWizardItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.HelpItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ContentsItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SearchItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ReportMenu = New DevExpress.XtraBars.BarSubItem()
        Me.PreviewItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.RunItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ScriptsItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.PageSetupItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.DataMenu = New DevExpress.XtraBars.BarSubItem()
        Me.BindingItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.AboutItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ToolsSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.rulerItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.CustomizeItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.LayoutMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ShowRulerCheck = New DevExpress.XtraReports.UserDesigner.CommandBarCheckItem()
        Me.CascadeItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.ShowGuidesItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.SnapLinesItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.MdiChildrenList = New DevExpress.XtraBars.BarMdiChildrenListItem()
        Me.PropertiesBar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.ToolboxBar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.FontNameEdit = New DevExpress.XtraBars.BarEditItem()
        Me.RecentlyUsedFontsCombo = New DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox()
        Me.FontSizeEdit = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryFontSizeCombo = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        Me.alignmentBar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.secondaryBar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        Me.statusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.barCommandItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.zoomBarItem = New DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem()
        Me.secondRepositoryComboBox = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        Me.ZoomInItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        Me.topDock = New DevExpress.XtraBars.BarDockControl()
        Me.bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.leftDock = New DevExpress.XtraBars.BarDockControl()
        Me.rightDock = New DevExpress.XtraBars.BarDockControl()
        Me.dockManager = New DevExpress.XtraReports.UserDesigner.XRDesignDockManager(Me._components)
        Me.outlinePanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.searchPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.reportExplorerPanel = New DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel()
        Me.errorListContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.fieldListPanel = New DevExpress.XtraReports.UserDesigner.FieldListDockPanel()
        Me.reportExplorerContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.fourthDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.propertyGridPanel = New DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel()
        Me.fifthDesignContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.reportGalleryPanel = New DevExpress.XtraReports.UserDesigner.ReportGalleryDockPanel()
        Me.fieldListContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.firstDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        Me.groupAndSortPanel = New DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel()
        Me.designContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.errorListPanel = New DevExpress.XtraReports.UserDesigner.ErrorListDockPanel()
        Me.reportGalleryContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        Me.MdiController = New DevExpress.XtraReports.UserDesigner.XRDesignMdiController(Me._components)
        CType(DesignBarManager(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RecentlyUsedFontsCombo(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryFontSizeCombo(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secondRepositoryComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dockManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.outlinePanel.SuspendLayout()
        Me.searchPanel.SuspendLayout()
        Me.reportExplorerPanel.SuspendLayout()
        Me.fieldListPanel.SuspendLayout()
        Me.fourthDockPanel.SuspendLayout()
        Me.propertyGridPanel.SuspendLayout()
        Me.reportGalleryPanel.SuspendLayout()
        Me.firstDockPanel.SuspendLayout()
        Me.groupAndSortPanel.SuspendLayout()
        Me.errorListPanel.SuspendLayout()
        CType(MdiController(), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        MainBar().BarName = CallerVerifier.GetString2(-1142892336)
        MainBar().DockCol = 0
        MainBar().DockRow = 0
        MainBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Left
        MainBar().OptionsBar.AllowQuickCustomization = False
        MainBar().Text = CallerVerifier.GetString2(-1142892382)
        barInfo1.Bar = MainBar()
        barInfo1.ToolboxType = DevExpress.XtraReports.UserDesigner.ToolboxType.Standard
        DesignBarManager().BarInfos.AddRange(New DevExpress.XtraReports.UserDesigner.BarInfo() {barInfo1})
        DesignBarManager().Bars.AddRange(New DevExpress.XtraBars.Bar() {DesignToolbar(), PropertiesBar(), ToolboxBar(), alignmentBar(), Me.secondaryBar, Me.statusBar, MainBar()})
        DesignBarManager().DockControls.Add(Me.topDock)
        DesignBarManager().DockControls.Add(Me.bottomDock)
        DesignBarManager().DockControls.Add(Me.leftDock)
        DesignBarManager().DockControls.Add(Me.rightDock)
        DesignBarManager().DockManager = Me.dockManager
        DesignBarManager().FontNameBox = RecentlyUsedFontsCombo()
        DesignBarManager().FontNameEdit = FontNameEdit()
        DesignBarManager().FontSizeBox = RepositoryFontSizeCombo()
        DesignBarManager().FontSizeEdit = FontSizeEdit()
        DesignBarManager().Form = Me
        DesignBarManager().FormattingToolbar = ToolboxBar()
        DesignBarManager().HintStaticItem = Me.statusItem
        DesignBarManager().ImageStream = CType(resources.GetObject(CallerVerifier.GetString2(-1142892406)), DevExpress.Utils.ImageCollectionStreamer)
        DesignBarManager().Items.AddRange(New DevExpress.XtraBars.BarItem() {FontNameEdit(), FontSizeEdit(), AlignLeftItem(), AlignRightItem(), AlignTopItem(), ForeColorItem(), BackColorItem(), SameWidthItem(), SameHeightItem(), SameSizeItem(), CenterItem(), InsertSubreportItem(), BringToFrontItem(), InsertControlItem(), InsertTableItem(), UngroupItem(), LockItem(), UnlockItem(), AlignTextLeftItem(), ZoomOutItem(), ShowGridItem(), SnapToGridItem(), ReportWizardItem(), HelpItem(), ContentsItem(), SearchItem(), PreviewItem(), RunItem(), ScriptsItem(), PageSetupItem(), BindingItem(), AboutItem(), rulerItem(), CustomizeItem(), NewReportItem(), SaveReportItem(), SaveAllItem(), PasteItem(), DeleteItem(), SelectAllItem(), CutItem(), CopyItem(), Me.statusItem, FileMenu(), EditMenu(), InsertMenu(), TabButtonsList(), ViewMenu(), ToolbarsList(), FormatMenu(), DockPanelsList(), ToolsMenu(), AlignMenu(), SizeMenu(), ArrangeMenu(), WindowMenu(), HelpMenu(), ReportMenu(), DataMenu(), ToolsSubMenu(), OpenReportItem(), PrintPreviewItem(), RedoItem(), FindItem(), ReplaceItem(), PrintItem(), LayoutMenu(), ShowRulerCheck(), CascadeItem(), ShowGuidesItem(), SnapLinesItem(), MdiChildrenList(), UndoItem(), Me.barCommandItem, Me.zoomBarItem, ZoomInItem()})
        DesignBarManager().LayoutToolbar = alignmentBar()
        DesignBarManager().MainMenu = DesignToolbar()
        DesignBarManager().MaxItemId = 76
        DesignBarManager().RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RecentlyUsedFontsCombo(), RepositoryFontSizeCombo(), Me.secondRepositoryComboBox})
        DesignBarManager().StatusBar = Me.secondaryBar
        DesignBarManager().Toolbar = PropertiesBar()
        DesignBarManager().TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[True]
        DesignBarManager().Updates.AddRange(New String() {CallerVerifier.GetString2(-1142892336)})
        DesignBarManager().ZoomItem = Me.zoomBarItem
        DesignToolbar().BarName = CallerVerifier.GetString2(-1142892436)
        DesignToolbar().DockCol = 0
        DesignToolbar().DockRow = 0
        DesignToolbar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        DesignToolbar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(FileMenu()), New DevExpress.XtraBars.LinkPersistInfo(EditMenu()), New DevExpress.XtraBars.LinkPersistInfo(InsertMenu()), New DevExpress.XtraBars.LinkPersistInfo(ToolsMenu()), New DevExpress.XtraBars.LinkPersistInfo(LayoutMenu())})
        DesignToolbar().OptionsBar.MultiLine = True
        DesignToolbar().OptionsBar.UseWholeRow = True
        DesignToolbar().Text = CallerVerifier.GetString2(-1142892436)
        FileMenu().Caption = CallerVerifier.GetString2(-1142892420)
        FileMenu().Id = 43
        FileMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(NewReportItem()), New DevExpress.XtraBars.LinkPersistInfo(OpenReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveAllItem(), True), New DevExpress.XtraBars.LinkPersistInfo(PrintPreviewItem()), New DevExpress.XtraBars.LinkPersistInfo(PrintItem()), New DevExpress.XtraBars.LinkPersistInfo(UndoItem()), New DevExpress.XtraBars.LinkPersistInfo(RedoItem(), True)})
        FileMenu().Name = CallerVerifier.GetString2(-1142892472)
        NewReportItem().Caption = CallerVerifier.GetString2(-1142892454)
        NewReportItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReport
        NewReportItem().Enabled = False
        NewReportItem().Hint = CallerVerifier.GetString2(-1142892457)
        NewReportItem().Id = 34
        NewReportItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.N Or System.Windows.Forms.Keys.Control)
        NewReportItem().Name = CallerVerifier.GetString2(-1142638204)
        OpenReportItem().Caption = CallerVerifier.GetString2(-1142892489)
        OpenReportItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReportWizard
        OpenReportItem().Enabled = False
        OpenReportItem().Hint = CallerVerifier.GetString2(-1142892514)
        OpenReportItem().Id = 60
        OpenReportItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.W Or System.Windows.Forms.Keys.Control)
        OpenReportItem().Name = CallerVerifier.GetString2(-1142638226)
        SaveReportItem().Caption = CallerVerifier.GetString2(-1142892085)
        SaveReportItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.OpenFile
        SaveReportItem().Enabled = False
        SaveReportItem().Hint = CallerVerifier.GetString2(-1142892092)
        SaveReportItem().Id = 35
        SaveReportItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.O Or System.Windows.Forms.Keys.Control)
        SaveReportItem().Name = CallerVerifier.GetString2(-1142892120)
        SaveAllItem().Caption = CallerVerifier.GetString2(-1142892098)
        SaveAllItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile
        SaveAllItem().Enabled = False
        SaveAllItem().Hint = CallerVerifier.GetString2(-1142892150)
        SaveAllItem().Id = 36
        SaveAllItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.S Or System.Windows.Forms.Keys.Control)
        SaveAllItem().Name = CallerVerifier.GetString2(-1142892132)
        PrintPreviewItem().Caption = CallerVerifier.GetString2(-1142892190)
        PrintPreviewItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs
        PrintPreviewItem().Enabled = False
        PrintPreviewItem().Hint = CallerVerifier.GetString2(-1142892176)
        PrintPreviewItem().Id = 61
        PrintPreviewItem().Name = CallerVerifier.GetString2(-1142638224)
        PrintItem().Caption = CallerVerifier.GetString2(-1142892246)
        PrintItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveAll
        PrintItem().Enabled = False
        PrintItem().Hint = CallerVerifier.GetString2(-1142892230)
        PrintItem().Id = 65
        PrintItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.L Or System.Windows.Forms.Keys.Control)
        PrintItem().Name = CallerVerifier.GetString2(-1142638312)
        UndoItem().Caption = CallerVerifier.GetString2(-1142892285)
        UndoItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Close
        UndoItem().Enabled = False
        UndoItem().Hint = CallerVerifier.GetString2(-1142892258)
        UndoItem().Id = 72
        UndoItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4 Or System.Windows.Forms.Keys.Control)
        UndoItem().Name = CallerVerifier.GetString2(-1142649271)
        RedoItem().Caption = CallerVerifier.GetString2(-1142891801)
        RedoItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.[Exit]
        RedoItem().Enabled = False
        RedoItem().Hint = CallerVerifier.GetString2(-1142891789)
        RedoItem().Id = 62
        RedoItem().Name = CallerVerifier.GetString2(-1142638246)
        EditMenu().Caption = CallerVerifier.GetString2(-1142891814)
        EditMenu().Id = 44
        EditMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CutItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CopyItem()), New DevExpress.XtraBars.LinkPersistInfo(PasteItem(), True), New DevExpress.XtraBars.LinkPersistInfo(DeleteItem()), New DevExpress.XtraBars.LinkPersistInfo(SelectAllItem()), New DevExpress.XtraBars.LinkPersistInfo(FindItem()), New DevExpress.XtraBars.LinkPersistInfo(ReplaceItem(), True)})
        EditMenu().Name = CallerVerifier.GetString2(-1142891818)
        CutItem().Caption = CallerVerifier.GetString2(-1142891872)
        CutItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Undo
        CutItem().Enabled = False
        CutItem().Hint = CallerVerifier.GetString2(-1142891844)
        CutItem().Id = 40
        CutItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Z Or System.Windows.Forms.Keys.Control)
        CutItem().Name = CallerVerifier.GetString2(-1142891874)
        CopyItem().Caption = CallerVerifier.GetString2(-1142891928)
        CopyItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Redo
        CopyItem().Enabled = False
        CopyItem().Hint = CallerVerifier.GetString2(-1142891932)
        CopyItem().Id = 41
        CopyItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Y Or System.Windows.Forms.Keys.Control)
        CopyItem().Name = CallerVerifier.GetString2(-1142891962)
        PasteItem().Caption = CallerVerifier.GetString2(-1142891952)
        PasteItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Cut
        PasteItem().Enabled = False
        PasteItem().Hint = CallerVerifier.GetString2(-1142891987)
        PasteItem().Id = 37
        PasteItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.X Or System.Windows.Forms.Keys.Control)
        PasteItem().Name = CallerVerifier.GetString2(-1142892009)
        DeleteItem().Caption = CallerVerifier.GetString2(-1142891550)
        DeleteItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Copy
        DeleteItem().Enabled = False
        DeleteItem().Hint = CallerVerifier.GetString2(-1142891522)
        DeleteItem().Id = 38
        DeleteItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.C Or System.Windows.Forms.Keys.Control)
        DeleteItem().Name = CallerVerifier.GetString2(-1142891562)
        SelectAllItem().Caption = CallerVerifier.GetString2(-1142891616)
        SelectAllItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Paste
        SelectAllItem().Enabled = False
        SelectAllItem().Hint = CallerVerifier.GetString2(-1142891597)
        SelectAllItem().Id = 39
        SelectAllItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.V Or System.Windows.Forms.Keys.Control)
        SelectAllItem().Name = CallerVerifier.GetString2(-1142891670)
        FindItem().Caption = CallerVerifier.GetString2(-1142891653)
        FindItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Delete
        FindItem().Enabled = False
        FindItem().Hint = CallerVerifier.GetString2(-1142891659)
        FindItem().Id = 63
        FindItem().Name = CallerVerifier.GetString2(-1142638292)
        ReplaceItem().Caption = CallerVerifier.GetString2(-1142891684)
        ReplaceItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SelectAll
        ReplaceItem().Enabled = False
        ReplaceItem().Hint = CallerVerifier.GetString2(-1142891742)
        ReplaceItem().Id = 64
        ReplaceItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.A Or System.Windows.Forms.Keys.Control)
        ReplaceItem().Name = CallerVerifier.GetString2(-1142638282)
        InsertMenu().Caption = CallerVerifier.GetString2(-1142891748)
        InsertMenu().Id = 45
        InsertMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(TabButtonsList()), New DevExpress.XtraBars.LinkPersistInfo(ViewMenu(), True), New DevExpress.XtraBars.LinkPersistInfo(FormatMenu(), True)})
        InsertMenu().Name = CallerVerifier.GetString2(-1142891288)
        TabButtonsList().Caption = CallerVerifier.GetString2(-1142891268)
        TabButtonsList().Id = 46
        TabButtonsList().Name = CallerVerifier.GetString2(-1142891326)
        ViewMenu().Caption = CallerVerifier.GetString2(-1142891353)
        ViewMenu().Id = 47
        ViewMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ToolbarsList())})
        ViewMenu().Name = CallerVerifier.GetString2(-1144023530)
        ToolbarsList().Caption = CallerVerifier.GetString2(-1142891353)
        ToolbarsList().Id = 48
        ToolbarsList().Name = CallerVerifier.GetString2(-1142891337)
        FormatMenu().Caption = CallerVerifier.GetString2(-1142891374)
        FormatMenu().Id = 49
        FormatMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DockPanelsList())})
        FormatMenu().Name = CallerVerifier.GetString2(-1144023339)
        DockPanelsList().Caption = CallerVerifier.GetString2(-1142891374)
        DockPanelsList().DockManager = Nothing
        DockPanelsList().Id = 50
        DockPanelsList().Name = CallerVerifier.GetString2(-1142891421)
        DockPanelsList().ShowCustomizationItem = False
        DockPanelsList().ShowDockPanels = True
        DockPanelsList().ShowToolbars = False
        ToolsMenu().Caption = CallerVerifier.GetString2(-1142891442)
        ToolsMenu().Id = 51
        ToolsMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ForeColorItem()), New DevExpress.XtraBars.LinkPersistInfo(BackColorItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignMenu(), True), New DevExpress.XtraBars.LinkPersistInfo(SizeMenu()), New DevExpress.XtraBars.LinkPersistInfo(ArrangeMenu(), True), New DevExpress.XtraBars.LinkPersistInfo(WindowMenu()), New DevExpress.XtraBars.LinkPersistInfo(HelpMenu(), True), New DevExpress.XtraBars.LinkPersistInfo(ReportMenu()), New DevExpress.XtraBars.LinkPersistInfo(DataMenu(), True), New DevExpress.XtraBars.LinkPersistInfo(ToolsSubMenu(), True)})
        ToolsMenu().Name = CallerVerifier.GetString2(-1142891432)
        ForeColorItem().ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        ForeColorItem().Caption = CallerVerifier.GetString2(-1142891480)
        ForeColorItem().CloseSubMenuOnClickMode = DevExpress.Utils.DefaultBoolean.[False]
        ForeColorItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ForeColor
        ForeColorItem().Enabled = False
        ForeColorItem().Hint = CallerVerifier.GetString2(-1142891472)
        ForeColorItem().Id = 5
        ForeColorItem().Name = CallerVerifier.GetString2(-1142891038)
        BackColorItem().ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        BackColorItem().Caption = CallerVerifier.GetString2(-1142891017)
        BackColorItem().CloseSubMenuOnClickMode = DevExpress.Utils.DefaultBoolean.[False]
        BackColorItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BackColor
        BackColorItem().Enabled = False
        BackColorItem().Hint = CallerVerifier.GetString2(-1142891041)
        BackColorItem().Id = 6
        BackColorItem().Name = CallerVerifier.GetString2(-1142891127)
        AlignMenu().Caption = CallerVerifier.GetString2(-1142891106)
        AlignMenu().Id = 52
        AlignMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(AlignLeftItem(), True), New DevExpress.XtraBars.LinkPersistInfo(AlignRightItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignTopItem())})
        AlignMenu().Name = CallerVerifier.GetString2(-1142891158)
        AlignLeftItem().Caption = CallerVerifier.GetString2(-1142891164)
        AlignLeftItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontBold
        AlignLeftItem().Enabled = False
        AlignLeftItem().Hint = CallerVerifier.GetString2(-1142891152)
        AlignLeftItem().Id = 2
        AlignLeftItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.B Or System.Windows.Forms.Keys.Control)
        AlignLeftItem().Name = CallerVerifier.GetString2(-1142891169)
        AlignRightItem().Caption = CallerVerifier.GetString2(-1142891219)
        AlignRightItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontItalic
        AlignRightItem().Enabled = False
        AlignRightItem().Hint = CallerVerifier.GetString2(-1142891201)
        AlignRightItem().Id = 3
        AlignRightItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.I Or System.Windows.Forms.Keys.Control)
        AlignRightItem().Name = CallerVerifier.GetString2(-1142891260)
        AlignTopItem().Caption = CallerVerifier.GetString2(-1142890776)
        AlignTopItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontUnderline
        AlignTopItem().Enabled = False
        AlignTopItem().Hint = CallerVerifier.GetString2(-1142890753)
        AlignTopItem().Id = 4
        AlignTopItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.U Or System.Windows.Forms.Keys.Control)
        AlignTopItem().Name = CallerVerifier.GetString2(-1142890810)
        SizeMenu().Caption = CallerVerifier.GetString2(-1142890833)
        SizeMenu().Id = 53
        SizeMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(SameWidthItem(), True), New DevExpress.XtraBars.LinkPersistInfo(SameHeightItem()), New DevExpress.XtraBars.LinkPersistInfo(SameSizeItem()), New DevExpress.XtraBars.LinkPersistInfo(CenterItem())})
        SizeMenu().Name = CallerVerifier.GetString2(-1142890824)
        SameWidthItem().Caption = CallerVerifier.GetString2(-1142890865)
        SameWidthItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyLeft
        SameWidthItem().Enabled = False
        SameWidthItem().Hint = CallerVerifier.GetString2(-1142890853)
        SameWidthItem().Id = 7
        SameWidthItem().Name = CallerVerifier.GetString2(-1142890896)
        SameHeightItem().Caption = CallerVerifier.GetString2(-1142890917)
        SameHeightItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyCenter
        SameHeightItem().Enabled = False
        SameHeightItem().Hint = CallerVerifier.GetString2(-1142890923)
        SameHeightItem().Id = 8
        SameHeightItem().Name = CallerVerifier.GetString2(-1142891008)
        SameSizeItem().Caption = CallerVerifier.GetString2(-1142890519)
        SameSizeItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyRight
        SameSizeItem().Enabled = False
        SameSizeItem().Hint = CallerVerifier.GetString2(-1142890501)
        SameSizeItem().Id = 9
        SameSizeItem().Name = CallerVerifier.GetString2(-1142890537)
        CenterItem().Caption = CallerVerifier.GetString2(-1142890833)
        CenterItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyJustify
        CenterItem().Enabled = False
        CenterItem().Hint = CallerVerifier.GetString2(-1142890567)
        CenterItem().Id = 10
        CenterItem().Name = CallerVerifier.GetString2(-1142890600)
        ArrangeMenu().Caption = CallerVerifier.GetString2(-1142890656)
        ArrangeMenu().Id = 54
        ArrangeMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BringToFrontItem(), True), New DevExpress.XtraBars.LinkPersistInfo(InsertControlItem()), New DevExpress.XtraBars.LinkPersistInfo(InsertTableItem()), New DevExpress.XtraBars.LinkPersistInfo(UngroupItem(), True), New DevExpress.XtraBars.LinkPersistInfo(LockItem()), New DevExpress.XtraBars.LinkPersistInfo(UnlockItem()), New DevExpress.XtraBars.LinkPersistInfo(InsertSubreportItem(), True)})
        ArrangeMenu().Name = CallerVerifier.GetString2(-1142890637)
        BringToFrontItem().Caption = CallerVerifier.GetString2(-1142890676)
        BringToFrontItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignLeft
        BringToFrontItem().Enabled = False
        BringToFrontItem().Hint = CallerVerifier.GetString2(-1142890657)
        BringToFrontItem().Id = 12
        BringToFrontItem().Name = CallerVerifier.GetString2(-1142890704)
        InsertControlItem().Caption = CallerVerifier.GetString2(-1142890747)
        InsertControlItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignVerticalCenters
        InsertControlItem().Enabled = False
        InsertControlItem().Hint = CallerVerifier.GetString2(-1142890730)
        InsertControlItem().Id = 13
        InsertControlItem().Name = CallerVerifier.GetString2(-1142906670)
        InsertTableItem().Caption = CallerVerifier.GetString2(-1142890519)
        InsertTableItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignRight
        InsertTableItem().Enabled = False
        InsertTableItem().Hint = CallerVerifier.GetString2(-1142906692)
        InsertTableItem().Id = 14
        InsertTableItem().Name = CallerVerifier.GetString2(-1142906732)
        UngroupItem().Caption = CallerVerifier.GetString2(-1142906760)
        UngroupItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignTop
        UngroupItem().Enabled = False
        UngroupItem().Hint = CallerVerifier.GetString2(-1142906764)
        UngroupItem().Id = 15
        UngroupItem().Name = CallerVerifier.GetString2(-1142906842)
        LockItem().Caption = CallerVerifier.GetString2(-1142906828)
        LockItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignHorizontalCenters
        LockItem().Enabled = False
        LockItem().Hint = CallerVerifier.GetString2(-1142906875)
        LockItem().Id = 16
        LockItem().Name = CallerVerifier.GetString2(-1142906425)
        UnlockItem().Caption = CallerVerifier.GetString2(-1142906457)
        UnlockItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignBottom
        UnlockItem().Enabled = False
        UnlockItem().Hint = CallerVerifier.GetString2(-1142906448)
        UnlockItem().Id = 17
        UnlockItem().Name = CallerVerifier.GetString2(-1142906521)
        InsertSubreportItem().Caption = CallerVerifier.GetString2(-1142906550)
        InsertSubreportItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignToGrid
        InsertSubreportItem().Enabled = False
        InsertSubreportItem().Hint = CallerVerifier.GetString2(-1142906533)
        InsertSubreportItem().Id = 11
        InsertSubreportItem().Name = CallerVerifier.GetString2(-1142906620)
        WindowMenu().Caption = CallerVerifier.GetString2(-1142906129)
        WindowMenu().Id = 55
        WindowMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(AlignTextLeftItem(), True), New DevExpress.XtraBars.LinkPersistInfo(ZoomOutItem()), New DevExpress.XtraBars.LinkPersistInfo(ShowGridItem()), New DevExpress.XtraBars.LinkPersistInfo(SnapToGridItem())})
        WindowMenu().Name = CallerVerifier.GetString2(-1142906127)
        AlignTextLeftItem().Caption = CallerVerifier.GetString2(-1142906169)
        AlignTextLeftItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControlWidth
        AlignTextLeftItem().Enabled = False
        AlignTextLeftItem().Hint = CallerVerifier.GetString2(-1142906158)
        AlignTextLeftItem().Id = 18
        AlignTextLeftItem().Name = CallerVerifier.GetString2(-1142906235)
        ZoomOutItem().Caption = CallerVerifier.GetString2(-1142906271)
        ZoomOutItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToGrid
        ZoomOutItem().Enabled = False
        ZoomOutItem().Hint = CallerVerifier.GetString2(-1142906251)
        ZoomOutItem().Id = 19
        ZoomOutItem().Name = CallerVerifier.GetString2(-1142906336)
        ShowGridItem().Caption = CallerVerifier.GetString2(-1142906316)
        ShowGridItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControlHeight
        ShowGridItem().Enabled = False
        ShowGridItem().Hint = CallerVerifier.GetString2(-1142906362)
        ShowGridItem().Id = 20
        ShowGridItem().Name = CallerVerifier.GetString2(-1142905912)
        SnapToGridItem().Caption = CallerVerifier.GetString2(-1142905941)
        SnapToGridItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControl
        SnapToGridItem().Enabled = False
        SnapToGridItem().Hint = CallerVerifier.GetString2(-1142905945)
        SnapToGridItem().Id = 21
        SnapToGridItem().Name = CallerVerifier.GetString2(-1142905968)
        HelpMenu().Caption = CallerVerifier.GetString2(-1142905991)
        HelpMenu().Id = 56
        HelpMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ReportWizardItem(), True), New DevExpress.XtraBars.LinkPersistInfo(HelpItem()), New DevExpress.XtraBars.LinkPersistInfo(ContentsItem()), New DevExpress.XtraBars.LinkPersistInfo(SearchItem())})
        HelpMenu().Name = CallerVerifier.GetString2(-1142906041)
        ReportWizardItem().Caption = CallerVerifier.GetString2(-1142906068)
        ReportWizardItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceMakeEqual
        ReportWizardItem().Enabled = False
        ReportWizardItem().Hint = CallerVerifier.GetString2(-1142906062)
        ReportWizardItem().Id = 22
        ReportWizardItem().Name = CallerVerifier.GetString2(-1142905601)
        HelpItem().Caption = CallerVerifier.GetString2(-1142905638)
        HelpItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceIncrease
        HelpItem().Enabled = False
        HelpItem().Hint = CallerVerifier.GetString2(-1142905686)
        HelpItem().Id = 23
        HelpItem().Name = CallerVerifier.GetString2(-1142905711)
        ContentsItem().Caption = CallerVerifier.GetString2(-1142905731)
        ContentsItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceDecrease
        ContentsItem().Enabled = False
        ContentsItem().Hint = CallerVerifier.GetString2(-1142905779)
        ContentsItem().Id = 24
        ContentsItem().Name = CallerVerifier.GetString2(-1142905804)
        SearchItem().Caption = CallerVerifier.GetString2(-1142905840)
        SearchItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceConcatenate
        SearchItem().Enabled = False
        SearchItem().Hint = CallerVerifier.GetString2(-1142905374)
        SearchItem().Id = 25
        SearchItem().Name = CallerVerifier.GetString2(-1142905429)
        ReportMenu().Caption = CallerVerifier.GetString2(-1142905420)
        ReportMenu().Id = 57
        ReportMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(PreviewItem(), True), New DevExpress.XtraBars.LinkPersistInfo(RunItem()), New DevExpress.XtraBars.LinkPersistInfo(ScriptsItem()), New DevExpress.XtraBars.LinkPersistInfo(PageSetupItem())})
        ReportMenu().Name = CallerVerifier.GetString2(-1142905444)
        PreviewItem().Caption = CallerVerifier.GetString2(-1142906068)
        PreviewItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceMakeEqual
        PreviewItem().Enabled = False
        PreviewItem().Hint = CallerVerifier.GetString2(-1142906062)
        PreviewItem().Id = 26
        PreviewItem().Name = CallerVerifier.GetString2(-1142905477)
        RunItem().Caption = CallerVerifier.GetString2(-1142905638)
        RunItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceIncrease
        RunItem().Enabled = False
        RunItem().Hint = CallerVerifier.GetString2(-1142905686)
        RunItem().Id = 27
        RunItem().Name = CallerVerifier.GetString2(-1142905529)
        ScriptsItem().Caption = CallerVerifier.GetString2(-1142905731)
        ScriptsItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceDecrease
        ScriptsItem().Enabled = False
        ScriptsItem().Hint = CallerVerifier.GetString2(-1142905779)
        ScriptsItem().Id = 28
        ScriptsItem().Name = CallerVerifier.GetString2(-1142905556)
        PageSetupItem().Caption = CallerVerifier.GetString2(-1142905840)
        PageSetupItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceConcatenate
        PageSetupItem().Enabled = False
        PageSetupItem().Hint = CallerVerifier.GetString2(-1142905374)
        PageSetupItem().Id = 29
        PageSetupItem().Name = CallerVerifier.GetString2(-1142905591)
        DataMenu().Caption = CallerVerifier.GetString2(-1142905109)
        DataMenu().Id = 58
        DataMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BindingItem(), True), New DevExpress.XtraBars.LinkPersistInfo(AboutItem())})
        DataMenu().Name = CallerVerifier.GetString2(-1142905091)
        BindingItem().Caption = CallerVerifier.GetString2(-1142905139)
        BindingItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterHorizontally
        BindingItem().Enabled = False
        BindingItem().Hint = CallerVerifier.GetString2(-1142905135)
        BindingItem().Id = 30
        BindingItem().Name = CallerVerifier.GetString2(-1142905197)
        AboutItem().Caption = CallerVerifier.GetString2(-1142905217)
        AboutItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterVertically
        AboutItem().Enabled = False
        AboutItem().Hint = CallerVerifier.GetString2(-1142905267)
        AboutItem().Id = 31
        AboutItem().Name = CallerVerifier.GetString2(-1142905335)
        ToolsSubMenu().Caption = CallerVerifier.GetString2(-1142905321)
        ToolsSubMenu().Id = 59
        ToolsSubMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(rulerItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CustomizeItem())})
        ToolsSubMenu().Name = CallerVerifier.GetString2(-1142904862)
        rulerItem().Caption = CallerVerifier.GetString2(-1142904845)
        rulerItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BringToFront
        rulerItem().Enabled = False
        rulerItem().Hint = CallerVerifier.GetString2(-1142904891)
        rulerItem().Id = 32
        rulerItem().Name = CallerVerifier.GetString2(-1142904906)
        CustomizeItem().Caption = CallerVerifier.GetString2(-1142904936)
        CustomizeItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SendToBack
        CustomizeItem().Enabled = False
        CustomizeItem().Hint = CallerVerifier.GetString2(-1142904980)
        CustomizeItem().Id = 33
        CustomizeItem().Name = CallerVerifier.GetString2(-1142904993)
        LayoutMenu().Caption = CallerVerifier.GetString2(-1142905053)
        LayoutMenu().Id = 66
        LayoutMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(ShowRulerCheck(), True), New DevExpress.XtraBars.LinkPersistInfo(CascadeItem()), New DevExpress.XtraBars.LinkPersistInfo(ShowGuidesItem()), New DevExpress.XtraBars.LinkPersistInfo(SnapLinesItem()), New DevExpress.XtraBars.LinkPersistInfo(MdiChildrenList(), True)})
        LayoutMenu().Name = CallerVerifier.GetString2(-1142905027)
        ShowRulerCheck().BindableChecked = True
        ShowRulerCheck().Caption = CallerVerifier.GetString2(-1142905075)
        ShowRulerCheck().Checked = True
        ShowRulerCheck().CheckedCommand = DevExpress.XtraReports.UserDesigner.ReportCommand.ShowTabbedInterface
        ShowRulerCheck().Enabled = False
        ShowRulerCheck().Hint = CallerVerifier.GetString2(-1142905067)
        ShowRulerCheck().Id = 67
        ShowRulerCheck().Name = CallerVerifier.GetString2(-1142904611)
        ShowRulerCheck().UncheckedCommand = DevExpress.XtraReports.UserDesigner.ReportCommand.ShowWindowInterface
        CascadeItem().Caption = CallerVerifier.GetString2(-1142904668)
        CascadeItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.MdiCascade
        CascadeItem().Enabled = False
        CascadeItem().Hint = CallerVerifier.GetString2(-1142904651)
        CascadeItem().Id = 68
        CascadeItem().Name = CallerVerifier.GetString2(-1142649624)
        ShowGuidesItem().Caption = CallerVerifier.GetString2(-1142904766)
        ShowGuidesItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.MdiTileHorizontal
        ShowGuidesItem().Enabled = False
        ShowGuidesItem().Hint = CallerVerifier.GetString2(-1142904789)
        ShowGuidesItem().Id = 69
        ShowGuidesItem().Name = CallerVerifier.GetString2(-1142649614)
        SnapLinesItem().Caption = CallerVerifier.GetString2(-1142904801)
        SnapLinesItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.MdiTileVertical
        SnapLinesItem().Enabled = False
        SnapLinesItem().Hint = CallerVerifier.GetString2(-1142904350)
        SnapLinesItem().Id = 70
        SnapLinesItem().Name = CallerVerifier.GetString2(-1142649248)
        MdiChildrenList().Caption = CallerVerifier.GetString2(-1142904362)
        MdiChildrenList().Id = 71
        MdiChildrenList().Name = CallerVerifier.GetString2(-1142904416)
        PropertiesBar().BarName = CallerVerifier.GetString2(-1144292212)
        PropertiesBar().DockCol = 0
        PropertiesBar().DockRow = 1
        PropertiesBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        PropertiesBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(NewReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveAllItem()), New DevExpress.XtraBars.LinkPersistInfo(PrintItem()), New DevExpress.XtraBars.LinkPersistInfo(PasteItem(), True), New DevExpress.XtraBars.LinkPersistInfo(DeleteItem()), New DevExpress.XtraBars.LinkPersistInfo(SelectAllItem()), New DevExpress.XtraBars.LinkPersistInfo(CutItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CopyItem())})
        PropertiesBar().Text = CallerVerifier.GetString2(-1144292212)
        ToolboxBar().BarName = CallerVerifier.GetString2(-1142904393)
        ToolboxBar().DockCol = 1
        ToolboxBar().DockRow = 1
        ToolboxBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        ToolboxBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(FontNameEdit()), New DevExpress.XtraBars.LinkPersistInfo(FontSizeEdit()), New DevExpress.XtraBars.LinkPersistInfo(AlignLeftItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignRightItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignTopItem()), New DevExpress.XtraBars.LinkPersistInfo(ForeColorItem(), True), New DevExpress.XtraBars.LinkPersistInfo(BackColorItem()), New DevExpress.XtraBars.LinkPersistInfo(SameWidthItem(), True), New DevExpress.XtraBars.LinkPersistInfo(SameHeightItem()), New DevExpress.XtraBars.LinkPersistInfo(SameSizeItem()), New DevExpress.XtraBars.LinkPersistInfo(CenterItem())})
        ToolboxBar().Text = CallerVerifier.GetString2(-1142904393)
        FontNameEdit().Caption = CallerVerifier.GetString2(-1142904418)
        FontNameEdit().Edit = RecentlyUsedFontsCombo()
        FontNameEdit().EditWidth = 120
        FontNameEdit().Hint = CallerVerifier.GetString2(-1142904418)
        FontNameEdit().Id = 0
        FontNameEdit().Name = CallerVerifier.GetString2(-1142904466)
        RecentlyUsedFontsCombo().AppearanceDropDown.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 11.25!)
        RecentlyUsedFontsCombo().AppearanceDropDown.Options.UseFont = True
        RecentlyUsedFontsCombo().AutoHeight = False
        RecentlyUsedFontsCombo().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RecentlyUsedFontsCombo().Name = CallerVerifier.GetString2(-1142904452)
        FontSizeEdit().Caption = CallerVerifier.GetString2(-1142904493)
        FontSizeEdit().Edit = RepositoryFontSizeCombo()
        FontSizeEdit().EditWidth = 55
        FontSizeEdit().Hint = CallerVerifier.GetString2(-1142904493)
        FontSizeEdit().Id = 1
        FontSizeEdit().Name = CallerVerifier.GetString2(-1142904541)
        RepositoryFontSizeCombo().AutoHeight = False
        RepositoryFontSizeCombo().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        RepositoryFontSizeCombo().Name = CallerVerifier.GetString2(-1142904527)
        alignmentBar().BarName = CallerVerifier.GetString2(-1142904555)
        alignmentBar().DockCol = 0
        alignmentBar().DockRow = 2
        alignmentBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        alignmentBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(InsertSubreportItem()), New DevExpress.XtraBars.LinkPersistInfo(BringToFrontItem(), True), New DevExpress.XtraBars.LinkPersistInfo(InsertControlItem()), New DevExpress.XtraBars.LinkPersistInfo(InsertTableItem()), New DevExpress.XtraBars.LinkPersistInfo(UngroupItem(), True), New DevExpress.XtraBars.LinkPersistInfo(LockItem()), New DevExpress.XtraBars.LinkPersistInfo(UnlockItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignTextLeftItem(), True), New DevExpress.XtraBars.LinkPersistInfo(ZoomOutItem()), New DevExpress.XtraBars.LinkPersistInfo(ShowGridItem()), New DevExpress.XtraBars.LinkPersistInfo(SnapToGridItem()), New DevExpress.XtraBars.LinkPersistInfo(ReportWizardItem(), True), New DevExpress.XtraBars.LinkPersistInfo(HelpItem()), New DevExpress.XtraBars.LinkPersistInfo(ContentsItem()), New DevExpress.XtraBars.LinkPersistInfo(SearchItem()), New DevExpress.XtraBars.LinkPersistInfo(PreviewItem(), True), New DevExpress.XtraBars.LinkPersistInfo(RunItem()), New DevExpress.XtraBars.LinkPersistInfo(ScriptsItem()), New DevExpress.XtraBars.LinkPersistInfo(PageSetupItem()), New DevExpress.XtraBars.LinkPersistInfo(BindingItem(), True), New DevExpress.XtraBars.LinkPersistInfo(AboutItem()), New DevExpress.XtraBars.LinkPersistInfo(rulerItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CustomizeItem())})
        alignmentBar().Text = CallerVerifier.GetString2(-1142904555)
        Me.secondaryBar.BarName = CallerVerifier.GetString2(-1142904072)
        Me.secondaryBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.secondaryBar.DockCol = 0
        Me.secondaryBar.DockRow = 0
        Me.secondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.secondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.statusItem)})
        Me.secondaryBar.OptionsBar.AllowQuickCustomization = False
        Me.secondaryBar.OptionsBar.DrawDragBorder = False
        Me.secondaryBar.OptionsBar.UseWholeRow = True
        Me.secondaryBar.Text = CallerVerifier.GetString2(-1142904072)
        Me.statusItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.statusItem.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.statusItem.Id = 42
        Me.statusItem.Name = CallerVerifier.GetString2(-1142904113)
        Me.statusBar.BarName = CallerVerifier.GetString2(-1142904103)
        Me.statusBar.DockCol = 1
        Me.statusBar.DockRow = 2
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barCommandItem), New DevExpress.XtraBars.LinkPersistInfo(Me.zoomBarItem), New DevExpress.XtraBars.LinkPersistInfo(ZoomInItem())})
        Me.statusBar.Text = CallerVerifier.GetString2(-1142904103)
        Me.barCommandItem.Caption = CallerVerifier.GetString2(-1142904146)
        Me.barCommandItem.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomOut
        Me.barCommandItem.Enabled = False
        Me.barCommandItem.Hint = CallerVerifier.GetString2(-1142904129)
        Me.barCommandItem.Id = 73
        Me.barCommandItem.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Subtract Or System.Windows.Forms.Keys.Control)
        Me.barCommandItem.Name = CallerVerifier.GetString2(-1142904163)
        Me.zoomBarItem.Caption = CallerVerifier.GetString2(-1142904212)
        Me.zoomBarItem.Edit = Me.secondRepositoryComboBox
        Me.zoomBarItem.EditWidth = 70
        Me.zoomBarItem.Enabled = False
        Me.zoomBarItem.Hint = CallerVerifier.GetString2(-1142904199)
        Me.zoomBarItem.Id = 74
        Me.zoomBarItem.Name = CallerVerifier.GetString2(-1142904237)
        Me.secondRepositoryComboBox.AutoComplete = False
        Me.secondRepositoryComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secondRepositoryComboBox.Name = CallerVerifier.GetString2(-1142904275)
        ZoomInItem().Caption = CallerVerifier.GetString2(-1142904319)
        ZoomInItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomIn
        ZoomInItem().Enabled = False
        ZoomInItem().Hint = CallerVerifier.GetString2(-1142904301)
        ZoomInItem().Id = 75
        ZoomInItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Add Or System.Windows.Forms.Keys.Control)
        ZoomInItem().Name = CallerVerifier.GetString2(-1142903822)
        Me.topDock.CausesValidation = False
        Me.topDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.topDock.Location = New System.Drawing.Point(0, 0)
        Me.topDock.Manager = DesignBarManager()
        Me.topDock.Size = New System.Drawing.Size(1230, 71)
        Me.bottomDock.CausesValidation = False
        Me.bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomDock.Location = New System.Drawing.Point(0, 688)
        Me.bottomDock.Manager = DesignBarManager()
        Me.bottomDock.Size = New System.Drawing.Size(1230, 22)
        Me.leftDock.CausesValidation = False
        Me.leftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.leftDock.Location = New System.Drawing.Point(0, 71)
        Me.leftDock.Manager = DesignBarManager()
        Me.leftDock.Size = New System.Drawing.Size(21, 617)
        Me.rightDock.CausesValidation = False
        Me.rightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.rightDock.Location = New System.Drawing.Point(1230, 71)
        Me.rightDock.Manager = DesignBarManager()
        Me.rightDock.Size = New System.Drawing.Size(0, 617)
        Me.dockManager.Form = Me
        Me.dockManager.ImageStream = CType(resources.GetObject(CallerVerifier.GetString2(-1142903870)), DevExpress.Utils.ImageCollectionStreamer)
        Me.dockManager.MenuManager = DesignBarManager()
        Me.dockManager.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.outlinePanel, Me.firstDockPanel})
        Me.dockManager.TopZIndexControls.AddRange(New String() {CallerVerifier.GetString2(-1142647193), CallerVerifier.GetString2(-1142647202), CallerVerifier.GetString2(-1142647293), CallerVerifier.GetString2(-1142646810), CallerVerifier.GetString2(-1142646817), CallerVerifier.GetString2(-1142646862), CallerVerifier.GetString2(-1142646943), CallerVerifier.GetString2(-1142646958), CallerVerifier.GetString2(-1142647015), CallerVerifier.GetString2(-1142646584), CallerVerifier.GetString2(-1142646617), CallerVerifier.GetString2(-1142646662)})
        Me.outlinePanel.Controls.Add(Me.searchPanel)
        Me.outlinePanel.Controls.Add(Me.fourthDockPanel)
        Me.outlinePanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        Me.outlinePanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903877))
        Me.outlinePanel.Location = New System.Drawing.Point(855, 71)
        Me.outlinePanel.Name = CallerVerifier.GetString2(-1142646754)
        Me.outlinePanel.OriginalSize = New System.Drawing.Size(375, 200)
        Me.outlinePanel.Size = New System.Drawing.Size(375, 617)
        Me.outlinePanel.Text = CallerVerifier.GetString2(-1142646754)
        Me.searchPanel.ActiveChild = Me.reportExplorerPanel
        Me.searchPanel.Controls.Add(Me.reportExplorerPanel)
        Me.searchPanel.Controls.Add(Me.fieldListPanel)
        Me.searchPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.searchPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903920))
        Me.searchPanel.Location = New System.Drawing.Point(0, 0)
        Me.searchPanel.Name = CallerVerifier.GetString2(-1142903987)
        Me.searchPanel.OriginalSize = New System.Drawing.Size(375, 125)
        Me.searchPanel.Size = New System.Drawing.Size(375, 310)
        Me.searchPanel.Tabbed = True
        Me.searchPanel.Text = CallerVerifier.GetString2(-1142903987)
        Me.reportExplorerPanel.Controls.Add(Me.errorListContainer)
        Me.reportExplorerPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.reportExplorerPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903977))
        Me.reportExplorerPanel.Location = New System.Drawing.Point(1, 23)
        Me.reportExplorerPanel.Name = CallerVerifier.GetString2(-1142646412)
        Me.reportExplorerPanel.OriginalSize = New System.Drawing.Size(374, 75)
        Me.reportExplorerPanel.Size = New System.Drawing.Size(374, 260)
        Me.reportExplorerPanel.Text = CallerVerifier.GetString2(-1142904052)
        Me.errorListContainer.Location = New System.Drawing.Point(0, 0)
        Me.errorListContainer.Name = CallerVerifier.GetString2(-1142646443)
        Me.errorListContainer.Size = New System.Drawing.Size(374, 260)
        Me.errorListContainer.TabIndex = 0
        Me.fieldListPanel.Controls.Add(Me.reportExplorerContainer)
        Me.fieldListPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.fieldListPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142904042))
        Me.fieldListPanel.Location = New System.Drawing.Point(1, 23)
        Me.fieldListPanel.Name = CallerVerifier.GetString2(-1142646307)
        Me.fieldListPanel.OriginalSize = New System.Drawing.Size(374, 75)
        Me.fieldListPanel.Size = New System.Drawing.Size(374, 260)
        Me.fieldListPanel.Text = CallerVerifier.GetString2(-1142903613)
        Me.reportExplorerContainer.Location = New System.Drawing.Point(0, 0)
        Me.reportExplorerContainer.Name = CallerVerifier.GetString2(-1142646341)
        Me.reportExplorerContainer.Size = New System.Drawing.Size(374, 260)
        Me.reportExplorerContainer.TabIndex = 0
        Me.fourthDockPanel.ActiveChild = Me.propertyGridPanel
        Me.fourthDockPanel.Controls.Add(Me.propertyGridPanel)
        Me.fourthDockPanel.Controls.Add(Me.reportGalleryPanel)
        Me.fourthDockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.fourthDockPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903598))
        Me.fourthDockPanel.Location = New System.Drawing.Point(0, 310)
        Me.fourthDockPanel.Name = CallerVerifier.GetString2(-1142903665)
        Me.fourthDockPanel.OriginalSize = New System.Drawing.Size(375, 124)
        Me.fourthDockPanel.Size = New System.Drawing.Size(375, 307)
        Me.fourthDockPanel.Tabbed = True
        Me.fourthDockPanel.Text = CallerVerifier.GetString2(-1142903665)
        Me.propertyGridPanel.Controls.Add(Me.fifthDesignContainer)
        Me.propertyGridPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.propertyGridPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903663))
        Me.propertyGridPanel.Location = New System.Drawing.Point(1, 24)
        Me.propertyGridPanel.Name = CallerVerifier.GetString2(-1142903730)
        Me.propertyGridPanel.OriginalSize = New System.Drawing.Size(374, 73)
        Me.propertyGridPanel.Size = New System.Drawing.Size(374, 256)
        Me.propertyGridPanel.Text = CallerVerifier.GetString2(-1142903767)
        Me.fifthDesignContainer.Location = New System.Drawing.Point(0, 0)
        Me.fifthDesignContainer.Name = CallerVerifier.GetString2(-1142903752)
        Me.fifthDesignContainer.Size = New System.Drawing.Size(374, 256)
        Me.fifthDesignContainer.TabIndex = 0
        Me.reportGalleryPanel.Controls.Add(Me.fieldListContainer)
        Me.reportGalleryPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.reportGalleryPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903791))
        Me.reportGalleryPanel.Location = New System.Drawing.Point(1, 24)
        Me.reportGalleryPanel.Name = CallerVerifier.GetString2(-1142903346)
        Me.reportGalleryPanel.OriginalSize = New System.Drawing.Size(374, 73)
        Me.reportGalleryPanel.Size = New System.Drawing.Size(374, 256)
        Me.reportGalleryPanel.Text = CallerVerifier.GetString2(-1142903384)
        Me.fieldListContainer.Location = New System.Drawing.Point(0, 0)
        Me.fieldListContainer.Name = CallerVerifier.GetString2(-1142903373)
        Me.fieldListContainer.Size = New System.Drawing.Size(374, 256)
        Me.fieldListContainer.TabIndex = 0
        Me.firstDockPanel.ActiveChild = Me.groupAndSortPanel
        Me.firstDockPanel.Controls.Add(Me.groupAndSortPanel)
        Me.firstDockPanel.Controls.Add(Me.errorListPanel)
        Me.firstDockPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        Me.firstDockPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903445))
        Me.firstDockPanel.Location = New System.Drawing.Point(21, 488)
        Me.firstDockPanel.Name = CallerVerifier.GetString2(-1142903488)
        Me.firstDockPanel.OriginalSize = New System.Drawing.Size(200, 200)
        Me.firstDockPanel.Size = New System.Drawing.Size(834, 200)
        Me.firstDockPanel.Tabbed = True
        Me.firstDockPanel.Text = CallerVerifier.GetString2(-1142903488)
        Me.groupAndSortPanel.Controls.Add(Me.designContainer)
        Me.groupAndSortPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.groupAndSortPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903510))
        Me.groupAndSortPanel.Location = New System.Drawing.Point(0, 24)
        Me.groupAndSortPanel.Name = CallerVerifier.GetString2(-1142903545)
        Me.groupAndSortPanel.OriginalSize = New System.Drawing.Size(54, 149)
        Me.groupAndSortPanel.Size = New System.Drawing.Size(834, 149)
        Me.groupAndSortPanel.Text = CallerVerifier.GetString2(-1142903070)
        Me.designContainer.Location = New System.Drawing.Point(0, 0)
        Me.designContainer.Name = CallerVerifier.GetString2(-1142903051)
        Me.designContainer.Size = New System.Drawing.Size(834, 149)
        Me.designContainer.TabIndex = 0
        Me.errorListPanel.Controls.Add(Me.reportGalleryContainer)
        Me.errorListPanel.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.errorListPanel.ID = New System.Guid(CallerVerifier.GetString2(-1142903122))
        Me.errorListPanel.Location = New System.Drawing.Point(0, 24)
        Me.errorListPanel.Name = CallerVerifier.GetString2(-1142903141)
        Me.errorListPanel.OriginalSize = New System.Drawing.Size(54, 149)
        Me.errorListPanel.Size = New System.Drawing.Size(834, 149)
        Me.errorListPanel.Text = CallerVerifier.GetString2(-1142903199)
        Me.reportGalleryContainer.Location = New System.Drawing.Point(0, 0)
        Me.reportGalleryContainer.Name = CallerVerifier.GetString2(-1142903180)
        Me.reportGalleryContainer.Size = New System.Drawing.Size(834, 149)
        Me.reportGalleryContainer.TabIndex = 0
        MdiController().ContainerControl = Nothing
        xrDesignPanelListener1.DesignControl = DesignBarManager()
        xrDesignPanelListener2.DesignControl = Me.dockManager
        xrDesignPanelListener3.DesignControl = Me.fieldListPanel
        xrDesignPanelListener4.DesignControl = Me.propertyGridPanel
        xrDesignPanelListener5.DesignControl = Me.reportExplorerPanel
        xrDesignPanelListener6.DesignControl = Me.reportGalleryPanel
        xrDesignPanelListener7.DesignControl = Me.groupAndSortPanel
        xrDesignPanelListener8.DesignControl = Me.errorListPanel
        MdiController().DesignPanelListeners.AddRange(New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener() {xrDesignPanelListener1, xrDesignPanelListener2, xrDesignPanelListener3, xrDesignPanelListener4, xrDesignPanelListener5, xrDesignPanelListener6, xrDesignPanelListener7, xrDesignPanelListener8})
        MdiController().Form = Me
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1230, 710)
        Me.Controls.Add(Me.firstDockPanel)
        Me.Controls.Add(Me.outlinePanel)
        Me.Controls.Add(Me.leftDock)
        Me.Controls.Add(Me.rightDock)
        Me.Controls.Add(Me.bottomDock)
        Me.Controls.Add(Me.topDock)
        Me.Name = CallerVerifier.GetString2(-1142903256)
        Me.Text = CallerVerifier.GetString2(-1142903256)
        CType(DesignBarManager(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(RecentlyUsedFontsCombo(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryFontSizeCombo(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secondRepositoryComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dockManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.outlinePanel.ResumeLayout(False)
        Me.searchPanel.ResumeLayout(False)
        Me.reportExplorerPanel.ResumeLayout(False)
        Me.fieldListPanel.ResumeLayout(False)
        Me.fourthDockPanel.ResumeLayout(False)
        Me.propertyGridPanel.ResumeLayout(False)
        Me.reportGalleryPanel.ResumeLayout(False)
        Me.firstDockPanel.ResumeLayout(False)
        Me.groupAndSortPanel.ResumeLayout(False)
        Me.errorListPanel.ResumeLayout(False)
        CType(MdiController(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
