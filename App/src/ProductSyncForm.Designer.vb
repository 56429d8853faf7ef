Partial Public NotInheritable Class ProductSyncForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductSyncForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AutoRefreshCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResultGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileNameButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.SummaryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.NextButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CaseCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FolderOnlyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SortCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExpandCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReadOnlyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchFileButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DownloadFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CategoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SourceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TargetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShowHiddenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UndoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AppendLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConfigButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValidateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValidationLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoRefreshCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.ResultGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailTabs.SuspendLayout()
        Me.SummaryTab.SuspendLayout()
        CType(Me.CaseCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderOnlyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExpandCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReadOnlyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowHiddenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsTab.SuspendLayout()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'RunButton
        '
        Me.RunButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton6.ImageOptions.Image"), System.Drawing.Image)
        Me.RunButton.Location = New System.Drawing.Point(258, 91)
        Me.RunButton.Name = "SimpleButton6"
        Me.RunButton.Size = New System.Drawing.Size(122, 32)
        Me.RunButton.TabIndex = 0
        Me.RunButton.Text = "파일삭제"
        '
        'LoadProgress
        '
        Me.LoadProgress.Location = New System.Drawing.Point(258, 226)
        Me.LoadProgress.Name = "ProgressBar1"
        Me.LoadProgress.Properties.ShowTitle = True
        Me.LoadProgress.Properties.Step = 1
        Me.LoadProgress.Size = New System.Drawing.Size(395, 21)
        Me.LoadProgress.TabIndex = 572
        '
        'CancelButton
        '
        Me.CancelButton.ImageOptions.Image = CType(resources.GetObject("BasicButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(7, 216)
        Me.CancelButton.Name = "BasicButton2"
        Me.CancelButton.Size = New System.Drawing.Size(33, 31)
        Me.CancelButton.TabIndex = 571
        Me.CancelButton.ToolTip = "파일열기"
        '
        'AutoRefreshCheck
        '
        Me.AutoRefreshCheck.EditValue = True
        Me.AutoRefreshCheck.Location = New System.Drawing.Point(49, 223)
        Me.AutoRefreshCheck.Name = "Check5"
        Me.AutoRefreshCheck.Properties.Caption = "파일수정"
        Me.AutoRefreshCheck.Size = New System.Drawing.Size(132, 20)
        Me.AutoRefreshCheck.TabIndex = 570
        '
        'ResultGrid
        '
        Me.ResultGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ResultGrid.ContextMenuStrip = Me.GridContextMenu
        Me.ResultGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ResultGrid.Location = New System.Drawing.Point(3, 253)
        Me.ResultGrid.MainView = Me.ResultGridView
        Me.ResultGrid.Name = "ListView2"
        Me.ResultGrid.Size = New System.Drawing.Size(833, 348)
        Me.ResultGrid.TabIndex = 569
        Me.ResultGrid.UseEmbeddedNavigator = True
        Me.ResultGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResultGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(254, 76)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = CType(resources.GetObject("여기에서열기ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyMenuItem.Name = "여기에서열기ToolStripMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.CopyMenuItem.Text = "파일열기"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "ToolStripSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(250, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SelectAllMenuItem.Name = "ToolStripMenuItem1"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.SelectAllMenuItem.Text = "파일삭제"
        '
        'ClearMenuItem
        '
        Me.ClearMenuItem.Name = "폴더열기ToolStripMenuItem"
        Me.ClearMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ClearMenuItem.Text = "공유파일 폴더 열기"
        '
        'ResultGridView
        '
        Me.ResultGridView.Appearance.GroupRow.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ResultGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ResultGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ResultGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ResultGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ResultGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResultGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ResultGridView.Appearance.Row.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.Row.Options.UseFont = True
        Me.ResultGridView.ColumnPanelRowHeight = 23
        Me.ResultGridView.GridControl = Me.ResultGrid
        Me.ResultGridView.IndicatorWidth = 43
        Me.ResultGridView.Name = "BasicView2"
        Me.ResultGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ResultGridView.OptionsBehavior.Editable = False
        Me.ResultGridView.OptionsBehavior.[ReadOnly] = True
        Me.ResultGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ResultGridView.OptionsSelection.MultiSelect = True
        Me.ResultGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ResultGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ResultGridView.OptionsView.RowAutoHeight = True
        Me.ResultGridView.OptionsView.ShowGroupPanel = False
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("새굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.ExportButton.Location = New System.Drawing.Point(258, 180)
        Me.ExportButton.Name = "SimpleButton5"
        Me.ExportButton.Size = New System.Drawing.Size(122, 32)
        Me.ExportButton.TabIndex = 575
        Me.ExportButton.Text = "폴더만 변경"
        Me.ExportButton.Visible = False
        '
        'FileNameButton
        '
        Me.FileNameButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileNameButton.Appearance.Options.UseFont = True
        Me.FileNameButton.ImageOptions.Image = ImageResources.GetBitmap069()
        Me.FileNameButton.Location = New System.Drawing.Point(7, 180)
        Me.FileNameButton.Name = "BasicButton5"
        Me.FileNameButton.Size = New System.Drawing.Size(245, 32)
        ToolTipTitleItem1.Text = "사용법"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "파일삭제 또는 다운로드가 가능한 파일명을 기록합니다."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.FileNameButton.SuperTip = SuperToolTip1
        Me.FileNameButton.TabIndex = 574
        Me.FileNameButton.Text = "수정가능 파일명 선택"
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Location = New System.Drawing.Point(187, 226)
        Me.StatusLabel.Name = "BasicLabel2"
        Me.StatusLabel.Size = New System.Drawing.Size(49, 13)
        Me.StatusLabel.TabIndex = 577
        Me.StatusLabel.Text = "문서빠짐"
        '
        'DetailTabs
        '
        Me.DetailTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailTabs.Location = New System.Drawing.Point(0, 0)
        Me.DetailTabs.Name = "XtraTabControl1"
        Me.DetailTabs.SelectedTabPage = Me.SummaryTab
        Me.DetailTabs.Size = New System.Drawing.Size(845, 636)
        Me.DetailTabs.TabIndex = 578
        Me.DetailTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.SummaryTab, Me.DetailsTab})
        '
        'SummaryTab
        '
        Me.SummaryTab.Controls.Add(Me.NextButton)
        Me.SummaryTab.Controls.Add(Me.CaseCheck)
        Me.SummaryTab.Controls.Add(Me.ProgressLabel)
        Me.SummaryTab.Controls.Add(Me.SearchEdit)
        Me.SummaryTab.Controls.Add(Me.FolderOnlyCheck)
        Me.SummaryTab.Controls.Add(Me.GroupCheck)
        Me.SummaryTab.Controls.Add(Me.SortCheck)
        Me.SummaryTab.Controls.Add(Me.ExpandCheck)
        Me.SummaryTab.Controls.Add(Me.ReadOnlyCheck)
        Me.SummaryTab.Controls.Add(Me.EnableCheck)
        Me.SummaryTab.Controls.Add(Me.SearchFileButton)
        Me.SummaryTab.Controls.Add(Me.DownloadFolderButton)
        Me.SummaryTab.Controls.Add(Me.CategoryButton)
        Me.SummaryTab.Controls.Add(Me.BrowseButton)
        Me.SummaryTab.Controls.Add(Me.OptionCheck)
        Me.SummaryTab.Controls.Add(Me.SourceEdit)
        Me.SummaryTab.Controls.Add(Me.SourceLabel)
        Me.SummaryTab.Controls.Add(Me.TargetEdit)
        Me.SummaryTab.Controls.Add(Me.TargetLabel)
        Me.SummaryTab.Controls.Add(Me.NameEdit)
        Me.SummaryTab.Controls.Add(Me.NameLabel)
        Me.SummaryTab.Controls.Add(Me.ShowHiddenCheck)
        Me.SummaryTab.Controls.Add(Me.PrintButton)
        Me.SummaryTab.Controls.Add(Me.ExportButton)
        Me.SummaryTab.Controls.Add(Me.FileNameButton)
        Me.SummaryTab.Controls.Add(Me.ResultGrid)
        Me.SummaryTab.Controls.Add(Me.StatusLabel)
        Me.SummaryTab.Controls.Add(Me.RunButton)
        Me.SummaryTab.Controls.Add(Me.LoadProgress)
        Me.SummaryTab.Controls.Add(Me.AutoRefreshCheck)
        Me.SummaryTab.Controls.Add(Me.CancelButton)
        Me.SummaryTab.Name = "XtraTabPage1"
        Me.SummaryTab.Size = New System.Drawing.Size(843, 611)
        Me.SummaryTab.Text = "파일등록"
        '
        'NextButton
        '
        Me.NextButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.NextButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.NextButton.Location = New System.Drawing.Point(531, 65)
        Me.NextButton.Name = "BasicButton6"
        Me.NextButton.Size = New System.Drawing.Size(25, 20)
        Me.NextButton.TabIndex = 603
        Me.NextButton.TabStop = False
        Me.NextButton.Text = "BasicButton6"
        '
        'CaseCheck
        '
        Me.CaseCheck.EditValue = True
        Me.CaseCheck.Location = New System.Drawing.Point(541, 187)
        Me.CaseCheck.Name = "Check8"
        Me.CaseCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CaseCheck.Properties.Appearance.Options.UseForeColor = True
        Me.CaseCheck.Properties.Caption = "문서빠짐"
        Me.CaseCheck.Size = New System.Drawing.Size(84, 20)
        ToolTipTitleItem2.Text = "사용법"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CaseCheck.SuperTip = SuperToolTip2
        Me.CaseCheck.TabIndex = 602
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ProgressLabel.Appearance.Options.UseForeColor = True
        Me.ProgressLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ProgressLabel.Location = New System.Drawing.Point(7, 68)
        Me.ProgressLabel.Name = "BasicLabel23"
        Me.ProgressLabel.Size = New System.Drawing.Size(106, 13)
        Me.ProgressLabel.TabIndex = 601
        Me.ProgressLabel.Text = "분류폴더 선택[필수]"
        '
        'SearchEdit
        '
        Me.SearchEdit.Location = New System.Drawing.Point(138, 65)
        Me.SearchEdit.Name = "BasicTextEdit4"
        Me.SearchEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchEdit.Properties.[ReadOnly] = True
        Me.SearchEdit.Size = New System.Drawing.Size(387, 20)
        Me.SearchEdit.TabIndex = 600
        '
        'FolderOnlyCheck
        '
        Me.FolderOnlyCheck.EditValue = True
        Me.FolderOnlyCheck.Location = New System.Drawing.Point(386, 187)
        Me.FolderOnlyCheck.Name = "Check12"
        Me.FolderOnlyCheck.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FolderOnlyCheck.Properties.Appearance.Options.UseForeColor = True
        Me.FolderOnlyCheck.Properties.Caption = "폴더만 변경"
        Me.FolderOnlyCheck.Size = New System.Drawing.Size(159, 20)
        ToolTipTitleItem3.Text = "사용법"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipItem4.Text = "* 제거해야 분류선택변경이 가능합니다."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipItem4)
        Me.FolderOnlyCheck.SuperTip = SuperToolTip3
        Me.FolderOnlyCheck.TabIndex = 599
        '
        'GroupCheck
        '
        Me.GroupCheck.Location = New System.Drawing.Point(194, 129)
        Me.GroupCheck.Name = "Check16"
        Me.GroupCheck.Properties.Caption = "파일명 :"
        Me.GroupCheck.Size = New System.Drawing.Size(145, 20)
        ToolTipTitleItem4.Text = "사용법"
        ToolTipItem5.LeftIndent = 6
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem5)
        Me.GroupCheck.SuperTip = SuperToolTip4
        Me.GroupCheck.TabIndex = 598
        '
        'SortCheck
        '
        Me.SortCheck.Location = New System.Drawing.Point(7, 129)
        Me.SortCheck.Name = "Check13"
        Me.SortCheck.Properties.Caption = "문서일자 :"
        Me.SortCheck.Size = New System.Drawing.Size(126, 20)
        ToolTipTitleItem5.Text = "사용법"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "뒤에 화살표 클릭후 날짜를 입력하여 주십시요"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem6)
        Me.SortCheck.SuperTip = SuperToolTip5
        Me.SortCheck.TabIndex = 597
        '
        'ExpandCheck
        '
        Me.ExpandCheck.EditValue = True
        Me.ExpandCheck.Location = New System.Drawing.Point(386, 154)
        Me.ExpandCheck.Name = "Check11"
        Me.ExpandCheck.Properties.Caption = "지역정보"
        Me.ExpandCheck.Size = New System.Drawing.Size(207, 20)
        ToolTipTitleItem6.Text = "사용법"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "가나다순으로 정렬됩니다."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem7)
        Me.ExpandCheck.SuperTip = SuperToolTip6
        Me.ExpandCheck.TabIndex = 596
        '
        'ReadOnlyCheck
        '
        Me.ReadOnlyCheck.EditValue = True
        Me.ReadOnlyCheck.Location = New System.Drawing.Point(194, 154)
        Me.ReadOnlyCheck.Name = "Check10"
        Me.ReadOnlyCheck.Properties.Caption = "거래처코드(사업장)"
        Me.ReadOnlyCheck.Size = New System.Drawing.Size(170, 20)
        ToolTipTitleItem7.Text = "사용법"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "거래처코드 또는 사업장별 코드를 선택하여 주십시요"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem8)
        Me.ReadOnlyCheck.SuperTip = SuperToolTip7
        Me.ReadOnlyCheck.TabIndex = 595
        '
        'EnableCheck
        '
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(7, 154)
        Me.EnableCheck.Name = "Check6"
        Me.EnableCheck.Properties.Caption = "개인회사구분"
        Me.EnableCheck.Size = New System.Drawing.Size(170, 20)
        ToolTipTitleItem8.Text = "사용법"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "스토어 사업장으로 선택 또는 우리회사으로 선택하여 주십시요"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem9)
        Me.EnableCheck.SuperTip = SuperToolTip8
        Me.EnableCheck.TabIndex = 594
        '
        'SearchFileButton
        '
        Me.SearchFileButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SearchFileButton.Appearance.Options.UseFont = True
        Me.SearchFileButton.ImageOptions.Image = CType(resources.GetObject("Check9.ImageOptions.Image"), System.Drawing.Image)
        Me.SearchFileButton.Location = New System.Drawing.Point(608, 118)
        Me.SearchFileButton.Name = "Check9"
        Me.SearchFileButton.Size = New System.Drawing.Size(181, 32)
        ToolTipTitleItem9.Text = "사용법"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "파일삭제 또는 다운로드가 가능한 파일명을 기록합니다."
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem10)
        Me.SearchFileButton.SuperTip = SuperToolTip9
        Me.SearchFileButton.TabIndex = 593
        Me.SearchFileButton.Text = "파일검색"
        Me.SearchFileButton.Visible = False
        '
        'DownloadFolderButton
        '
        Me.DownloadFolderButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DownloadFolderButton.Appearance.Options.UseFont = True
        Me.DownloadFolderButton.ImageOptions.Image = ImageResources.BitmapResource009()
        Me.DownloadFolderButton.Location = New System.Drawing.Point(608, 42)
        Me.DownloadFolderButton.Name = "Check15"
        Me.DownloadFolderButton.Size = New System.Drawing.Size(232, 32)
        ToolTipTitleItem10.Text = "사용법"
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        Me.DownloadFolderButton.SuperTip = SuperToolTip10
        Me.DownloadFolderButton.TabIndex = 592
        Me.DownloadFolderButton.Text = "다운로드폴더열기"
        Me.DownloadFolderButton.Visible = False
        '
        'CategoryButton
        '
        Me.CategoryButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CategoryButton.Appearance.Options.UseFont = True
        Me.CategoryButton.ImageOptions.Image = CType(resources.GetObject("Check21.ImageOptions.Image"), System.Drawing.Image)
        Me.CategoryButton.Location = New System.Drawing.Point(608, 80)
        Me.CategoryButton.Name = "Check21"
        Me.CategoryButton.Size = New System.Drawing.Size(232, 32)
        ToolTipTitleItem11.Text = "사용법"
        ToolTipItem11.LeftIndent = 6
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.CategoryButton.SuperTip = SuperToolTip11
        Me.CategoryButton.TabIndex = 591
        Me.CategoryButton.Text = "개인회사구분"
        Me.CategoryButton.Visible = False
        '
        'BrowseButton
        '
        Me.BrowseButton.ImageOptions.Image = ImageResources.GetBitmap005()
        Me.BrowseButton.Location = New System.Drawing.Point(386, 91)
        Me.BrowseButton.Name = "Check11_"
        Me.BrowseButton.Size = New System.Drawing.Size(196, 32)
        Me.BrowseButton.TabIndex = 590
        Me.BrowseButton.Text = "파일쓰기"
        '
        'OptionCheck
        '
        Me.OptionCheck.Location = New System.Drawing.Point(670, 154)
        Me.OptionCheck.Name = "Check18"
        Me.OptionCheck.Properties.Caption = "등록일"
        Me.OptionCheck.Size = New System.Drawing.Size(170, 20)
        ToolTipTitleItem12.Text = "사용법"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "오늘일자를 기록합니다."
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.OptionCheck.SuperTip = SuperToolTip12
        Me.OptionCheck.TabIndex = 589
        Me.OptionCheck.Visible = False
        '
        'SourceEdit
        '
        Me.SourceEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SourceEdit.Enabled = False
        Me.SourceEdit.Location = New System.Drawing.Point(710, 13)
        Me.SourceEdit.Name = "TextEdit1"
        Me.SourceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceEdit.Size = New System.Drawing.Size(69, 20)
        Me.SourceEdit.TabIndex = 586
        Me.SourceEdit.Visible = False
        '
        'SourceLabel
        '
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceLabel.Location = New System.Drawing.Point(617, 16)
        Me.SourceLabel.Name = "LabelControl1"
        Me.SourceLabel.Size = New System.Drawing.Size(74, 13)
        Me.SourceLabel.TabIndex = 587
        Me.SourceLabel.Text = "관련문서번호"
        Me.SourceLabel.Visible = False
        '
        'TargetEdit
        '
        Me.TargetEdit.Enabled = False
        Me.TargetEdit.Location = New System.Drawing.Point(138, 39)
        Me.TargetEdit.Name = "TextEdit2"
        Me.TargetEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TargetEdit.Size = New System.Drawing.Size(387, 20)
        Me.TargetEdit.TabIndex = 584
        '
        'TargetLabel
        '
        Me.TargetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TargetLabel.Location = New System.Drawing.Point(7, 42)
        Me.TargetLabel.Name = "LabelControl10"
        Me.TargetLabel.Size = New System.Drawing.Size(121, 13)
        Me.TargetLabel.TabIndex = 585
        Me.TargetLabel.Text = "관련문서번호[선택]"
        '
        'NameEdit
        '
        Me.NameEdit.Enabled = False
        Me.NameEdit.Location = New System.Drawing.Point(138, 13)
        Me.NameEdit.Name = "TextEdit3"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Size = New System.Drawing.Size(387, 20)
        Me.NameEdit.TabIndex = 582
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(7, 16)
        Me.NameLabel.Name = "BasicLabel1"
        Me.NameLabel.Size = New System.Drawing.Size(124, 13)
        Me.NameLabel.TabIndex = 583
        Me.NameLabel.Text = "문서번호[자동사용]"
        '
        'ShowHiddenCheck
        '
        Me.ShowHiddenCheck.EditValue = True
        Me.ShowHiddenCheck.Location = New System.Drawing.Point(670, 180)
        Me.ShowHiddenCheck.Name = "XtraTabPage1_"
        Me.ShowHiddenCheck.Properties.Caption = "수정일"
        Me.ShowHiddenCheck.Size = New System.Drawing.Size(170, 20)
        ToolTipTitleItem13.Text = "사용법"
        ToolTipItem13.LeftIndent = 6
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.ShowHiddenCheck.SuperTip = SuperToolTip13
        Me.ShowHiddenCheck.TabIndex = 581
        Me.ShowHiddenCheck.Visible = False
        '
        'PrintButton
        '
        Me.PrintButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.PrintButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.PrintButton.Location = New System.Drawing.Point(7, 91)
        Me.PrintButton.Name = "SimpleButton12"
        Me.PrintButton.Size = New System.Drawing.Size(245, 32)
        Me.PrintButton.TabIndex = 580
        Me.PrintButton.TabStop = False
        Me.PrintButton.Text = "파일추가"
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.FilterGroup)
        Me.DetailsTab.Controls.Add(Me.OptionsGroup)
        Me.DetailsTab.Controls.Add(Me.ValidationLabel)
        Me.DetailsTab.Name = "XtraTabPage3"
        Me.DetailsTab.Size = New System.Drawing.Size(843, 611)
        Me.DetailsTab.Text = "제목&&내용"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.FilterButton)
        Me.FilterGroup.Controls.Add(Me.UndoButton)
        Me.FilterGroup.Controls.Add(Me.AppendLogButton)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 221)
        Me.FilterGroup.Name = "GroupControl1"
        Me.FilterGroup.Size = New System.Drawing.Size(468, 119)
        Me.FilterGroup.TabIndex = 601
        Me.FilterGroup.Text = "현재 파일명 추가"
        '
        'FilterButton
        '
        Me.FilterButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterButton.Appearance.Options.UseFont = True
        Me.FilterButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.FilterButton.Location = New System.Drawing.Point(106, 64)
        Me.FilterButton.Name = "SplitSimpleBtn3"
        Me.FilterButton.Size = New System.Drawing.Size(352, 32)
        ToolTipTitleItem14.Text = "사용법"
        ToolTipItem14.LeftIndent = 6
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.FilterButton.SuperTip = SuperToolTip14
        Me.FilterButton.TabIndex = 598
        Me.FilterButton.Text = "현재일자"
        '
        'UndoButton
        '
        Me.UndoButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UndoButton.Appearance.Options.UseFont = True
        Me.UndoButton.ImageOptions.Image = CType(resources.GetObject("SplitSimpleBtn2.ImageOptions.Image"), System.Drawing.Image)
        Me.UndoButton.Location = New System.Drawing.Point(5, 26)
        Me.UndoButton.Name = "SplitSimpleBtn2"
        Me.UndoButton.Size = New System.Drawing.Size(196, 32)
        ToolTipTitleItem15.Text = "사용법"
        ToolTipItem15.LeftIndent = 6
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.UndoButton.SuperTip = SuperToolTip15
        Me.UndoButton.TabIndex = 596
        Me.UndoButton.Text = "수정파일 추가"
        '
        'AppendLogButton
        '
        Me.AppendLogButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AppendLogButton.Appearance.Options.UseFont = True
        Me.AppendLogButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.AppendLogButton.Location = New System.Drawing.Point(207, 26)
        Me.AppendLogButton.Name = "SplitSimpleBtn1"
        Me.AppendLogButton.Size = New System.Drawing.Size(251, 32)
        ToolTipTitleItem16.Text = "사용법"
        ToolTipItem16.LeftIndent = 6
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.AppendLogButton.SuperTip = SuperToolTip16
        Me.AppendLogButton.TabIndex = 597
        Me.AppendLogButton.Text = "뒤에 -log 추가"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ConfigButton)
        Me.OptionsGroup.Controls.Add(Me.RefreshButton)
        Me.OptionsGroup.Controls.Add(Me.HelpButton)
        Me.OptionsGroup.Controls.Add(Me.ValidateButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 57)
        Me.OptionsGroup.Name = "GroupControl2"
        Me.OptionsGroup.Size = New System.Drawing.Size(468, 142)
        Me.OptionsGroup.TabIndex = 600
        Me.OptionsGroup.Text = "매크로 사용"
        '
        'ConfigButton
        '
        Me.ConfigButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ConfigButton.Appearance.Options.UseFont = True
        Me.ConfigButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.ConfigButton.Location = New System.Drawing.Point(106, 103)
        Me.ConfigButton.Name = "SimpleButton10"
        Me.ConfigButton.Size = New System.Drawing.Size(352, 32)
        ToolTipTitleItem17.Text = "사용법"
        ToolTipItem17.LeftIndent = 6
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.ConfigButton.SuperTip = SuperToolTip17
        Me.ConfigButton.TabIndex = 599
        Me.ConfigButton.Text = "분류선택"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.RefreshButton.Location = New System.Drawing.Point(5, 26)
        Me.RefreshButton.Name = "BasicSimpleBtn5_"
        Me.RefreshButton.Size = New System.Drawing.Size(453, 33)
        ToolTipTitleItem18.Text = "사용법"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        Me.RefreshButton.SuperTip = SuperToolTip18
        Me.RefreshButton.TabIndex = 81
        Me.RefreshButton.Text = "첨부파일 제목으로 복사[Ctrl+C]"
        '
        'HelpButton
        '
        Me.HelpButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HelpButton.Appearance.Options.UseFont = True
        Me.HelpButton.ImageOptions.Image = CType(resources.GetObject("BasicSimpleBtn4.ImageOptions.Image"), System.Drawing.Image)
        Me.HelpButton.Location = New System.Drawing.Point(5, 65)
        Me.HelpButton.Name = "BasicSimpleBtn4"
        Me.HelpButton.Size = New System.Drawing.Size(196, 32)
        ToolTipTitleItem19.Text = "사용법"
        ToolTipItem18.LeftIndent = 6
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem18)
        Me.HelpButton.SuperTip = SuperToolTip19
        Me.HelpButton.TabIndex = 595
        Me.HelpButton.Text = "다음 프로그램 실행"
        '
        'ValidateButton
        '
        Me.ValidateButton.Appearance.Font = New System.Drawing.Font("새굴림", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValidateButton.Appearance.Options.UseFont = True
        Me.ValidateButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.ValidateButton.Location = New System.Drawing.Point(207, 65)
        Me.ValidateButton.Name = "BasicSimpleBtn3"
        Me.ValidateButton.Size = New System.Drawing.Size(251, 32)
        ToolTipTitleItem20.Text = "사용법"
        ToolTipItem19.LeftIndent = 6
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem19)
        Me.ValidateButton.SuperTip = SuperToolTip20
        Me.ValidateButton.TabIndex = 598
        Me.ValidateButton.Text = "다음 파일로 등록"
        '
        'ValidationLabel
        '
        Me.ValidationLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ValidationLabel.Appearance.Options.UseForeColor = True
        Me.ValidationLabel.Appearance.Options.UseTextOptions = True
        Me.ValidationLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ValidationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ValidationLabel.Location = New System.Drawing.Point(3, 3)
        Me.ValidationLabel.Name = "LabelControl14"
        Me.ValidationLabel.Size = New System.Drawing.Size(678, 55)
        Me.ValidationLabel.TabIndex = 599
        Me.ValidationLabel.Text = "제목과 내용을 입력할수 있는 매크로를 사용하실수 있습니다.우선 수정파일추가에서 첨부한후 아래에서 사용할수 있습니다."
        '
        'ProductSyncForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 636)
        Me.Controls.Add(Me.DetailTabs)
        Me.IconOptions.Icon = CType(resources.GetObject("aps.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.GetFormImage()
        Me.Name = "aps"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "파일등록"
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoRefreshCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.ResultGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailTabs.ResumeLayout(False)
        Me.SummaryTab.ResumeLayout(False)
        Me.SummaryTab.PerformLayout()
        CType(Me.CaseCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderOnlyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExpandCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReadOnlyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowHiddenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsTab.ResumeLayout(False)
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        ' The controls the other pieces' code uses that no piece creates, in one scrolling panel.
        Dim layout As New System.Windows.Forms.FlowLayoutPanel() With {.Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 120, .AutoScroll = True}
        Me.ToggleSwitch10 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.DeleteProductsCheck = New DevExpress.XtraEditors.CheckEdit()
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.ToggleSwitch10, Me.DeleteProductsCheck})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)

    End Sub

End Class
