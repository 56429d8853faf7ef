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
        MainBar = New DevExpress.XtraBars.Bar()
        DesignBarManager = New DevExpress.XtraReports.UserDesigner.XRDesignBarManager(Me._components)
        DesignToolbar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        FileMenu = New DevExpress.XtraBars.BarSubItem()
        NewReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        OpenReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SaveReportItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SaveFileItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        PrintPreviewItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        PrintItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        UndoItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        RedoItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        EditMenu = New DevExpress.XtraBars.BarSubItem()
        CutItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        RedoActionItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        PasteItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        DeleteItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SelectAllItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        FindItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ReplaceItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        InsertMenu = New DevExpress.XtraBars.BarSubItem()
        TabButtonsList = New DevExpress.XtraReports.UserDesigner.BarReportTabButtonsListItem()
        ViewMenu = New DevExpress.XtraBars.BarSubItem()
        ToolbarsList = New DevExpress.XtraReports.UserDesigner.XRBarToolbarsListItem()
        FormatMenu = New DevExpress.XtraBars.BarSubItem()
        DockPanelsList = New DevExpress.XtraReports.UserDesigner.BarDockPanelsListItem()
        ToolsMenu = New DevExpress.XtraBars.BarSubItem()
        ForeColorItem = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        BackColorItem = New DevExpress.XtraReports.UserDesigner.CommandColorBarItem()
        AlignMenu = New DevExpress.XtraBars.BarSubItem()
        BoldItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        AlignRightItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        AlignTopItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SizeMenu = New DevExpress.XtraBars.BarSubItem()
        SameWidthItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SameHeightItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SameSizeItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        CenterItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ArrangeMenu = New DevExpress.XtraBars.BarSubItem()
        BringToFrontItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        AlignCentersItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        AlignRightsItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        UngroupItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        LockItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        UnlockItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        AlignToGridItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        WindowMenu = New DevExpress.XtraBars.BarSubItem()
        SizeToWidthItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ZoomOutItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ShowGridItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SnapToGridItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        HelpMenu = New DevExpress.XtraBars.BarSubItem()
        HorizontalEqualItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        HelpItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ContentsItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SearchItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ReportMenu = New DevExpress.XtraBars.BarSubItem()
        PreviewItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        RunItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        VerticalDecreaseItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        PageSetupItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        DataMenu = New DevExpress.XtraBars.BarSubItem()
        BindingItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        CenterVerticallyItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ToolsSubMenu = New DevExpress.XtraBars.BarSubItem()
        OrderFrontItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        CustomizeItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        LayoutMenu = New DevExpress.XtraBars.BarSubItem()
        ShowRulerCheck = New DevExpress.XtraReports.UserDesigner.CommandBarCheckItem()
        CascadeItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        ShowGuidesItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        SnapLinesItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        MdiChildrenList = New DevExpress.XtraBars.BarMdiChildrenListItem()
        PropertiesBar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        ToolboxBar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        FontNameEdit = New DevExpress.XtraBars.BarEditItem()
        RecentlyUsedFontsCombo = New DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox()
        FontSizeEdit = New DevExpress.XtraBars.BarEditItem()
        RepositoryFontSizeCombo = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        LayoutToolbar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        GetSecondaryBar = New DevExpress.XtraReports.UserDesigner.DesignBar()
        GetStatusItem = New DevExpress.XtraBars.BarStaticItem()
        GetStatusBar = New DevExpress.XtraBars.Bar()
        GetBarCommandItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        GetZoomBarItem = New DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem()
        GetSecondRepositoryComboBox = New DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox()
        ZoomInItem = New DevExpress.XtraReports.UserDesigner.CommandBarItem()
        GetTopDockControl = New DevExpress.XtraBars.BarDockControl()
        GetBottomDockControl = New DevExpress.XtraBars.BarDockControl()
        GetLeftDockControl = New DevExpress.XtraBars.BarDockControl()
        GetRightDockControl = New DevExpress.XtraBars.BarDockControl()
        GetDockManager = New DevExpress.XtraReports.UserDesigner.XRDesignDockManager(Me._components)
        GetSecondDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        GetThirdDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        GetReportExplorerPanel = New DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel()
        GetThirdDesignContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        GetFieldListPanel = New DevExpress.XtraReports.UserDesigner.FieldListDockPanel()
        GetFourthDesignContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        GetFourthDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        GetPropertyGridPanel = New DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel()
        GetFifthDesignContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        GetReportGalleryPanel = New DevExpress.XtraReports.UserDesigner.ReportGalleryDockPanel()
        GetSixthDesignContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        GetFirstDockPanel = New DevExpress.XtraBars.Docking.DockPanel()
        GetGroupAndSortPanel = New DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel()
        GetDesignContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        GetErrorListPanel = New DevExpress.XtraReports.UserDesigner.ErrorListDockPanel()
        GetSecondDesignContainer = New DevExpress.XtraReports.UserDesigner.DesignControlContainer()
        MdiController = New DevExpress.XtraReports.UserDesigner.XRDesignMdiController(Me._components)
        CType(DesignBarManager(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RecentlyUsedFontsCombo(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryFontSizeCombo(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetSecondRepositoryComboBox(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GetDockManager(), System.ComponentModel.ISupportInitialize).BeginInit()
        GetSecondDockPanel().SuspendLayout()
        GetThirdDockPanel().SuspendLayout()
        GetReportExplorerPanel().SuspendLayout()
        GetFieldListPanel().SuspendLayout()
        GetFourthDockPanel().SuspendLayout()
        GetPropertyGridPanel().SuspendLayout()
        GetReportGalleryPanel().SuspendLayout()
        GetFirstDockPanel().SuspendLayout()
        GetGroupAndSortPanel().SuspendLayout()
        GetErrorListPanel().SuspendLayout()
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
        DesignBarManager().Bars.AddRange(New DevExpress.XtraBars.Bar() {DesignToolbar(), PropertiesBar(), ToolboxBar(), LayoutToolbar(), GetSecondaryBar(), GetStatusBar(), MainBar()})
        DesignBarManager().DockControls.Add(GetTopDockControl())
        DesignBarManager().DockControls.Add(GetBottomDockControl())
        DesignBarManager().DockControls.Add(GetLeftDockControl())
        DesignBarManager().DockControls.Add(GetRightDockControl())
        DesignBarManager().DockManager = GetDockManager()
        DesignBarManager().FontNameBox = RecentlyUsedFontsCombo()
        DesignBarManager().FontNameEdit = FontNameEdit()
        DesignBarManager().FontSizeBox = RepositoryFontSizeCombo()
        DesignBarManager().FontSizeEdit = FontSizeEdit()
        DesignBarManager().Form = Me
        DesignBarManager().FormattingToolbar = ToolboxBar()
        DesignBarManager().HintStaticItem = GetStatusItem()
        DesignBarManager().ImageStream = CType(resources.GetObject(CallerVerifier.GetString2(-1142892406)), DevExpress.Utils.ImageCollectionStreamer)
        DesignBarManager().Items.AddRange(New DevExpress.XtraBars.BarItem() {FontNameEdit(), FontSizeEdit(), BoldItem(), AlignRightItem(), AlignTopItem(), ForeColorItem(), BackColorItem(), SameWidthItem(), SameHeightItem(), SameSizeItem(), CenterItem(), AlignToGridItem(), BringToFrontItem(), AlignCentersItem(), AlignRightsItem(), UngroupItem(), LockItem(), UnlockItem(), SizeToWidthItem(), ZoomOutItem(), ShowGridItem(), SnapToGridItem(), HorizontalEqualItem(), HelpItem(), ContentsItem(), SearchItem(), PreviewItem(), RunItem(), VerticalDecreaseItem(), PageSetupItem(), BindingItem(), CenterVerticallyItem(), OrderFrontItem(), CustomizeItem(), NewReportItem(), SaveReportItem(), SaveFileItem(), PasteItem(), DeleteItem(), SelectAllItem(), CutItem(), RedoActionItem(), GetStatusItem(), FileMenu(), EditMenu(), InsertMenu(), TabButtonsList(), ViewMenu(), ToolbarsList(), FormatMenu(), DockPanelsList(), ToolsMenu(), AlignMenu(), SizeMenu(), ArrangeMenu(), WindowMenu(), HelpMenu(), ReportMenu(), DataMenu(), ToolsSubMenu(), OpenReportItem(), PrintPreviewItem(), RedoItem(), FindItem(), ReplaceItem(), PrintItem(), LayoutMenu(), ShowRulerCheck(), CascadeItem(), ShowGuidesItem(), SnapLinesItem(), MdiChildrenList(), UndoItem(), GetBarCommandItem(), GetZoomBarItem(), ZoomInItem()})
        DesignBarManager().LayoutToolbar = LayoutToolbar()
        DesignBarManager().MainMenu = DesignToolbar()
        DesignBarManager().MaxItemId = 76
        DesignBarManager().RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {RecentlyUsedFontsCombo(), RepositoryFontSizeCombo(), GetSecondRepositoryComboBox()})
        DesignBarManager().StatusBar = GetSecondaryBar()
        DesignBarManager().Toolbar = PropertiesBar()
        DesignBarManager().TransparentEditorsMode = DevExpress.Utils.DefaultBoolean.[True]
        DesignBarManager().Updates.AddRange(New String() {CallerVerifier.GetString2(-1142892336)})
        DesignBarManager().ZoomItem = GetZoomBarItem()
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
        FileMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(NewReportItem()), New DevExpress.XtraBars.LinkPersistInfo(OpenReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveFileItem(), True), New DevExpress.XtraBars.LinkPersistInfo(PrintPreviewItem()), New DevExpress.XtraBars.LinkPersistInfo(PrintItem()), New DevExpress.XtraBars.LinkPersistInfo(UndoItem()), New DevExpress.XtraBars.LinkPersistInfo(RedoItem(), True)})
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
        SaveFileItem().Caption = CallerVerifier.GetString2(-1142892098)
        SaveFileItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile
        SaveFileItem().Enabled = False
        SaveFileItem().Hint = CallerVerifier.GetString2(-1142892150)
        SaveFileItem().Id = 36
        SaveFileItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.S Or System.Windows.Forms.Keys.Control)
        SaveFileItem().Name = CallerVerifier.GetString2(-1142892132)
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
        EditMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CutItem(), True), New DevExpress.XtraBars.LinkPersistInfo(RedoActionItem()), New DevExpress.XtraBars.LinkPersistInfo(PasteItem(), True), New DevExpress.XtraBars.LinkPersistInfo(DeleteItem()), New DevExpress.XtraBars.LinkPersistInfo(SelectAllItem()), New DevExpress.XtraBars.LinkPersistInfo(FindItem()), New DevExpress.XtraBars.LinkPersistInfo(ReplaceItem(), True)})
        EditMenu().Name = CallerVerifier.GetString2(-1142891818)
        CutItem().Caption = CallerVerifier.GetString2(-1142891872)
        CutItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Undo
        CutItem().Enabled = False
        CutItem().Hint = CallerVerifier.GetString2(-1142891844)
        CutItem().Id = 40
        CutItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Z Or System.Windows.Forms.Keys.Control)
        CutItem().Name = CallerVerifier.GetString2(-1142891874)
        RedoActionItem().Caption = CallerVerifier.GetString2(-1142891928)
        RedoActionItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Redo
        RedoActionItem().Enabled = False
        RedoActionItem().Hint = CallerVerifier.GetString2(-1142891932)
        RedoActionItem().Id = 41
        RedoActionItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Y Or System.Windows.Forms.Keys.Control)
        RedoActionItem().Name = CallerVerifier.GetString2(-1142891962)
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
        AlignMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BoldItem(), True), New DevExpress.XtraBars.LinkPersistInfo(AlignRightItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignTopItem())})
        AlignMenu().Name = CallerVerifier.GetString2(-1142891158)
        BoldItem().Caption = CallerVerifier.GetString2(-1142891164)
        BoldItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontBold
        BoldItem().Enabled = False
        BoldItem().Hint = CallerVerifier.GetString2(-1142891152)
        BoldItem().Id = 2
        BoldItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.B Or System.Windows.Forms.Keys.Control)
        BoldItem().Name = CallerVerifier.GetString2(-1142891169)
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
        ArrangeMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BringToFrontItem(), True), New DevExpress.XtraBars.LinkPersistInfo(AlignCentersItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignRightsItem()), New DevExpress.XtraBars.LinkPersistInfo(UngroupItem(), True), New DevExpress.XtraBars.LinkPersistInfo(LockItem()), New DevExpress.XtraBars.LinkPersistInfo(UnlockItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignToGridItem(), True)})
        ArrangeMenu().Name = CallerVerifier.GetString2(-1142890637)
        BringToFrontItem().Caption = CallerVerifier.GetString2(-1142890676)
        BringToFrontItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignLeft
        BringToFrontItem().Enabled = False
        BringToFrontItem().Hint = CallerVerifier.GetString2(-1142890657)
        BringToFrontItem().Id = 12
        BringToFrontItem().Name = CallerVerifier.GetString2(-1142890704)
        AlignCentersItem().Caption = CallerVerifier.GetString2(-1142890747)
        AlignCentersItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignVerticalCenters
        AlignCentersItem().Enabled = False
        AlignCentersItem().Hint = CallerVerifier.GetString2(-1142890730)
        AlignCentersItem().Id = 13
        AlignCentersItem().Name = CallerVerifier.GetString2(-1142906670)
        AlignRightsItem().Caption = CallerVerifier.GetString2(-1142890519)
        AlignRightsItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignRight
        AlignRightsItem().Enabled = False
        AlignRightsItem().Hint = CallerVerifier.GetString2(-1142906692)
        AlignRightsItem().Id = 14
        AlignRightsItem().Name = CallerVerifier.GetString2(-1142906732)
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
        AlignToGridItem().Caption = CallerVerifier.GetString2(-1142906550)
        AlignToGridItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.AlignToGrid
        AlignToGridItem().Enabled = False
        AlignToGridItem().Hint = CallerVerifier.GetString2(-1142906533)
        AlignToGridItem().Id = 11
        AlignToGridItem().Name = CallerVerifier.GetString2(-1142906620)
        WindowMenu().Caption = CallerVerifier.GetString2(-1142906129)
        WindowMenu().Id = 55
        WindowMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(SizeToWidthItem(), True), New DevExpress.XtraBars.LinkPersistInfo(ZoomOutItem()), New DevExpress.XtraBars.LinkPersistInfo(ShowGridItem()), New DevExpress.XtraBars.LinkPersistInfo(SnapToGridItem())})
        WindowMenu().Name = CallerVerifier.GetString2(-1142906127)
        SizeToWidthItem().Caption = CallerVerifier.GetString2(-1142906169)
        SizeToWidthItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SizeToControlWidth
        SizeToWidthItem().Enabled = False
        SizeToWidthItem().Hint = CallerVerifier.GetString2(-1142906158)
        SizeToWidthItem().Id = 18
        SizeToWidthItem().Name = CallerVerifier.GetString2(-1142906235)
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
        HelpMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(HorizontalEqualItem(), True), New DevExpress.XtraBars.LinkPersistInfo(HelpItem()), New DevExpress.XtraBars.LinkPersistInfo(ContentsItem()), New DevExpress.XtraBars.LinkPersistInfo(SearchItem())})
        HelpMenu().Name = CallerVerifier.GetString2(-1142906041)
        HorizontalEqualItem().Caption = CallerVerifier.GetString2(-1142906068)
        HorizontalEqualItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HorizSpaceMakeEqual
        HorizontalEqualItem().Enabled = False
        HorizontalEqualItem().Hint = CallerVerifier.GetString2(-1142906062)
        HorizontalEqualItem().Id = 22
        HorizontalEqualItem().Name = CallerVerifier.GetString2(-1142905601)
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
        ReportMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(PreviewItem(), True), New DevExpress.XtraBars.LinkPersistInfo(RunItem()), New DevExpress.XtraBars.LinkPersistInfo(VerticalDecreaseItem()), New DevExpress.XtraBars.LinkPersistInfo(PageSetupItem())})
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
        VerticalDecreaseItem().Caption = CallerVerifier.GetString2(-1142905731)
        VerticalDecreaseItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceDecrease
        VerticalDecreaseItem().Enabled = False
        VerticalDecreaseItem().Hint = CallerVerifier.GetString2(-1142905779)
        VerticalDecreaseItem().Id = 28
        VerticalDecreaseItem().Name = CallerVerifier.GetString2(-1142905556)
        PageSetupItem().Caption = CallerVerifier.GetString2(-1142905840)
        PageSetupItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.VertSpaceConcatenate
        PageSetupItem().Enabled = False
        PageSetupItem().Hint = CallerVerifier.GetString2(-1142905374)
        PageSetupItem().Id = 29
        PageSetupItem().Name = CallerVerifier.GetString2(-1142905591)
        DataMenu().Caption = CallerVerifier.GetString2(-1142905109)
        DataMenu().Id = 58
        DataMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(BindingItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CenterVerticallyItem())})
        DataMenu().Name = CallerVerifier.GetString2(-1142905091)
        BindingItem().Caption = CallerVerifier.GetString2(-1142905139)
        BindingItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterHorizontally
        BindingItem().Enabled = False
        BindingItem().Hint = CallerVerifier.GetString2(-1142905135)
        BindingItem().Id = 30
        BindingItem().Name = CallerVerifier.GetString2(-1142905197)
        CenterVerticallyItem().Caption = CallerVerifier.GetString2(-1142905217)
        CenterVerticallyItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.CenterVertically
        CenterVerticallyItem().Enabled = False
        CenterVerticallyItem().Hint = CallerVerifier.GetString2(-1142905267)
        CenterVerticallyItem().Id = 31
        CenterVerticallyItem().Name = CallerVerifier.GetString2(-1142905335)
        ToolsSubMenu().Caption = CallerVerifier.GetString2(-1142905321)
        ToolsSubMenu().Id = 59
        ToolsSubMenu().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(OrderFrontItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CustomizeItem())})
        ToolsSubMenu().Name = CallerVerifier.GetString2(-1142904862)
        OrderFrontItem().Caption = CallerVerifier.GetString2(-1142904845)
        OrderFrontItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BringToFront
        OrderFrontItem().Enabled = False
        OrderFrontItem().Hint = CallerVerifier.GetString2(-1142904891)
        OrderFrontItem().Id = 32
        OrderFrontItem().Name = CallerVerifier.GetString2(-1142904906)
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
        PropertiesBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(NewReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveReportItem()), New DevExpress.XtraBars.LinkPersistInfo(SaveFileItem()), New DevExpress.XtraBars.LinkPersistInfo(PrintItem()), New DevExpress.XtraBars.LinkPersistInfo(PasteItem(), True), New DevExpress.XtraBars.LinkPersistInfo(DeleteItem()), New DevExpress.XtraBars.LinkPersistInfo(SelectAllItem()), New DevExpress.XtraBars.LinkPersistInfo(CutItem(), True), New DevExpress.XtraBars.LinkPersistInfo(RedoActionItem())})
        PropertiesBar().Text = CallerVerifier.GetString2(-1144292212)
        ToolboxBar().BarName = CallerVerifier.GetString2(-1142904393)
        ToolboxBar().DockCol = 1
        ToolboxBar().DockRow = 1
        ToolboxBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        ToolboxBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(FontNameEdit()), New DevExpress.XtraBars.LinkPersistInfo(FontSizeEdit()), New DevExpress.XtraBars.LinkPersistInfo(BoldItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignRightItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignTopItem()), New DevExpress.XtraBars.LinkPersistInfo(ForeColorItem(), True), New DevExpress.XtraBars.LinkPersistInfo(BackColorItem()), New DevExpress.XtraBars.LinkPersistInfo(SameWidthItem(), True), New DevExpress.XtraBars.LinkPersistInfo(SameHeightItem()), New DevExpress.XtraBars.LinkPersistInfo(SameSizeItem()), New DevExpress.XtraBars.LinkPersistInfo(CenterItem())})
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
        LayoutToolbar().BarName = CallerVerifier.GetString2(-1142904555)
        LayoutToolbar().DockCol = 0
        LayoutToolbar().DockRow = 2
        LayoutToolbar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        LayoutToolbar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(AlignToGridItem()), New DevExpress.XtraBars.LinkPersistInfo(BringToFrontItem(), True), New DevExpress.XtraBars.LinkPersistInfo(AlignCentersItem()), New DevExpress.XtraBars.LinkPersistInfo(AlignRightsItem()), New DevExpress.XtraBars.LinkPersistInfo(UngroupItem(), True), New DevExpress.XtraBars.LinkPersistInfo(LockItem()), New DevExpress.XtraBars.LinkPersistInfo(UnlockItem()), New DevExpress.XtraBars.LinkPersistInfo(SizeToWidthItem(), True), New DevExpress.XtraBars.LinkPersistInfo(ZoomOutItem()), New DevExpress.XtraBars.LinkPersistInfo(ShowGridItem()), New DevExpress.XtraBars.LinkPersistInfo(SnapToGridItem()), New DevExpress.XtraBars.LinkPersistInfo(HorizontalEqualItem(), True), New DevExpress.XtraBars.LinkPersistInfo(HelpItem()), New DevExpress.XtraBars.LinkPersistInfo(ContentsItem()), New DevExpress.XtraBars.LinkPersistInfo(SearchItem()), New DevExpress.XtraBars.LinkPersistInfo(PreviewItem(), True), New DevExpress.XtraBars.LinkPersistInfo(RunItem()), New DevExpress.XtraBars.LinkPersistInfo(VerticalDecreaseItem()), New DevExpress.XtraBars.LinkPersistInfo(PageSetupItem()), New DevExpress.XtraBars.LinkPersistInfo(BindingItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CenterVerticallyItem()), New DevExpress.XtraBars.LinkPersistInfo(OrderFrontItem(), True), New DevExpress.XtraBars.LinkPersistInfo(CustomizeItem())})
        LayoutToolbar().Text = CallerVerifier.GetString2(-1142904555)
        GetSecondaryBar().BarName = CallerVerifier.GetString2(-1142904072)
        GetSecondaryBar().CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        GetSecondaryBar().DockCol = 0
        GetSecondaryBar().DockRow = 0
        GetSecondaryBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        GetSecondaryBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(GetStatusItem())})
        GetSecondaryBar().OptionsBar.AllowQuickCustomization = False
        GetSecondaryBar().OptionsBar.DrawDragBorder = False
        GetSecondaryBar().OptionsBar.UseWholeRow = True
        GetSecondaryBar().Text = CallerVerifier.GetString2(-1142904072)
        GetStatusItem().AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        GetStatusItem().Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GetStatusItem().Id = 42
        GetStatusItem().Name = CallerVerifier.GetString2(-1142904113)
        GetStatusBar().BarName = CallerVerifier.GetString2(-1142904103)
        GetStatusBar().DockCol = 1
        GetStatusBar().DockRow = 2
        GetStatusBar().DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        GetStatusBar().LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(GetBarCommandItem()), New DevExpress.XtraBars.LinkPersistInfo(GetZoomBarItem()), New DevExpress.XtraBars.LinkPersistInfo(ZoomInItem())})
        GetStatusBar().Text = CallerVerifier.GetString2(-1142904103)
        GetBarCommandItem().Caption = CallerVerifier.GetString2(-1142904146)
        GetBarCommandItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomOut
        GetBarCommandItem().Enabled = False
        GetBarCommandItem().Hint = CallerVerifier.GetString2(-1142904129)
        GetBarCommandItem().Id = 73
        GetBarCommandItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Subtract Or System.Windows.Forms.Keys.Control)
        GetBarCommandItem().Name = CallerVerifier.GetString2(-1142904163)
        GetZoomBarItem().Caption = CallerVerifier.GetString2(-1142904212)
        GetZoomBarItem().Edit = GetSecondRepositoryComboBox()
        GetZoomBarItem().EditWidth = 70
        GetZoomBarItem().Enabled = False
        GetZoomBarItem().Hint = CallerVerifier.GetString2(-1142904199)
        GetZoomBarItem().Id = 74
        GetZoomBarItem().Name = CallerVerifier.GetString2(-1142904237)
        GetSecondRepositoryComboBox().AutoComplete = False
        GetSecondRepositoryComboBox().Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetSecondRepositoryComboBox().Name = CallerVerifier.GetString2(-1142904275)
        ZoomInItem().Caption = CallerVerifier.GetString2(-1142904319)
        ZoomInItem().Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomIn
        ZoomInItem().Enabled = False
        ZoomInItem().Hint = CallerVerifier.GetString2(-1142904301)
        ZoomInItem().Id = 75
        ZoomInItem().ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Add Or System.Windows.Forms.Keys.Control)
        ZoomInItem().Name = CallerVerifier.GetString2(-1142903822)
        GetTopDockControl().CausesValidation = False
        GetTopDockControl().Dock = System.Windows.Forms.DockStyle.Top
        GetTopDockControl().Location = New System.Drawing.Point(0, 0)
        GetTopDockControl().Manager = DesignBarManager()
        GetTopDockControl().Size = New System.Drawing.Size(1230, 71)
        GetBottomDockControl().CausesValidation = False
        GetBottomDockControl().Dock = System.Windows.Forms.DockStyle.Bottom
        GetBottomDockControl().Location = New System.Drawing.Point(0, 688)
        GetBottomDockControl().Manager = DesignBarManager()
        GetBottomDockControl().Size = New System.Drawing.Size(1230, 22)
        GetLeftDockControl().CausesValidation = False
        GetLeftDockControl().Dock = System.Windows.Forms.DockStyle.Left
        GetLeftDockControl().Location = New System.Drawing.Point(0, 71)
        GetLeftDockControl().Manager = DesignBarManager()
        GetLeftDockControl().Size = New System.Drawing.Size(21, 617)
        GetRightDockControl().CausesValidation = False
        GetRightDockControl().Dock = System.Windows.Forms.DockStyle.Right
        GetRightDockControl().Location = New System.Drawing.Point(1230, 71)
        GetRightDockControl().Manager = DesignBarManager()
        GetRightDockControl().Size = New System.Drawing.Size(0, 617)
        GetDockManager().Form = Me
        GetDockManager().ImageStream = CType(resources.GetObject(CallerVerifier.GetString2(-1142903870)), DevExpress.Utils.ImageCollectionStreamer)
        GetDockManager().MenuManager = DesignBarManager()
        GetDockManager().RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {GetSecondDockPanel(), GetFirstDockPanel()})
        GetDockManager().TopZIndexControls.AddRange(New String() {CallerVerifier.GetString2(-1142647193), CallerVerifier.GetString2(-1142647202), CallerVerifier.GetString2(-1142647293), CallerVerifier.GetString2(-1142646810), CallerVerifier.GetString2(-1142646817), CallerVerifier.GetString2(-1142646862), CallerVerifier.GetString2(-1142646943), CallerVerifier.GetString2(-1142646958), CallerVerifier.GetString2(-1142647015), CallerVerifier.GetString2(-1142646584), CallerVerifier.GetString2(-1142646617), CallerVerifier.GetString2(-1142646662)})
        GetSecondDockPanel().Controls.Add(GetThirdDockPanel())
        GetSecondDockPanel().Controls.Add(GetFourthDockPanel())
        GetSecondDockPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Right
        GetSecondDockPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903877))
        GetSecondDockPanel().Location = New System.Drawing.Point(855, 71)
        GetSecondDockPanel().Name = CallerVerifier.GetString2(-1142646754)
        GetSecondDockPanel().OriginalSize = New System.Drawing.Size(375, 200)
        GetSecondDockPanel().Size = New System.Drawing.Size(375, 617)
        GetSecondDockPanel().Text = CallerVerifier.GetString2(-1142646754)
        GetThirdDockPanel().ActiveChild = GetReportExplorerPanel()
        GetThirdDockPanel().Controls.Add(GetReportExplorerPanel())
        GetThirdDockPanel().Controls.Add(GetFieldListPanel())
        GetThirdDockPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetThirdDockPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903920))
        GetThirdDockPanel().Location = New System.Drawing.Point(0, 0)
        GetThirdDockPanel().Name = CallerVerifier.GetString2(-1142903987)
        GetThirdDockPanel().OriginalSize = New System.Drawing.Size(375, 125)
        GetThirdDockPanel().Size = New System.Drawing.Size(375, 310)
        GetThirdDockPanel().Tabbed = True
        GetThirdDockPanel().Text = CallerVerifier.GetString2(-1142903987)
        GetReportExplorerPanel().Controls.Add(GetThirdDesignContainer())
        GetReportExplorerPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetReportExplorerPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903977))
        GetReportExplorerPanel().Location = New System.Drawing.Point(1, 23)
        GetReportExplorerPanel().Name = CallerVerifier.GetString2(-1142646412)
        GetReportExplorerPanel().OriginalSize = New System.Drawing.Size(374, 75)
        GetReportExplorerPanel().Size = New System.Drawing.Size(374, 260)
        GetReportExplorerPanel().Text = CallerVerifier.GetString2(-1142904052)
        GetThirdDesignContainer().Location = New System.Drawing.Point(0, 0)
        GetThirdDesignContainer().Name = CallerVerifier.GetString2(-1142646443)
        GetThirdDesignContainer().Size = New System.Drawing.Size(374, 260)
        GetThirdDesignContainer().TabIndex = 0
        GetFieldListPanel().Controls.Add(GetFourthDesignContainer())
        GetFieldListPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetFieldListPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142904042))
        GetFieldListPanel().Location = New System.Drawing.Point(1, 23)
        GetFieldListPanel().Name = CallerVerifier.GetString2(-1142646307)
        GetFieldListPanel().OriginalSize = New System.Drawing.Size(374, 75)
        GetFieldListPanel().Size = New System.Drawing.Size(374, 260)
        GetFieldListPanel().Text = CallerVerifier.GetString2(-1142903613)
        GetFourthDesignContainer().Location = New System.Drawing.Point(0, 0)
        GetFourthDesignContainer().Name = CallerVerifier.GetString2(-1142646341)
        GetFourthDesignContainer().Size = New System.Drawing.Size(374, 260)
        GetFourthDesignContainer().TabIndex = 0
        GetFourthDockPanel().ActiveChild = GetPropertyGridPanel()
        GetFourthDockPanel().Controls.Add(GetPropertyGridPanel())
        GetFourthDockPanel().Controls.Add(GetReportGalleryPanel())
        GetFourthDockPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetFourthDockPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903598))
        GetFourthDockPanel().Location = New System.Drawing.Point(0, 310)
        GetFourthDockPanel().Name = CallerVerifier.GetString2(-1142903665)
        GetFourthDockPanel().OriginalSize = New System.Drawing.Size(375, 124)
        GetFourthDockPanel().Size = New System.Drawing.Size(375, 307)
        GetFourthDockPanel().Tabbed = True
        GetFourthDockPanel().Text = CallerVerifier.GetString2(-1142903665)
        GetPropertyGridPanel().Controls.Add(GetFifthDesignContainer())
        GetPropertyGridPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetPropertyGridPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903663))
        GetPropertyGridPanel().Location = New System.Drawing.Point(1, 24)
        GetPropertyGridPanel().Name = CallerVerifier.GetString2(-1142903730)
        GetPropertyGridPanel().OriginalSize = New System.Drawing.Size(374, 73)
        GetPropertyGridPanel().Size = New System.Drawing.Size(374, 256)
        GetPropertyGridPanel().Text = CallerVerifier.GetString2(-1142903767)
        GetFifthDesignContainer().Location = New System.Drawing.Point(0, 0)
        GetFifthDesignContainer().Name = CallerVerifier.GetString2(-1142903752)
        GetFifthDesignContainer().Size = New System.Drawing.Size(374, 256)
        GetFifthDesignContainer().TabIndex = 0
        GetReportGalleryPanel().Controls.Add(GetSixthDesignContainer())
        GetReportGalleryPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetReportGalleryPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903791))
        GetReportGalleryPanel().Location = New System.Drawing.Point(1, 24)
        GetReportGalleryPanel().Name = CallerVerifier.GetString2(-1142903346)
        GetReportGalleryPanel().OriginalSize = New System.Drawing.Size(374, 73)
        GetReportGalleryPanel().Size = New System.Drawing.Size(374, 256)
        GetReportGalleryPanel().Text = CallerVerifier.GetString2(-1142903384)
        GetSixthDesignContainer().Location = New System.Drawing.Point(0, 0)
        GetSixthDesignContainer().Name = CallerVerifier.GetString2(-1142903373)
        GetSixthDesignContainer().Size = New System.Drawing.Size(374, 256)
        GetSixthDesignContainer().TabIndex = 0
        GetFirstDockPanel().ActiveChild = GetGroupAndSortPanel()
        GetFirstDockPanel().Controls.Add(GetGroupAndSortPanel())
        GetFirstDockPanel().Controls.Add(GetErrorListPanel())
        GetFirstDockPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Bottom
        GetFirstDockPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903445))
        GetFirstDockPanel().Location = New System.Drawing.Point(21, 488)
        GetFirstDockPanel().Name = CallerVerifier.GetString2(-1142903488)
        GetFirstDockPanel().OriginalSize = New System.Drawing.Size(200, 200)
        GetFirstDockPanel().Size = New System.Drawing.Size(834, 200)
        GetFirstDockPanel().Tabbed = True
        GetFirstDockPanel().Text = CallerVerifier.GetString2(-1142903488)
        GetGroupAndSortPanel().Controls.Add(GetDesignContainer())
        GetGroupAndSortPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetGroupAndSortPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903510))
        GetGroupAndSortPanel().Location = New System.Drawing.Point(0, 24)
        GetGroupAndSortPanel().Name = CallerVerifier.GetString2(-1142903545)
        GetGroupAndSortPanel().OriginalSize = New System.Drawing.Size(54, 149)
        GetGroupAndSortPanel().Size = New System.Drawing.Size(834, 149)
        GetGroupAndSortPanel().Text = CallerVerifier.GetString2(-1142903070)
        GetDesignContainer().Location = New System.Drawing.Point(0, 0)
        GetDesignContainer().Name = CallerVerifier.GetString2(-1142903051)
        GetDesignContainer().Size = New System.Drawing.Size(834, 149)
        GetDesignContainer().TabIndex = 0
        GetErrorListPanel().Controls.Add(GetSecondDesignContainer())
        GetErrorListPanel().Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        GetErrorListPanel().ID = New System.Guid(CallerVerifier.GetString2(-1142903122))
        GetErrorListPanel().Location = New System.Drawing.Point(0, 24)
        GetErrorListPanel().Name = CallerVerifier.GetString2(-1142903141)
        GetErrorListPanel().OriginalSize = New System.Drawing.Size(54, 149)
        GetErrorListPanel().Size = New System.Drawing.Size(834, 149)
        GetErrorListPanel().Text = CallerVerifier.GetString2(-1142903199)
        GetSecondDesignContainer().Location = New System.Drawing.Point(0, 0)
        GetSecondDesignContainer().Name = CallerVerifier.GetString2(-1142903180)
        GetSecondDesignContainer().Size = New System.Drawing.Size(834, 149)
        GetSecondDesignContainer().TabIndex = 0
        MdiController().ContainerControl = Nothing
        xrDesignPanelListener1.DesignControl = DesignBarManager()
        xrDesignPanelListener2.DesignControl = GetDockManager()
        xrDesignPanelListener3.DesignControl = GetFieldListPanel()
        xrDesignPanelListener4.DesignControl = GetPropertyGridPanel()
        xrDesignPanelListener5.DesignControl = GetReportExplorerPanel()
        xrDesignPanelListener6.DesignControl = GetReportGalleryPanel()
        xrDesignPanelListener7.DesignControl = GetGroupAndSortPanel()
        xrDesignPanelListener8.DesignControl = GetErrorListPanel()
        MdiController().DesignPanelListeners.AddRange(New DevExpress.XtraReports.UserDesigner.XRDesignPanelListener() {xrDesignPanelListener1, xrDesignPanelListener2, xrDesignPanelListener3, xrDesignPanelListener4, xrDesignPanelListener5, xrDesignPanelListener6, xrDesignPanelListener7, xrDesignPanelListener8})
        MdiController().Form = Me
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1230, 710)
        Me.Controls.Add(GetFirstDockPanel())
        Me.Controls.Add(GetSecondDockPanel())
        Me.Controls.Add(GetLeftDockControl())
        Me.Controls.Add(GetRightDockControl())
        Me.Controls.Add(GetBottomDockControl())
        Me.Controls.Add(GetTopDockControl())
        Me.Name = CallerVerifier.GetString2(-1142903256)
        Me.Text = CallerVerifier.GetString2(-1142903256)
        CType(DesignBarManager(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(RecentlyUsedFontsCombo(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryFontSizeCombo(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetSecondRepositoryComboBox(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(GetDockManager(), System.ComponentModel.ISupportInitialize).EndInit()
        GetSecondDockPanel().ResumeLayout(False)
        GetThirdDockPanel().ResumeLayout(False)
        GetReportExplorerPanel().ResumeLayout(False)
        GetFieldListPanel().ResumeLayout(False)
        GetFourthDockPanel().ResumeLayout(False)
        GetPropertyGridPanel().ResumeLayout(False)
        GetReportGalleryPanel().ResumeLayout(False)
        GetFirstDockPanel().ResumeLayout(False)
        GetGroupAndSortPanel().ResumeLayout(False)
        GetErrorListPanel().ResumeLayout(False)
        CType(MdiController(), System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
