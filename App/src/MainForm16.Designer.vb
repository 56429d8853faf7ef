Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab

Partial Public NotInheritable Class MainForm16
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents SearchTextBox As TextEdit
    Friend WithEvents SearchLabel As LabelControl
    Friend WithEvents RefreshButton As SimpleButton
    Friend WithEvents PreviewPicture As PictureEdit
    Friend WithEvents MainTabs As XtraTabControl
    Friend WithEvents FirstTabPage As XtraTabPage
    Friend WithEvents ItemCountLabel As LabelControl
    Friend WithEvents FormatComboBox As ComboBoxEdit
    Friend WithEvents ResetButton As SimpleButton
    Friend WithEvents StatusLabel As LabelControl
    Friend WithEvents PrintButton As SimpleButton
    Friend WithEvents ExportButton As SimpleButton
    Friend WithEvents ProgressLabel As LabelControl
    Friend WithEvents LoadProgressBar As ProgressBarControl
    Friend WithEvents SortGroup As GroupControl
    Friend WithEvents ClearButton As SimpleButton
    Friend WithEvents InfoLabel As Label
    Friend WithEvents FilterHintLabel As LabelControl
    Friend WithEvents VersionLabel As Label
    Friend WithEvents StartDatePicker As DateEdit
    Friend WithEvents EndDatePicker As DateEdit
    Friend WithEvents SortLabel As LabelControl
    Friend WithEvents SortLookUp As LookUpEdit
    Friend WithEvents CategoryLabel As LabelControl
    Friend WithEvents CategoryLookUp As LookUpEdit
    Friend WithEvents FilterCaptionLabel As LabelControl
    Friend WithEvents FilterTextBox As TextEdit
    Friend WithEvents FilterGroup As GroupControl
    Friend WithEvents SelectAllCheckBox As CheckEdit
    Friend WithEvents AutoRefreshCheckBox As CheckEdit
    Friend WithEvents SaveButton As SimpleButton
    Friend WithEvents FilterApplyButton As SimpleButton
    Friend WithEvents GridSplitter As GridSplitContainer
    Friend WithEvents DataGrid As GridControl
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents ToolsMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents RenameMenuItem As ToolStripMenuItem
    Friend WithEvents ToolbarSeparator As ToolStripSeparator
    Friend WithEvents NewMenuItem As ToolStripMenuItem
    Friend WithEvents RemoveMenuItem As ToolStripMenuItem
    Friend WithEvents GetRefreshMenuItem As ToolStripMenuItem
    Friend WithEvents HelpMenuItem As ToolStripMenuItem
    Friend WithEvents ExportMenuItem As ToolStripMenuItem
    Friend WithEvents ImportMenuItem As ToolStripMenuItem
    Friend WithEvents SaveMenuItem As ToolStripMenuItem
    Friend WithEvents BrowseMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparator As ToolStripSeparator
    Friend WithEvents AboutMenuItem As ToolStripMenuItem
    Friend WithEvents SettingsMenuItem As ToolStripMenuItem
    Friend WithEvents ExitMenuItem As ToolStripMenuItem
    Friend WithEvents RecentMenuItem As ToolStripMenuItem
    Friend WithEvents ViewMenuItem As ToolStripMenuItem
    Friend WithEvents GetSeparatorBottom As ToolStripSeparator
    Friend WithEvents GetBrowseMenuItem As ToolStripMenuItem
    Friend WithEvents GetExportMenuItem As ToolStripMenuItem
    Friend WithEvents MainGridView As GridView
    Friend WithEvents SummaryTabPage As XtraTabPage
    Friend Shadows WithEvents HelpButton As SimpleButton
    Friend WithEvents LogMemo As MemoEdit
    Friend WithEvents SecondTabPage As XtraTabPage
    Friend WithEvents OverwriteCheckBox As CheckEdit
    Friend Shadows WithEvents CancelButton As SimpleButton
    Friend WithEvents PathTextBox As TextEdit
    Friend WithEvents PathLabel As LabelControl
    Friend WithEvents TitleLabel As LabelControl
    Friend WithEvents NotesMemo As MemoEdit
    Friend WithEvents DetailsTabPage As XtraTabPage
    Friend WithEvents DetailGrid As GridControl
    Friend WithEvents DetailGridView As GridView
    Friend WithEvents SummaryGridView As GridView
    Friend WithEvents FileBrowser As OpenFileDialog

    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm16))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        SearchLabel = New DevExpress.XtraEditors.LabelControl()
        RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        PreviewPicture = New DevExpress.XtraEditors.PictureEdit()
        MainTabs = New DevExpress.XtraTab.XtraTabControl()
        FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        ItemCountLabel = New DevExpress.XtraEditors.LabelControl()
        FormatComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        ResetButton = New DevExpress.XtraEditors.SimpleButton()
        StatusLabel = New DevExpress.XtraEditors.LabelControl()
        PrintButton = New DevExpress.XtraEditors.SimpleButton()
        ExportButton = New DevExpress.XtraEditors.SimpleButton()
        ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        LoadProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        SortGroup = New DevExpress.XtraEditors.GroupControl()
        ClearButton = New DevExpress.XtraEditors.SimpleButton()
        InfoLabel = New Label()
        FilterHintLabel = New DevExpress.XtraEditors.LabelControl()
        VersionLabel = New Label()
        StartDatePicker = New DevExpress.XtraEditors.DateEdit()
        EndDatePicker = New DevExpress.XtraEditors.DateEdit()
        SortLabel = New DevExpress.XtraEditors.LabelControl()
        SortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        FilterCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        FilterTextBox = New DevExpress.XtraEditors.TextEdit()
        FilterGroup = New DevExpress.XtraEditors.GroupControl()
        SelectAllCheckBox = New DevExpress.XtraEditors.CheckEdit()
        AutoRefreshCheckBox = New DevExpress.XtraEditors.CheckEdit()
        SaveButton = New DevExpress.XtraEditors.SimpleButton()
        FilterApplyButton = New DevExpress.XtraEditors.SimpleButton()
        GridSplitter = New DevExpress.XtraGrid.GridSplitContainer()
        DataGrid = New DevExpress.XtraGrid.GridControl()
        GridContextMenu = New ContextMenuStrip(components)
        ToolsMenuItem = New ToolStripMenuItem()
        DeleteMenuItem = New ToolStripMenuItem()
        RenameMenuItem = New ToolStripMenuItem()
        ToolbarSeparator = New ToolStripSeparator()
        NewMenuItem = New ToolStripMenuItem()
        RemoveMenuItem = New ToolStripMenuItem()
        GetRefreshMenuItem = New ToolStripMenuItem()
        HelpMenuItem = New ToolStripMenuItem()
        ExportMenuItem = New ToolStripMenuItem()
        ImportMenuItem = New ToolStripMenuItem()
        SaveMenuItem = New ToolStripMenuItem()
        BrowseMenuItem = New ToolStripMenuItem()
        MenuSeparator = New ToolStripSeparator()
        AboutMenuItem = New ToolStripMenuItem()
        SettingsMenuItem = New ToolStripMenuItem()
        ExitMenuItem = New ToolStripMenuItem()
        RecentMenuItem = New ToolStripMenuItem()
        ViewMenuItem = New ToolStripMenuItem()
        GetSeparatorBottom = New ToolStripSeparator()
        GetBrowseMenuItem = New ToolStripMenuItem()
        GetExportMenuItem = New ToolStripMenuItem()
        MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SummaryTabPage = New DevExpress.XtraTab.XtraTabPage()
        HelpButton = New DevExpress.XtraEditors.SimpleButton()
        LogMemo = New DevExpress.XtraEditors.MemoEdit()
        SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        OverwriteCheckBox = New DevExpress.XtraEditors.CheckEdit()
        CancelButton = New DevExpress.XtraEditors.SimpleButton()
        PathTextBox = New DevExpress.XtraEditors.TextEdit()
        PathLabel = New DevExpress.XtraEditors.LabelControl()
        TitleLabel = New DevExpress.XtraEditors.LabelControl()
        NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        DetailsTabPage = New DevExpress.XtraTab.XtraTabPage()
        DetailGrid = New DevExpress.XtraGrid.GridControl()
        DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        SummaryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        FileBrowser = New OpenFileDialog()
        CType(SearchTextBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PreviewPicture.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(MainTabs, ComponentModel.ISupportInitialize).BeginInit()
        MainTabs.SuspendLayout()
        FirstTabPage.SuspendLayout()
        CType(FormatComboBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(LoadProgressBar.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(SortGroup, ComponentModel.ISupportInitialize).BeginInit()
        SortGroup.SuspendLayout()
        CType(StartDatePicker.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(StartDatePicker.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(EndDatePicker.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).BeginInit()
        CType(EndDatePicker.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(SortLookUp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(CategoryLookUp.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(FilterTextBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(FilterGroup, ComponentModel.ISupportInitialize).BeginInit()
        FilterGroup.SuspendLayout()
        CType(SelectAllCheckBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(AutoRefreshCheckBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridSplitter, ComponentModel.ISupportInitialize).BeginInit()
        CType(GridSplitter.Panel1, ComponentModel.ISupportInitialize).BeginInit()
        GridSplitter.Panel1.SuspendLayout()
        CType(GridSplitter.Panel2, ComponentModel.ISupportInitialize).BeginInit()
        GridSplitter.SuspendLayout()
        CType(DataGrid, ComponentModel.ISupportInitialize).BeginInit()
        GridContextMenu.SuspendLayout()
        CType(MainGridView, ComponentModel.ISupportInitialize).BeginInit()
        SummaryTabPage.SuspendLayout()
        CType(LogMemo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        SecondTabPage.SuspendLayout()
        CType(OverwriteCheckBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(PathTextBox.Properties, ComponentModel.ISupportInitialize).BeginInit()
        CType(NotesMemo.Properties, ComponentModel.ISupportInitialize).BeginInit()
        DetailsTabPage.SuspendLayout()
        CType(DetailGrid, ComponentModel.ISupportInitialize).BeginInit()
        CType(DetailGridView, ComponentModel.ISupportInitialize).BeginInit()
        CType(SummaryGridView, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'SearchTextBox
        '
        SearchTextBox.Location = New Point(5, 41)
        SearchTextBox.Name = "SearchTextBox"
        SearchTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        SearchTextBox.Properties.MaxLength = 50
        SearchTextBox.Size = New Size(189, 20)
        SearchTextBox.TabIndex = 620
        SearchTextBox.Visible = False
        '
        'SearchLabel
        '
        SearchLabel.Appearance.ForeColor = Color.Red
        SearchLabel.Appearance.Options.UseForeColor = True
        SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        SearchLabel.Location = New Point(5, 26)
        SearchLabel.Name = "SearchLabel"
        SearchLabel.Size = New Size(33, 13)
        SearchLabel.TabIndex = 619
        SearchLabel.Text = "ID almacen"
        SearchLabel.Visible = False
        '
        'RefreshButton
        '
        RefreshButton.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        RefreshButton.Appearance.Options.UseFont = True
        RefreshButton.ImageOptions.Image = ImageResources.GetBitmap006()
        RefreshButton.Location = New Point(12, 566)
        RefreshButton.Name = "RefreshButton"
        RefreshButton.Size = New Size(189, 35)
        ToolTipTitleItem1.Text = "Quicklinks"
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipItem2.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        RefreshButton.SuperTip = SuperToolTip1
        RefreshButton.TabIndex = 614
        RefreshButton.Text = "Copia IdDocumento"
        RefreshButton.Visible = False
        '
        'PreviewPicture
        '
        PreviewPicture.EditValue = ImageResources.GetBitmap510()
        PreviewPicture.Location = New Point(3, 3)
        PreviewPicture.Name = "PreviewPicture"
        PreviewPicture.Size = New Size(152, 49)
        PreviewPicture.TabIndex = 561
        '
        'MainTabs
        '
        MainTabs.Dock = DockStyle.Fill
        MainTabs.Location = New Point(0, 0)
        MainTabs.Name = "MainTabs"
        MainTabs.SelectedTabPage = FirstTabPage
        MainTabs.Size = New Size(1078, 696)
        MainTabs.TabIndex = 614
        MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {FirstTabPage, SummaryTabPage, SecondTabPage, DetailsTabPage})
        '
        'FirstTabPage
        '
        FirstTabPage.Controls.Add(ItemCountLabel)
        FirstTabPage.Controls.Add(FormatComboBox)
        FirstTabPage.Controls.Add(ResetButton)
        FirstTabPage.Controls.Add(StatusLabel)
        FirstTabPage.Controls.Add(PrintButton)
        FirstTabPage.Controls.Add(ExportButton)
        FirstTabPage.Controls.Add(ProgressLabel)
        FirstTabPage.Controls.Add(RefreshButton)
        FirstTabPage.Controls.Add(LoadProgressBar)
        FirstTabPage.Controls.Add(SortGroup)
        FirstTabPage.Controls.Add(FilterGroup)
        FirstTabPage.Controls.Add(GridSplitter)
        FirstTabPage.Controls.Add(PreviewPicture)
        FirstTabPage.ImageOptions.Image = ImageResources.GetBitmap610()
        FirstTabPage.Name = "FirstTabPage"
        FirstTabPage.Size = New Size(1076, 668)
        FirstTabPage.Text = "Pannello filtri"
        '
        'ItemCountLabel
        '
        ItemCountLabel.Appearance.Font = New Font("Tahoma", 6.75!, FontStyle.Regular, GraphicsUnit.Point, CType(161, Byte))
        ItemCountLabel.Appearance.ForeColor = Color.Blue
        ItemCountLabel.Appearance.Options.UseFont = True
        ItemCountLabel.Appearance.Options.UseForeColor = True
        ItemCountLabel.Appearance.Options.UseTextOptions = True
        ItemCountLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        ItemCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        ItemCountLabel.Location = New Point(11, 518)
        ItemCountLabel.Name = "ItemCountLabel"
        ItemCountLabel.Size = New Size(193, 31)
        ItemCountLabel.TabIndex = 635
        ItemCountLabel.Text = "Ctrl+F2, per l'edit"
        ItemCountLabel.Visible = False
        '
        'FormatComboBox
        '
        FormatComboBox.Location = New Point(10, 433)
        FormatComboBox.Name = "FormatComboBox"
        FormatComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        FormatComboBox.Properties.DropDownRows = 8
        FormatComboBox.Size = New Size(189, 20)
        FormatComboBox.TabIndex = 634
        '
        'ResetButton
        '
        ResetButton.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        ResetButton.Appearance.Options.UseFont = True
        ResetButton.ImageOptions.Image = ImageResources.BitmapResource038()
        ResetButton.Location = New Point(9, 455)
        ResetButton.Name = "ResetButton"
        ResetButton.Size = New Size(190, 28)
        ToolTipTitleItem2.Text = "ID filtro"
        ToolTipItem3.Text = "Visualizza la colonna ID tabella"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem3)
        ResetButton.SuperTip = SuperToolTip2
        ResetButton.TabIndex = 633
        ResetButton.Text = "Utilizza ID tabella"
        '
        'StatusLabel
        '
        StatusLabel.Appearance.ForeColor = Color.Red
        StatusLabel.Appearance.Options.UseForeColor = True
        StatusLabel.Appearance.Options.UseTextOptions = True
        StatusLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        StatusLabel.Location = New Point(12, 596)
        StatusLabel.Name = "StatusLabel"
        StatusLabel.Size = New Size(187, 37)
        StatusLabel.TabIndex = 632
        StatusLabel.Text = "Shift + Click conta selezioni + 1"
        StatusLabel.Visible = False
        '
        'PrintButton
        '
        PrintButton.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        PrintButton.Appearance.Options.UseFont = True
        PrintButton.ImageOptions.Image = ImageResources.GetBitmap006()
        PrintButton.Location = New Point(10, 555)
        PrintButton.Name = "PrintButton"
        PrintButton.Size = New Size(189, 35)
        ToolTipTitleItem3.Text = "Quicklinks"
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipItem5.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem4)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipItem5)
        PrintButton.SuperTip = SuperToolTip3
        PrintButton.TabIndex = 631
        PrintButton.Text = "Controlla Filtro"
        PrintButton.Visible = False
        '
        'ExportButton
        '
        ExportButton.ImageOptions.Image = ImageResources.GetBitmap912()
        ExportButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        ExportButton.Location = New Point(156, 3)
        ExportButton.Name = "ExportButton"
        ExportButton.Size = New Size(46, 49)
        ExportButton.TabIndex = 630
        ExportButton.TabStop = False
        ExportButton.Text = "Filtri"
        ExportButton.ToolTip = "Filtri: attivare i filtri e inserire i dati tramite i controlli a destra della gri" &
    "glia"
        '
        'ProgressLabel
        '
        ProgressLabel.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        ProgressLabel.Appearance.ForeColor = Color.Red
        ProgressLabel.Appearance.Options.UseForeColor = True
        ProgressLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        ProgressLabel.Location = New Point(6, 621)
        ProgressLabel.Name = "ProgressLabel"
        ProgressLabel.Size = New Size(0, 13)
        ProgressLabel.TabIndex = 628
        '
        'LoadProgressBar
        '
        LoadProgressBar.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left
        LoadProgressBar.Location = New Point(3, 640)
        LoadProgressBar.Name = "LoadProgressBar"
        LoadProgressBar.Properties.ShowTitle = True
        LoadProgressBar.Properties.Step = 1
        LoadProgressBar.Size = New Size(204, 25)
        LoadProgressBar.TabIndex = 627
        '
        'SortGroup
        '
        SortGroup.Controls.Add(ClearButton)
        SortGroup.Controls.Add(InfoLabel)
        SortGroup.Controls.Add(FilterHintLabel)
        SortGroup.Controls.Add(VersionLabel)
        SortGroup.Controls.Add(StartDatePicker)
        SortGroup.Controls.Add(EndDatePicker)
        SortGroup.Controls.Add(SortLabel)
        SortGroup.Controls.Add(SortLookUp)
        SortGroup.Controls.Add(SearchTextBox)
        SortGroup.Controls.Add(CategoryLabel)
        SortGroup.Controls.Add(SearchLabel)
        SortGroup.Controls.Add(CategoryLookUp)
        SortGroup.Controls.Add(FilterCaptionLabel)
        SortGroup.Controls.Add(FilterTextBox)
        SortGroup.Location = New Point(6, 56)
        SortGroup.Name = "SortGroup"
        SortGroup.Size = New Size(201, 249)
        SortGroup.TabIndex = 626
        SortGroup.Text = "Attributi Filtro"
        '
        'ClearButton
        '
        ClearButton.ImageOptions.Image = ImageResources.BitmapResource001()
        ClearButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        ClearButton.Location = New Point(34, 220)
        ClearButton.Name = "ClearButton"
        ClearButton.Size = New Size(25, 20)
        ClearButton.TabIndex = 636
        ClearButton.TabStop = False
        ClearButton.Text = "Filtri"
        ClearButton.ToolTip = ""
        '
        'InfoLabel
        '
        InfoLabel.AutoSize = True
        InfoLabel.Location = New Point(76, 223)
        InfoLabel.Name = "InfoLabel"
        InfoLabel.Size = New Size(28, 13)
        InfoLabel.TabIndex = 635
        InfoLabel.Text = "FILTRI"
        '
        'FilterHintLabel
        '
        FilterHintLabel.Appearance.ForeColor = Color.Red
        FilterHintLabel.Appearance.Options.UseForeColor = True
        FilterHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        FilterHintLabel.Location = New Point(9, 201)
        FilterHintLabel.Name = "FilterHintLabel"
        FilterHintLabel.Size = New Size(57, 13)
        FilterHintLabel.TabIndex = 620
        FilterHintLabel.Text = ""
        FilterHintLabel.Visible = False
        '
        'VersionLabel
        '
        VersionLabel.AutoSize = True
        VersionLabel.Location = New Point(76, 197)
        VersionLabel.Name = "VersionLabel"
        VersionLabel.Size = New Size(26, 13)
        VersionLabel.TabIndex = 632
        VersionLabel.Text = ", Id "
        '
        'StartDatePicker
        '
        StartDatePicker.EditValue = Nothing
        StartDatePicker.Location = New Point(108, 220)
        StartDatePicker.Name = "StartDatePicker"
        StartDatePicker.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        StartDatePicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        StartDatePicker.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        StartDatePicker.Properties.DisplayFormat.FormatString = "G"
        StartDatePicker.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        StartDatePicker.Properties.EditFormat.FormatString = "G"
        StartDatePicker.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        StartDatePicker.Properties.Mask.UseMaskAsDisplayFormat = True
        StartDatePicker.Properties.MaskSettings.Set("mask", "G")
        StartDatePicker.Properties.ShowWeekNumbers = True
        StartDatePicker.Size = New Size(85, 20)
        StartDatePicker.TabIndex = 634
        StartDatePicker.TabStop = False
        '
        'EndDatePicker
        '
        EndDatePicker.EditValue = Nothing
        EndDatePicker.Location = New Point(108, 194)
        EndDatePicker.Name = "EndDatePicker"
        EndDatePicker.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        EndDatePicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        EndDatePicker.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        EndDatePicker.Properties.DisplayFormat.FormatString = "G"
        EndDatePicker.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        EndDatePicker.Properties.EditFormat.FormatString = "G"
        EndDatePicker.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        EndDatePicker.Properties.Mask.UseMaskAsDisplayFormat = True
        EndDatePicker.Properties.MaskSettings.Set("mask", "G")
        EndDatePicker.Properties.ShowWeekNumbers = True
        EndDatePicker.Size = New Size(85, 20)
        EndDatePicker.TabIndex = 633
        EndDatePicker.TabStop = False
        '
        'SortLabel
        '
        SortLabel.Appearance.ForeColor = Color.Red
        SortLabel.Appearance.Options.UseForeColor = True
        SortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        SortLabel.Location = New Point(7, 150)
        SortLabel.Name = "SortLabel"
        SortLabel.Size = New Size(29, 13)
        SortLabel.TabIndex = 627
        SortLabel.Text = "Titolo"
        '
        'SortLookUp
        '
        SortLookUp.Location = New Point(5, 168)
        SortLookUp.Name = "SortLookUp"
        SortLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        SortLookUp.Properties.NullText = String.Empty
        SortLookUp.Size = New Size(189, 20)
        ToolTipTitleItem4.Text = "ID filtro"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "ID cliente - scrivi o seleziona da elenco per attivare"
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "lista id disponibili"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem6)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SortLookUp.SuperTip = SuperToolTip4
        SortLookUp.TabIndex = 626
        '
        'CategoryLabel
        '
        CategoryLabel.Appearance.ForeColor = Color.Red
        CategoryLabel.Appearance.Options.UseForeColor = True
        CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        CategoryLabel.Location = New Point(7, 107)
        CategoryLabel.Name = "CategoryLabel"
        CategoryLabel.Size = New Size(52, 13)
        CategoryLabel.TabIndex = 625
        CategoryLabel.Text = "Descrizione"
        '
        'CategoryLookUp
        '
        CategoryLookUp.Location = New Point(5, 125)
        CategoryLookUp.Name = "CategoryLookUp"
        CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CategoryLookUp.Properties.NullText = String.Empty
        CategoryLookUp.Size = New Size(189, 20)
        ToolTipTitleItem6.Text = "ID filtro"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "ID cliente - scrivi o seleziona da elenco per attivare"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "lista id disponibili"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem7)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        CategoryLookUp.SuperTip = SuperToolTip5
        CategoryLookUp.TabIndex = 624
        '
        'FilterCaptionLabel
        '
        FilterCaptionLabel.Appearance.ForeColor = Color.Red
        FilterCaptionLabel.Appearance.Options.UseForeColor = True
        FilterCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        FilterCaptionLabel.Location = New Point(5, 66)
        FilterCaptionLabel.Name = "FilterCaptionLabel"
        FilterCaptionLabel.Size = New Size(61, 13)
        FilterCaptionLabel.TabIndex = 622
        FilterCaptionLabel.Text = "Tabella/link"
        '
        'FilterTextBox
        '
        FilterTextBox.Location = New Point(5, 81)
        FilterTextBox.Name = "FilterTextBox"
        FilterTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        FilterTextBox.Properties.MaxLength = 50
        FilterTextBox.Size = New Size(189, 20)
        FilterTextBox.TabIndex = 623
        '
        'FilterGroup
        '
        FilterGroup.Controls.Add(SelectAllCheckBox)
        FilterGroup.Controls.Add(AutoRefreshCheckBox)
        FilterGroup.Controls.Add(SaveButton)
        FilterGroup.Controls.Add(FilterApplyButton)
        FilterGroup.Location = New Point(9, 311)
        FilterGroup.Name = "FilterGroup"
        FilterGroup.Size = New Size(201, 115)
        FilterGroup.TabIndex = 621
        FilterGroup.Text = "Salva &Filtro"
        '
        'SelectAllCheckBox
        '
        SelectAllCheckBox.Location = New Point(6, 50)
        SelectAllCheckBox.Name = "SelectAllCheckBox"
        SelectAllCheckBox.Properties.Caption = "Salva &Filtri"
        SelectAllCheckBox.Size = New Size(127, 20)
        ToolTipTitleItem8.Text = "ID filtro"
        ToolTipItem8.Text = "Salva filtri se già salvato precedentemente."
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem8)
        SelectAllCheckBox.SuperTip = SuperToolTip6
        SelectAllCheckBox.TabIndex = 625
        '
        'AutoRefreshCheckBox
        '
        AutoRefreshCheckBox.EditValue = True
        AutoRefreshCheckBox.Location = New Point(6, 26)
        AutoRefreshCheckBox.Name = "AutoRefreshCheckBox"
        AutoRefreshCheckBox.Properties.Caption = "Salva &Copia"
        AutoRefreshCheckBox.Size = New Size(127, 20)
        ToolTipTitleItem9.Text = "ID filtro"
        ToolTipItem9.Text = "Salva copia filtri se già salvato precedentemente."
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem9)
        AutoRefreshCheckBox.SuperTip = SuperToolTip7
        AutoRefreshCheckBox.TabIndex = 624
        '
        'SaveButton
        '
        SaveButton.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        SaveButton.Appearance.Options.UseFont = True
        SaveButton.ImageOptions.Image = ImageResources.GetBitmap006()
        SaveButton.Location = New Point(6, 76)
        SaveButton.Name = "SaveButton"
        SaveButton.Size = New Size(190, 35)
        ToolTipTitleItem10.Text = "Quicklinks"
        ToolTipItem10.Text = resources.GetString("ToolTipItem10.Text")
        ToolTipItem11.Text = ""
        SuperToolTip8.Items.Add(ToolTipTitleItem10)
        SuperToolTip8.Items.Add(ToolTipItem10)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip8.Items.Add(ToolTipItem11)
        SaveButton.SuperTip = SuperToolTip8
        SaveButton.TabIndex = 623
        SaveButton.Text = "Nuova Rilevazione"
        '
        'FilterApplyButton
        '
        FilterApplyButton.Appearance.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        FilterApplyButton.Appearance.Options.UseFont = True
        FilterApplyButton.ImageOptions.Image = ImageResources.GetBitmap006()
        FilterApplyButton.Location = New Point(2, 433)
        FilterApplyButton.Name = "FilterApplyButton"
        FilterApplyButton.Size = New Size(194, 35)
        ToolTipTitleItem11.Text = "Quicklinks"
        ToolTipItem12.Text = resources.GetString("ToolTipItem12.Text")
        ToolTipItem13.Text = ""
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        SuperToolTip9.Items.Add(ToolTipItem12)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip9.Items.Add(ToolTipItem13)
        FilterApplyButton.SuperTip = SuperToolTip9
        FilterApplyButton.TabIndex = 613
        FilterApplyButton.Text = ""
        '
        'GridSplitter
        '
        GridSplitter.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        GridSplitter.Grid = DataGrid
        GridSplitter.Location = New Point(213, 3)
        GridSplitter.Name = "GridSplitter"
        GridSplitter.Panel1.Controls.Add(DataGrid)
        GridSplitter.Size = New Size(860, 662)
        GridSplitter.TabIndex = 629
        '
        'DataGrid
        '
        DataGrid.ContextMenuStrip = GridContextMenu
        DataGrid.Dock = DockStyle.Fill
        DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        DataGrid.Location = New Point(0, 0)
        DataGrid.MainView = MainGridView
        DataGrid.Name = "DataGrid"
        DataGrid.Size = New Size(860, 662)
        DataGrid.TabIndex = 613
        DataGrid.UseEmbeddedNavigator = True
        DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {MainGridView})
        '
        'GridContextMenu
        '
        GridContextMenu.ImageScalingSize = New Size(20, 20)
        GridContextMenu.Items.AddRange(New ToolStripItem() {ToolsMenuItem, GetRefreshMenuItem, HelpMenuItem, ExportMenuItem, ImportMenuItem, SaveMenuItem, BrowseMenuItem, MenuSeparator, AboutMenuItem, SettingsMenuItem, ExitMenuItem, RecentMenuItem, ViewMenuItem, GetSeparatorBottom, GetBrowseMenuItem, GetExportMenuItem})
        GridContextMenu.Name = "GridContextMenu"
        GridContextMenu.Size = New Size(350, 380)
        '
        'ToolsMenuItem
        '
        ToolsMenuItem.DropDownItems.AddRange(New ToolStripItem() {DeleteMenuItem, RenameMenuItem, ToolbarSeparator, NewMenuItem, RemoveMenuItem})
        ToolsMenuItem.Image = ImageResources.ToolsBitmap()
        ToolsMenuItem.Name = "ToolsMenuItem"
        ToolsMenuItem.Size = New Size(349, 26)
        ToolsMenuItem.Text = "&Filtri"
        '
        'DeleteMenuItem
        '
        DeleteMenuItem.Image = ImageResources.GetBitmap49()
        DeleteMenuItem.Name = "DeleteMenuItem"
        DeleteMenuItem.Size = New Size(277, 22)
        DeleteMenuItem.Text = "Sala&va Filtri con nome"
        '
        'RenameMenuItem
        '
        RenameMenuItem.Image = ImageResources.GetBitmap1104()
        RenameMenuItem.Name = "RenameMenuItem"
        RenameMenuItem.Size = New Size(277, 22)
        RenameMenuItem.Text = ""
        '
        'ToolbarSeparator
        '
        ToolbarSeparator.Name = "ToolbarSeparator"
        ToolbarSeparator.Size = New Size(274, 6)
        '
        'NewMenuItem
        '
        NewMenuItem.Image = ImageResources.GetBitmap133()
        NewMenuItem.Name = "NewMenuItem"
        NewMenuItem.Size = New Size(277, 22)
        NewMenuItem.Text = "E&splorazione e salvataggio Filtro CSV"
        '
        'RemoveMenuItem
        '
        RemoveMenuItem.Image = ImageResources.GetBitmap203()
        RemoveMenuItem.Name = "RemoveMenuItem"
        RemoveMenuItem.Size = New Size(277, 22)
        RemoveMenuItem.Text = "Canc&ella Filtro"
        '
        'GetRefreshMenuItem
        '
        GetRefreshMenuItem.Image = ImageResources.GetBitmap085()
        GetRefreshMenuItem.Name = "GetRefreshMenuItem"
        GetRefreshMenuItem.Size = New Size(349, 26)
        GetRefreshMenuItem.Text = "Chiudi Filtro"
        '
        'HelpMenuItem
        '
        HelpMenuItem.Image = ImageResources.GetBitmap033()
        HelpMenuItem.Name = "HelpMenuItem"
        HelpMenuItem.Size = New Size(349, 26)
        HelpMenuItem.Text = "&Nuovo Filtro"
        '
        'ExportMenuItem
        '
        ExportMenuItem.Image = ImageResources.BitmapResource087()
        ExportMenuItem.Name = "ExportMenuItem"
        ExportMenuItem.Size = New Size(349, 26)
        ExportMenuItem.Text = "Cancella &Valore dei SearchBox"
        '
        'ImportMenuItem
        '
        ImportMenuItem.Image = ImageResources.ImportBitmap()
        ImportMenuItem.Name = "ImportMenuItem"
        ImportMenuItem.Size = New Size(349, 26)
        ImportMenuItem.Text = "Cancella Filtri nella &Griglia"
        '
        'SaveMenuItem
        '
        SaveMenuItem.Image = ImageResources.GetBitmap663()
        SaveMenuItem.Name = "SaveMenuItem"
        SaveMenuItem.Size = New Size(349, 26)
        SaveMenuItem.Text = "Abilita colonne delle Stampe"
        '
        'BrowseMenuItem
        '
        BrowseMenuItem.Image = ImageResources.BitmapResource008()
        BrowseMenuItem.Name = "BrowseMenuItem"
        BrowseMenuItem.Size = New Size(349, 26)
        BrowseMenuItem.Text = "Cancella File Filtro"
        '
        'MenuSeparator
        '
        MenuSeparator.Name = "MenuSeparator"
        MenuSeparator.Size = New Size(346, 6)
        '
        'AboutMenuItem
        '
        AboutMenuItem.Image = ImageResources.BitmapResource053()
        AboutMenuItem.Name = "AboutMenuItem"
        AboutMenuItem.Size = New Size(349, 26)
        AboutMenuItem.Text = "Raggruppamento automatico"
        AboutMenuItem.ToolTipText = "Ctrl+F2, per l'edit"
        '
        'SettingsMenuItem
        '
        SettingsMenuItem.Image = ImageResources.BitmapResource053()
        SettingsMenuItem.Name = "SettingsMenuItem"
        SettingsMenuItem.Size = New Size(349, 26)
        SettingsMenuItem.Text = "Impaginazione per la stampa"
        SettingsMenuItem.ToolTipText = "Ctrl+F2, per l'edit"
        '
        'ExitMenuItem
        '
        ExitMenuItem.Image = ImageResources.GetBitmap092()
        ExitMenuItem.Name = "ExitMenuItem"
        ExitMenuItem.Size = New Size(349, 26)
        ExitMenuItem.Text = "Stampa Filtro"
        '
        'RecentMenuItem
        '
        RecentMenuItem.Image = ImageResources.BitmapResource074()
        RecentMenuItem.Name = "RecentMenuItem"
        RecentMenuItem.Size = New Size(349, 26)
        RecentMenuItem.Text = "Carica filtri"
        '
        'ViewMenuItem
        '
        ViewMenuItem.Image = ImageResources.GetBitmap084()
        ViewMenuItem.Name = "ViewMenuItem"
        ViewMenuItem.Size = New Size(349, 26)
        ViewMenuItem.Text = "Anteprima Excel"
        '
        'GetSeparatorBottom
        '
        GetSeparatorBottom.Name = "GetSeparatorBottom"
        GetSeparatorBottom.Size = New Size(346, 6)
        '
        'GetBrowseMenuItem
        '
        GetBrowseMenuItem.Image = ImageResources.GetBitmap085()
        GetBrowseMenuItem.Name = "GetBrowseMenuItem"
        GetBrowseMenuItem.Size = New Size(349, 26)
        GetBrowseMenuItem.Text = "Chiudi Filtro"
        '
        'GetExportMenuItem
        '
        GetExportMenuItem.Image = ImageResources.GetBitmap091()
        GetExportMenuItem.Name = "GetExportMenuItem"
        GetExportMenuItem.Size = New Size(349, 26)
        GetExportMenuItem.Text = "Visualizzazione e titolazione Pannello Filtri"
        '
        'MainGridView
        '
        MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        MainGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        MainGridView.ColumnPanelRowHeight = 40
        MainGridView.GridControl = DataGrid
        MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        MainGridView.IndicatorWidth = 45
        MainGridView.Name = "MainGridView"
        MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        MainGridView.OptionsBehavior.Editable = False
        MainGridView.OptionsBehavior.ReadOnly = True
        MainGridView.OptionsCustomization.AllowRowSizing = True
        MainGridView.OptionsFind.AlwaysVisible = True
        MainGridView.OptionsMenu.ShowConditionalFormattingItem = True
        MainGridView.OptionsPrint.PrintDetails = True
        MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        MainGridView.OptionsSelection.MultiSelect = True
        MainGridView.OptionsView.ColumnAutoWidth = False
        MainGridView.OptionsView.RowAutoHeight = True
        MainGridView.OptionsView.ShowAutoFilterRow = True
        MainGridView.OptionsView.ShowChildrenInGroupPanel = True
        '
        'SummaryTabPage
        '
        SummaryTabPage.Controls.Add(HelpButton)
        SummaryTabPage.Controls.Add(LogMemo)
        SummaryTabPage.Name = "SummaryTabPage"
        SummaryTabPage.Size = New Size(1076, 668)
        SummaryTabPage.Text = "Elenco valori grezzi"
        '
        'HelpButton
        '
        HelpButton.ImageOptions.Image = ImageResources.HelpBitmap()
        HelpButton.Location = New Point(3, 8)
        HelpButton.Name = "HelpButton"
        HelpButton.Size = New Size(24, 19)
        HelpButton.TabIndex = 573
        HelpButton.ToolTipTitle = ""
        '
        'LogMemo
        '
        LogMemo.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        LogMemo.Location = New Point(3, 33)
        LogMemo.Name = "LogMemo"
        LogMemo.Size = New Size(718, 624)
        LogMemo.TabIndex = 567
        '
        'SecondTabPage
        '
        SecondTabPage.Controls.Add(OverwriteCheckBox)
        SecondTabPage.Controls.Add(CancelButton)
        SecondTabPage.Controls.Add(PathTextBox)
        SecondTabPage.Controls.Add(PathLabel)
        SecondTabPage.Controls.Add(TitleLabel)
        SecondTabPage.Controls.Add(NotesMemo)
        SecondTabPage.ImageOptions.Image = CType(resources.GetObject("SecondTabPage.ImageOptions.Image"), Image)
        SecondTabPage.Name = "SecondTabPage"
        SecondTabPage.Size = New Size(1076, 668)
        SecondTabPage.Text = ""
        '
        'OverwriteCheckBox
        '
        OverwriteCheckBox.Location = New Point(809, 11)
        OverwriteCheckBox.Name = "OverwriteCheckBox"
        OverwriteCheckBox.Properties.Caption = ""
        OverwriteCheckBox.Size = New Size(88, 20)
        OverwriteCheckBox.TabIndex = 634
        OverwriteCheckBox.ToolTip = ""
        '
        'CancelButton
        '
        CancelButton.Location = New Point(761, 11)
        CancelButton.Name = "CancelButton"
        CancelButton.Size = New Size(23, 19)
        CancelButton.TabIndex = 570
        CancelButton.TabStop = False
        CancelButton.Text = ""
        '
        'PathTextBox
        '
        PathTextBox.Location = New Point(380, 11)
        PathTextBox.Name = "PathTextBox"
        PathTextBox.Size = New Size(379, 20)
        PathTextBox.TabIndex = 569
        '
        'PathLabel
        '
        PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        PathLabel.Location = New Point(321, 14)
        PathLabel.Name = "PathLabel"
        PathLabel.Size = New Size(53, 13)
        PathLabel.TabIndex = 568
        PathLabel.Text = ""
        '
        'TitleLabel
        '
        TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        TitleLabel.Location = New Point(3, 14)
        TitleLabel.Name = "TitleLabel"
        TitleLabel.Size = New Size(47, 13)
        TitleLabel.TabIndex = 567
        TitleLabel.Text = ""
        '
        'NotesMemo
        '
        NotesMemo.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        NotesMemo.Location = New Point(3, 33)
        NotesMemo.Name = "NotesMemo"
        NotesMemo.Size = New Size(1030, 627)
        NotesMemo.TabIndex = 566
        '
        'DetailsTabPage
        '
        DetailsTabPage.Controls.Add(DetailGrid)
        DetailsTabPage.Name = "DetailsTabPage"
        DetailsTabPage.PageVisible = False
        DetailsTabPage.Size = New Size(1076, 668)
        DetailsTabPage.Text = "XtraTabPage2"
        '
        'DetailGrid
        '
        DetailGrid.Dock = DockStyle.Fill
        DetailGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        DetailGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        DetailGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        DetailGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        DetailGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        DetailGrid.Location = New Point(0, 0)
        DetailGrid.MainView = DetailGridView
        DetailGrid.Name = "DetailGrid"
        DetailGrid.Size = New Size(1076, 668)
        DetailGrid.TabIndex = 633
        DetailGrid.UseEmbeddedNavigator = True
        DetailGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {DetailGridView, SummaryGridView})
        '
        'DetailGridView
        '
        DetailGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        DetailGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        DetailGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        DetailGridView.ColumnPanelRowHeight = 40
        DetailGridView.GridControl = DetailGrid
        DetailGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        DetailGridView.IndicatorWidth = 45
        DetailGridView.Name = "DetailGridView"
        DetailGridView.OptionsBehavior.AllowIncrementalSearch = True
        DetailGridView.OptionsBehavior.Editable = False
        DetailGridView.OptionsBehavior.ReadOnly = True
        DetailGridView.OptionsCustomization.AllowRowSizing = True
        DetailGridView.OptionsFind.AlwaysVisible = True
        DetailGridView.OptionsPrint.PrintDetails = True
        DetailGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        DetailGridView.OptionsSelection.MultiSelect = True
        DetailGridView.OptionsView.ColumnAutoWidth = False
        DetailGridView.OptionsView.EnableAppearanceEvenRow = True
        DetailGridView.OptionsView.EnableAppearanceOddRow = True
        DetailGridView.OptionsView.RowAutoHeight = True
        DetailGridView.OptionsView.ShowAutoFilterRow = True
        DetailGridView.OptionsView.ShowChildrenInGroupPanel = True
        '
        'SummaryGridView
        '
        SummaryGridView.GridControl = DetailGrid
        SummaryGridView.Name = "SummaryGridView"
        '
        'FileBrowser
        '
        FileBrowser.RestoreDirectory = True
        '
        'MainForm16
        '
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1078, 696)
        Controls.Add(MainTabs)
        Name = "MainForm16"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Filtri pagina"
        CType(SearchTextBox.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PreviewPicture.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(MainTabs, ComponentModel.ISupportInitialize).EndInit()
        MainTabs.ResumeLayout(False)
        FirstTabPage.ResumeLayout(False)
        FirstTabPage.PerformLayout()
        CType(FormatComboBox.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(LoadProgressBar.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(SortGroup, ComponentModel.ISupportInitialize).EndInit()
        SortGroup.ResumeLayout(False)
        SortGroup.PerformLayout()
        CType(StartDatePicker.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(StartDatePicker.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(EndDatePicker.Properties.CalendarTimeProperties, ComponentModel.ISupportInitialize).EndInit()
        CType(EndDatePicker.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(SortLookUp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(CategoryLookUp.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(FilterTextBox.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(FilterGroup, ComponentModel.ISupportInitialize).EndInit()
        FilterGroup.ResumeLayout(False)
        CType(SelectAllCheckBox.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(AutoRefreshCheckBox.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(GridSplitter.Panel1, ComponentModel.ISupportInitialize).EndInit()
        GridSplitter.Panel1.ResumeLayout(False)
        CType(GridSplitter.Panel2, ComponentModel.ISupportInitialize).EndInit()
        CType(GridSplitter, ComponentModel.ISupportInitialize).EndInit()
        GridSplitter.ResumeLayout(False)
        CType(DataGrid, ComponentModel.ISupportInitialize).EndInit()
        GridContextMenu.ResumeLayout(False)
        CType(MainGridView, ComponentModel.ISupportInitialize).EndInit()
        SummaryTabPage.ResumeLayout(False)
        CType(LogMemo.Properties, ComponentModel.ISupportInitialize).EndInit()
        SecondTabPage.ResumeLayout(False)
        SecondTabPage.PerformLayout()
        CType(OverwriteCheckBox.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(PathTextBox.Properties, ComponentModel.ISupportInitialize).EndInit()
        CType(NotesMemo.Properties, ComponentModel.ISupportInitialize).EndInit()
        DetailsTabPage.ResumeLayout(False)
        CType(DetailGrid, ComponentModel.ISupportInitialize).EndInit()
        CType(DetailGridView, ComponentModel.ISupportInitialize).EndInit()
        CType(SummaryGridView, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)

    End Sub

End Class
