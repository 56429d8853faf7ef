Partial Class ConfigurationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigurationForm2))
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
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.FirstBar = New DevExpress.XtraBars.Bar()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.ThirdBar = New DevExpress.XtraBars.Bar()
        Me.PrimaryItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetStatusLabel = New System.Windows.Forms.Label()
        Me.SetCountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.GetEnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SeventhGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TwentyFirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EighteenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SixteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifteenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SeventeenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixteenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SixthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetTimeoutLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetShowCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FourthCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FourteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourteenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TwelfthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirteenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EleventhLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TwelfthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EleventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FirstGrid = New DevExpress.XtraGrid.GridControl()
        Me.FirstGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFormatLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetThemeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.TenthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TwentySecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetRegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SeventeenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TwentiethLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EighthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeventhLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EighthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NinthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetRegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCurrencyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetCurrencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLanguageLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NinthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NinthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NineteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthGrid = New DevExpress.XtraGrid.GridControl()
        Me.FourthGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EighteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdGrid = New DevExpress.XtraGrid.GridControl()
        Me.ThirdGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondGrid = New DevExpress.XtraGrid.GridControl()
        Me.SecondGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SetOptionsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GetOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCopiesLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DuplexLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetDuplexLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetColorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetPrinterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetPaperLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetPaperLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetMarginLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetMarginLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetOrientationLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetOrientationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetScaleLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetScaleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetDensityLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetDensityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SetSourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetSourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetConfirmCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.FirstTabPage.SuspendLayout()
        CType(Me.SetCountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetEnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventhGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SeventhGroup.SuspendLayout()
        CType(Me.EighteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SixthGroup.SuspendLayout()
        CType(Me.GetTimeoutLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetShowCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwelfthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EleventhLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGroup.SuspendLayout()
        CType(Me.FirstGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstGroup.SuspendLayout()
        CType(Me.GetFormatLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetThemeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.TenthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TenthGroup.SuspendLayout()
        CType(Me.GetRegionLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventeenthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EighthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EighthGroup.SuspendLayout()
        CType(Me.SeventhLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EighthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NinthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NinthGroup.SuspendLayout()
        CType(Me.GetCurrencyLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetLanguageLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TenthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NinthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThirdGroup.SuspendLayout()
        CType(Me.FourthGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FourthGroup.SuspendLayout()
        CType(Me.ThirdGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FifthGroup.SuspendLayout()
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SetOptionsTab.SuspendLayout()
        CType(Me.GetOptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetOptionsGroup.SuspendLayout()
        CType(Me.GetCopiesLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DuplexLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetColorLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPrinterLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPaperLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetMarginLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetOrientationLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetScaleLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDensityLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetSourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetModeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetConfirmCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.FirstBar, Me.SecondBar, Me.ThirdBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrimaryItemButton, Me.SecondaryItemButton})
        Me.MainBarManager.MainMenu = Me.SecondBar
        Me.MainBarManager.MaxItemId = 2
        Me.MainBarManager.StatusBar = Me.ThirdBar
        '
        'FirstBar
        '
        Me.FirstBar.BarName = "DisplayReplenishHistory"
        Me.FirstBar.DockCol = 0
        Me.FirstBar.DockRow = 1
        Me.FirstBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FirstBar.Text = "DisplayReplenishHistory"
        Me.FirstBar.Visible = False
        '
        'SecondBar
        '
        Me.SecondBar.BarName = "Main menu"
        Me.SecondBar.DockCol = 0
        Me.SecondBar.DockRow = 0
        Me.SecondBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondBar.OptionsBar.MultiLine = True
        Me.SecondBar.OptionsBar.UseWholeRow = True
        Me.SecondBar.Text = "Main menu"
        '
        'ThirdBar
        '
        Me.ThirdBar.BarName = "Status bar"
        Me.ThirdBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.ThirdBar.DockCol = 0
        Me.ThirdBar.DockRow = 0
        Me.ThirdBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.ThirdBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrimaryItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondaryItemButton)})
        Me.ThirdBar.OptionsBar.AllowQuickCustomization = False
        Me.ThirdBar.OptionsBar.DrawDragBorder = False
        Me.ThirdBar.OptionsBar.UseWholeRow = True
        Me.ThirdBar.Text = "Status bar"
        '
        'PrimaryItemButton
        '
        Me.PrimaryItemButton.Caption = "DXBtnSave"
        Me.PrimaryItemButton.Id = 0
        Me.PrimaryItemButton.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.PrimaryItemButton.Name = "btnSave"
        Me.PrimaryItemButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryItemButton
        '
        Me.SecondaryItemButton.Caption = "DxBtnClose"
        Me.SecondaryItemButton.Id = 1
        Me.SecondaryItemButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.SecondaryItemButton.Name = "btnClose"
        Me.SecondaryItemButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(925, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 591)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(925, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 550)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(925, 41)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 550)
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 41)
        Me.MainTabs.Name = "xtc"
        Me.MainTabs.SelectedTabPage = Me.FirstTabPage
        Me.MainTabs.Size = New System.Drawing.Size(925, 550)
        Me.MainTabs.TabIndex = 4
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage, Me.SetOptionsTab})
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.GetStatusLabel)
        Me.FirstTabPage.Controls.Add(Me.SetCountSpin)
        Me.FirstTabPage.Controls.Add(Me.GetEnableCheck)
        Me.FirstTabPage.Controls.Add(Me.SeventhGroup)
        Me.FirstTabPage.Controls.Add(Me.SixthGroup)
        Me.FirstTabPage.Controls.Add(Me.SecondGroup)
        Me.FirstTabPage.Controls.Add(Me.FirstGroup)
        Me.FirstTabPage.ImageOptions.Image = ImageResources.GetBitmap023()
        Me.FirstTabPage.Name = "OrdersTab"
        Me.FirstTabPage.Size = New System.Drawing.Size(923, 522)
        Me.FirstTabPage.Text = "Orders"
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.AutoSize = True
        Me.GetStatusLabel.Location = New System.Drawing.Point(442, 358)
        Me.GetStatusLabel.Name = "Label8"
        Me.GetStatusLabel.Size = New System.Drawing.Size(137, 13)
        Me.GetStatusLabel.TabIndex = 551
        Me.GetStatusLabel.Text = "Manual order document nr:"
        '
        'SetCountSpin
        '
        Me.SetCountSpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SetCountSpin.Location = New System.Drawing.Point(585, 358)
        Me.SetCountSpin.MenuManager = Me.MainBarManager
        Me.SetCountSpin.Name = "manualOrderID"
        Me.SetCountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SetCountSpin.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144227077))
        Me.SetCountSpin.Size = New System.Drawing.Size(67, 20)
        ToolTipTitleItem5.Text = "Info"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.SetCountSpin.SuperTip = SuperToolTip5
        Me.SetCountSpin.TabIndex = 552
        '
        'GetEnableCheck
        '
        Me.GetEnableCheck.Location = New System.Drawing.Point(446, 332)
        Me.GetEnableCheck.MenuManager = Me.MainBarManager
        Me.GetEnableCheck.Name = "EnableManualOrderID"
        Me.GetEnableCheck.Properties.Caption = "Enable manual order ID"
        Me.GetEnableCheck.Size = New System.Drawing.Size(219, 20)
        ToolTipTitleItem1.Text = "Info"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Automatic sales orders will be assigned with the document nr based on the one sp" &
    "ecified here. "
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GetEnableCheck.SuperTip = SuperToolTip1
        Me.GetEnableCheck.TabIndex = 550
        '
        'SeventhGroup
        '
        Me.SeventhGroup.Controls.Add(Me.TwentyFirstLabel)
        Me.SeventhGroup.Controls.Add(Me.EighteenthLookUp)
        Me.SeventhGroup.Controls.Add(Me.SixteenthLabel)
        Me.SeventhGroup.Controls.Add(Me.FifteenthLookUp)
        Me.SeventhGroup.Controls.Add(Me.SeventeenthLabel)
        Me.SeventhGroup.Controls.Add(Me.SixteenthLookUp)
        Me.SeventhGroup.Location = New System.Drawing.Point(434, 3)
        Me.SeventhGroup.Name = "GroupControl3"
        Me.SeventhGroup.Size = New System.Drawing.Size(482, 105)
        Me.SeventhGroup.TabIndex = 547
        Me.SeventhGroup.Text = "Import Options"
        '
        'TwentyFirstLabel
        '
        Me.TwentyFirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentyFirstLabel.Location = New System.Drawing.Point(12, 79)
        Me.TwentyFirstLabel.Name = "LabelControl25"
        Me.TwentyFirstLabel.Size = New System.Drawing.Size(114, 13)
        Me.TwentyFirstLabel.TabIndex = 554
        Me.TwentyFirstLabel.Text = "Supplier for inventory:"
        '
        'EighteenthLookUp
        '
        Me.EighteenthLookUp.Location = New System.Drawing.Point(134, 76)
        Me.EighteenthLookUp.MenuManager = Me.MainBarManager
        Me.EighteenthLookUp.Name = "PluImportOption"
        Me.EighteenthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EighteenthLookUp.Properties.NullText = ""
        Me.EighteenthLookUp.Size = New System.Drawing.Size(300, 20)
        ToolTipTitleItem2.Text = "Info"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.EighteenthLookUp.SuperTip = SuperToolTip2
        Me.EighteenthLookUp.TabIndex = 553
        '
        'SixteenthLabel
        '
        Me.SixteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixteenthLabel.Location = New System.Drawing.Point(13, 53)
        Me.SixteenthLabel.Name = "LabelControl1"
        Me.SixteenthLabel.Size = New System.Drawing.Size(54, 13)
        Me.SixteenthLabel.TabIndex = 552
        Me.SixteenthLabel.Text = "Color field:"
        '
        'FifteenthLookUp
        '
        Me.FifteenthLookUp.Location = New System.Drawing.Point(134, 50)
        Me.FifteenthLookUp.Name = "ColorImportOption"
        Me.FifteenthLookUp.Properties.BestFitRowCount = 100
        Me.FifteenthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FifteenthLookUp.Properties.DropDownRows = 9
        Me.FifteenthLookUp.Properties.NullText = ""
        Me.FifteenthLookUp.Properties.ValidateOnEnterKey = True
        Me.FifteenthLookUp.Size = New System.Drawing.Size(216, 20)
        Me.FifteenthLookUp.TabIndex = 551
        '
        'SeventeenthLabel
        '
        Me.SeventeenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeventeenthLabel.Location = New System.Drawing.Point(13, 27)
        Me.SeventeenthLabel.Name = "LabelControl4"
        Me.SeventeenthLabel.Size = New System.Drawing.Size(51, 13)
        Me.SeventeenthLabel.TabIndex = 550
        Me.SeventeenthLabel.Text = "PLU field:"
        '
        'SixteenthLookUp
        '
        Me.SixteenthLookUp.Location = New System.Drawing.Point(134, 24)
        Me.SixteenthLookUp.Name = "SupplierImportOption"
        Me.SixteenthLookUp.Properties.BestFitRowCount = 100
        Me.SixteenthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SixteenthLookUp.Properties.DropDownRows = 9
        Me.SixteenthLookUp.Properties.NullText = ""
        Me.SixteenthLookUp.Properties.ValidateOnEnterKey = True
        Me.SixteenthLookUp.Size = New System.Drawing.Size(216, 20)
        Me.SixteenthLookUp.TabIndex = 549
        '
        'SixthGroup
        '
        Me.SixthGroup.Controls.Add(Me.GetConfirmCheck)
        Me.SixthGroup.Controls.Add(Me.GetTimeoutLookUp)
        Me.SixthGroup.Controls.Add(Me.GetTimeoutLabel)
        Me.SixthGroup.Controls.Add(Me.GetShowCheck)
        Me.SixthGroup.Controls.Add(Me.SecondCheck)
        Me.SixthGroup.Controls.Add(Me.ThirdCheck)
        Me.SixthGroup.Controls.Add(Me.FourthCheck)
        Me.SixthGroup.Controls.Add(Me.FourteenthLabel)
        Me.SixthGroup.Controls.Add(Me.FourteenthLookUp)
        Me.SixthGroup.Controls.Add(Me.ThirteenthLabel)
        Me.SixthGroup.Controls.Add(Me.TwelfthLookUp)
        Me.SixthGroup.Controls.Add(Me.ThirteenthLookUp)
        Me.SixthGroup.Controls.Add(Me.EleventhLookUp)
        Me.SixthGroup.Controls.Add(Me.TwelfthLabel)
        Me.SixthGroup.Controls.Add(Me.EleventhLabel)
        Me.SixthGroup.Location = New System.Drawing.Point(434, 139)
        Me.SixthGroup.Name = "GroupControl1"
        Me.SixthGroup.Size = New System.Drawing.Size(482, 187)
        Me.SixthGroup.TabIndex = 546
        Me.SixthGroup.Text = "Automatisation Settings"
        '
        'GetTimeoutLookUp
        '
        Me.GetTimeoutLookUp.Location = New System.Drawing.Point(134, 154)
        Me.GetTimeoutLookUp.MenuManager = Me.MainBarManager
        Me.GetTimeoutLookUp.Name = "EnableAutomatisationInvoice"
        Me.GetTimeoutLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetTimeoutLookUp.Properties.NullText = ""
        Me.GetTimeoutLookUp.Size = New System.Drawing.Size(300, 20)
        ToolTipTitleItem3.Text = "Info"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.GetTimeoutLookUp.SuperTip = SuperToolTip3
        Me.GetTimeoutLookUp.TabIndex = 558
        '
        'GetTimeoutLabel
        '
        Me.GetTimeoutLabel.Location = New System.Drawing.Point(5, 157)
        Me.GetTimeoutLabel.Name = "EnableAutomatisationPackages"
        Me.GetTimeoutLabel.Size = New System.Drawing.Size(122, 13)
        Me.GetTimeoutLabel.TabIndex = 557
        Me.GetTimeoutLabel.Text = "Auto-Issue Package"
        '
        'GetShowCheck
        '
        Me.GetShowCheck.Location = New System.Drawing.Point(134, 128)
        Me.GetShowCheck.MenuManager = Me.MainBarManager
        Me.GetShowCheck.Name = "EnableAutomatisationReceipt"
        Me.GetShowCheck.Properties.Caption = "(recommended)"
        Me.GetShowCheck.Size = New System.Drawing.Size(127, 20)
        ToolTipTitleItem4.Text = "Info"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1142445009)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.GetShowCheck.SuperTip = SuperToolTip4
        Me.GetShowCheck.TabIndex = 554
        '
        'SecondCheck
        '
        Me.SecondCheck.Location = New System.Drawing.Point(367, 103)
        Me.SecondCheck.MenuManager = Me.MainBarManager
        Me.SecondCheck.Name = "EnableAutomatisationLabels"
        Me.SecondCheck.Properties.Caption = "CheckEdit1"
        Me.SecondCheck.Size = New System.Drawing.Size(110, 20)
        ToolTipTitleItem6.Text = "Info"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Automatic printing of the Labels associated with the received Package"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.SecondCheck.SuperTip = SuperToolTip6
        Me.SecondCheck.TabIndex = 553
        '
        'ThirdCheck
        '
        Me.ThirdCheck.Location = New System.Drawing.Point(367, 76)
        Me.ThirdCheck.MenuManager = Me.MainBarManager
        Me.ThirdCheck.Name = CallerVerifier.GetString2(-1142444184)
        Me.ThirdCheck.Properties.Caption = "CheckEdit1"
        Me.ThirdCheck.Size = New System.Drawing.Size(110, 20)
        ToolTipTitleItem7.Text = "Info"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Automatic printing of the Labels associated with the received Package"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.ThirdCheck.SuperTip = SuperToolTip7
        Me.ThirdCheck.TabIndex = 552
        '
        'FourthCheck
        '
        Me.FourthCheck.Location = New System.Drawing.Point(367, 51)
        Me.FourthCheck.MenuManager = Me.MainBarManager
        Me.FourthCheck.Name = CallerVerifier.GetString2(-1142444210)
        Me.FourthCheck.Properties.Caption = "CheckEdit1"
        Me.FourthCheck.Size = New System.Drawing.Size(110, 20)
        ToolTipTitleItem8.Text = "Info"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Automatic printing of the Labels associated with the received Package"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.FourthCheck.SuperTip = SuperToolTip8
        Me.FourthCheck.TabIndex = 551
        '
        'FourteenthLabel
        '
        Me.FourteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FourteenthLabel.Location = New System.Drawing.Point(5, 27)
        Me.FourteenthLabel.Name = "LabelControl56"
        Me.FourteenthLabel.Size = New System.Drawing.Size(51, 13)
        Me.FourteenthLabel.TabIndex = 550
        Me.FourteenthLabel.Text = "PLU field:"
        '
        'FourteenthLookUp
        '
        Me.FourteenthLookUp.Location = New System.Drawing.Point(134, 24)
        Me.FourteenthLookUp.Name = "AutoAmountOption"
        Me.FourteenthLookUp.Properties.BestFitRowCount = 100
        Me.FourteenthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FourteenthLookUp.Properties.DropDownRows = 9
        Me.FourteenthLookUp.Properties.NullText = ""
        Me.FourteenthLookUp.Properties.ValidateOnEnterKey = True
        Me.FourteenthLookUp.Size = New System.Drawing.Size(216, 20)
        Me.FourteenthLookUp.TabIndex = 549
        '
        'ThirteenthLabel
        '
        Me.ThirteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirteenthLabel.Location = New System.Drawing.Point(5, 105)
        Me.ThirteenthLabel.Name = "LabelControl42"
        Me.ThirteenthLabel.Size = New System.Drawing.Size(85, 13)
        Me.ThirteenthLabel.TabIndex = 548
        Me.ThirteenthLabel.Text = "Packages printer:"
        '
        'TwelfthLookUp
        '
        Me.TwelfthLookUp.Location = New System.Drawing.Point(134, 50)
        Me.TwelfthLookUp.Name = "KeepDefaultPrinterLabels"
        Me.TwelfthLookUp.Properties.BestFitRowCount = 100
        Me.TwelfthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TwelfthLookUp.Properties.DropDownRows = 9
        Me.TwelfthLookUp.Properties.NullText = ""
        Me.TwelfthLookUp.Properties.ValidateOnEnterKey = True
        Me.TwelfthLookUp.Size = New System.Drawing.Size(216, 20)
        Me.TwelfthLookUp.TabIndex = 100
        '
        'ThirteenthLookUp
        '
        Me.ThirteenthLookUp.Location = New System.Drawing.Point(134, 102)
        Me.ThirteenthLookUp.Name = CallerVerifier.GetString2(-1142443801)
        Me.ThirteenthLookUp.Properties.BestFitRowCount = 100
        Me.ThirteenthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirteenthLookUp.Properties.DropDownRows = 9
        Me.ThirteenthLookUp.Properties.NullText = ""
        Me.ThirteenthLookUp.Properties.ValidateOnEnterKey = True
        Me.ThirteenthLookUp.Size = New System.Drawing.Size(216, 20)
        Me.ThirteenthLookUp.TabIndex = 547
        '
        'EleventhLookUp
        '
        Me.EleventhLookUp.Location = New System.Drawing.Point(134, 76)
        Me.EleventhLookUp.Name = "KeepDefaultPrinterReceipt"
        Me.EleventhLookUp.Properties.BestFitRowCount = 100
        Me.EleventhLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EleventhLookUp.Properties.DropDownRows = 9
        Me.EleventhLookUp.Properties.NullText = ""
        Me.EleventhLookUp.Properties.ValidateOnEnterKey = True
        Me.EleventhLookUp.Size = New System.Drawing.Size(216, 20)
        Me.EleventhLookUp.TabIndex = 101
        '
        'TwelfthLabel
        '
        Me.TwelfthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwelfthLabel.Location = New System.Drawing.Point(5, 53)
        Me.TwelfthLabel.Name = "LabelControl41"
        Me.TwelfthLabel.Size = New System.Drawing.Size(98, 13)
        Me.TwelfthLabel.TabIndex = 102
        Me.TwelfthLabel.Text = "Invoices printer:"
        '
        'EleventhLabel
        '
        Me.EleventhLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EleventhLabel.Location = New System.Drawing.Point(5, 79)
        Me.EleventhLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.EleventhLabel.Size = New System.Drawing.Size(99, 13)
        Me.EleventhLabel.TabIndex = 103
        Me.EleventhLabel.Text = CallerVerifier.GetString2(-1142443878)
        '
        'SecondGroup
        '
        Me.SecondGroup.Controls.Add(Me.FirstGrid)
        Me.SecondGroup.Location = New System.Drawing.Point(3, 139)
        Me.SecondGroup.Name = "GroupControl2"
        Me.SecondGroup.Size = New System.Drawing.Size(425, 275)
        Me.SecondGroup.TabIndex = 544
        Me.SecondGroup.Text = "Receipt history"
        '
        'FirstGrid
        '
        Me.FirstGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FirstGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FirstGrid.Location = New System.Drawing.Point(2, 23)
        Me.FirstGrid.MainView = Me.FirstGridView
        Me.FirstGrid.Name = "ReceiptHistoryGrid"
        Me.FirstGrid.Size = New System.Drawing.Size(421, 250)
        Me.FirstGrid.TabIndex = 6
        Me.FirstGrid.UseEmbeddedNavigator = True
        Me.FirstGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FirstGridView})
        '
        'FirstGridView
        '
        Me.FirstGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FirstGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FirstGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FirstGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FirstGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FirstGridView.ColumnPanelRowHeight = 25
        Me.FirstGridView.GridControl = Me.FirstGrid
        Me.FirstGridView.Name = "ReceiptHistory"
        Me.FirstGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FirstGridView.OptionsSelection.MultiSelect = True
        Me.FirstGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.FirstGridView.OptionsView.EnableAppearanceOddRow = True
        Me.FirstGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.FirstGridView.OptionsView.RowAutoHeight = True
        Me.FirstGridView.OptionsView.ShowGroupPanel = False
        '
        'FirstGroup
        '
        Me.FirstGroup.Controls.Add(Me.GetNoteLabel)
        Me.FirstGroup.Controls.Add(Me.GetFormatLabel)
        Me.FirstGroup.Controls.Add(Me.GetFormatLookUp)
        Me.FirstGroup.Controls.Add(Me.GetThemeLookUp)
        Me.FirstGroup.Controls.Add(Me.FifteenthLabel)
        Me.FirstGroup.Controls.Add(Me.MainTextEdit)
        Me.FirstGroup.Controls.Add(Me.FirstCheck)
        Me.FirstGroup.Controls.Add(Me.ActionButton)
        Me.FirstGroup.Controls.Add(Me.FirstLookUp)
        Me.FirstGroup.Controls.Add(Me.FirstLabel)
        Me.FirstGroup.Location = New System.Drawing.Point(3, 3)
        Me.FirstGroup.Name = "ReceiptAPIGroup"
        Me.FirstGroup.Size = New System.Drawing.Size(425, 130)
        Me.FirstGroup.TabIndex = 543
        Me.FirstGroup.Text = "Document numbering"
        '
        'GetNoteLabel
        '
        Me.GetNoteLabel.Location = New System.Drawing.Point(11, 105)
        Me.GetNoteLabel.Name = "LabelControl55"
        Me.GetNoteLabel.Size = New System.Drawing.Size(96, 13)
        Me.GetNoteLabel.TabIndex = 555
        Me.GetNoteLabel.Text = "Inventory adj doc:"
        '
        'GetFormatLabel
        '
        Me.GetFormatLabel.Location = New System.Drawing.Point(11, 79)
        Me.GetFormatLabel.Name = "GridLabel10"
        Me.GetFormatLabel.Size = New System.Drawing.Size(55, 13)
        Me.GetFormatLabel.TabIndex = 554
        Me.GetFormatLabel.Text = "Invoice No:"
        '
        'GetFormatLookUp
        '
        Me.GetFormatLookUp.EnterMoveNextControl = True
        Me.GetFormatLookUp.Location = New System.Drawing.Point(140, 102)
        Me.GetFormatLookUp.MenuManager = Me.MainBarManager
        Me.GetFormatLookUp.Name = "GridLookUpEdit6"
        Me.GetFormatLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetFormatLookUp.Properties.DropDownRows = 10
        Me.GetFormatLookUp.Properties.NullText = ""
        Me.GetFormatLookUp.Size = New System.Drawing.Size(216, 20)
        Me.GetFormatLookUp.TabIndex = 553
        '
        'GetThemeLookUp
        '
        Me.GetThemeLookUp.EnterMoveNextControl = True
        Me.GetThemeLookUp.Location = New System.Drawing.Point(140, 76)
        Me.GetThemeLookUp.MenuManager = Me.MainBarManager
        Me.GetThemeLookUp.Name = "GridLookUpEdit18"
        Me.GetThemeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetThemeLookUp.Properties.DropDownRows = 10
        Me.GetThemeLookUp.Properties.NullText = ""
        Me.GetThemeLookUp.Size = New System.Drawing.Size(216, 20)
        Me.GetThemeLookUp.TabIndex = 552
        '
        'FifteenthLabel
        '
        Me.FifteenthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        Me.FifteenthLabel.Appearance.Options.UseFont = True
        Me.FifteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FifteenthLabel.Location = New System.Drawing.Point(256, 53)
        Me.FifteenthLabel.Name = "HideSearchCrit"
        Me.FifteenthLabel.Size = New System.Drawing.Size(36, 13)
        Me.FifteenthLabel.TabIndex = 551
        Me.FifteenthLabel.Text = "Invoice"
        '
        'MainTextEdit
        '
        Me.MainTextEdit.EditValue = "e.g. PO-000000000001"
        Me.MainTextEdit.EnterMoveNextControl = True
        Me.MainTextEdit.Location = New System.Drawing.Point(298, 50)
        Me.MainTextEdit.MenuManager = Me.MainBarManager
        Me.MainTextEdit.Name = "AdvSearchText"
        Me.MainTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout)
        Me.MainTextEdit.Properties.Appearance.Options.UseFont = True
        Me.MainTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MainTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MainTextEdit.Properties.Mask.EditMask = "AA-000000000000"
        Me.MainTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.MainTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MainTextEdit.Size = New System.Drawing.Size(58, 20)
        Me.MainTextEdit.TabIndex = 547
        '
        'FirstCheck
        '
        Me.FirstCheck.Location = New System.Drawing.Point(138, 50)
        Me.FirstCheck.MenuManager = Me.MainBarManager
        Me.FirstCheck.Name = "hdAd"
        Me.FirstCheck.Properties.Caption = "Hide advanced"
        Me.FirstCheck.Size = New System.Drawing.Size(101, 20)
        Me.FirstCheck.TabIndex = 546
        '
        'ActionButton
        '
        Me.ActionButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ActionButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ActionButton.Location = New System.Drawing.Point(356, 24)
        Me.ActionButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.ActionButton.Size = New System.Drawing.Size(25, 20)
        Me.ActionButton.TabIndex = 26
        Me.ActionButton.TabStop = False
        Me.ActionButton.Text = CallerVerifier.GetString2(-1144102403)
        '
        'FirstLookUp
        '
        Me.FirstLookUp.Location = New System.Drawing.Point(140, 24)
        Me.FirstLookUp.MenuManager = Me.MainBarManager
        Me.FirstLookUp.Name = "LookUpEdit7"
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.DropDownRows = 10
        Me.FirstLookUp.Properties.NullText = ""
        Me.FirstLookUp.Size = New System.Drawing.Size(216, 20)
        Me.FirstLookUp.TabIndex = 25
        '
        'FirstLabel
        '
        Me.FirstLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FirstLabel.Appearance.Options.UseFont = True
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstLabel.Location = New System.Drawing.Point(11, 27)
        Me.FirstLabel.Name = "LabelControl28"
        Me.FirstLabel.Size = New System.Drawing.Size(107, 13)
        Me.FirstLabel.TabIndex = 24
        Me.FirstLabel.Text = "Receipt document nr:"
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.TenthGroup)
        Me.SecondTabPage.Controls.Add(Me.EighthGroup)
        Me.SecondTabPage.Controls.Add(Me.NinthGroup)
        Me.SecondTabPage.Controls.Add(Me.ThirdGroup)
        Me.SecondTabPage.Controls.Add(Me.FourthGroup)
        Me.SecondTabPage.Controls.Add(Me.FifthGroup)
        Me.SecondTabPage.ImageOptions.Image = ImageResources.BitmapResource086()
        Me.SecondTabPage.Name = "InvoicesTab"
        Me.SecondTabPage.Size = New System.Drawing.Size(923, 522)
        Me.SecondTabPage.Text = "Invoices"
        '
        'TenthGroup
        '
        Me.TenthGroup.Controls.Add(Me.TwentySecondLabel)
        Me.TenthGroup.Controls.Add(Me.GetRegionLookUp)
        Me.TenthGroup.Controls.Add(Me.SeventeenthLookUp)
        Me.TenthGroup.Controls.Add(Me.TwentiethLabel)
        Me.TenthGroup.Location = New System.Drawing.Point(3, 274)
        Me.TenthGroup.Name = "GroupControl4"
        Me.TenthGroup.Size = New System.Drawing.Size(302, 108)
        Me.TenthGroup.TabIndex = 551
        Me.TenthGroup.Text = "Page size and zoom"
        '
        'TwentySecondLabel
        '
        Me.TwentySecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentySecondLabel.Location = New System.Drawing.Point(5, 71)
        Me.TwentySecondLabel.Name = "gridlabel6"
        Me.TwentySecondLabel.Size = New System.Drawing.Size(85, 13)
        Me.TwentySecondLabel.TabIndex = 567
        Me.TwentySecondLabel.Text = CallerVerifier.GetString2(-1144340575)
        '
        'GetRegionLookUp
        '
        Me.GetRegionLookUp.EnterMoveNextControl = True
        Me.GetRegionLookUp.Location = New System.Drawing.Point(110, 68)
        Me.GetRegionLookUp.Name = "GridLookUpEdit5"
        Me.GetRegionLookUp.Properties.BestFitRowCount = 100
        Me.GetRegionLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetRegionLookUp.Properties.DropDownRows = 9
        Me.GetRegionLookUp.Properties.NullText = ""
        Me.GetRegionLookUp.Properties.ValidateOnEnterKey = True
        Me.GetRegionLookUp.Size = New System.Drawing.Size(187, 20)
        Me.GetRegionLookUp.TabIndex = 566
        '
        'SeventeenthLookUp
        '
        Me.SeventeenthLookUp.Location = New System.Drawing.Point(5, 42)
        Me.SeventeenthLookUp.MenuManager = Me.MainBarManager
        Me.SeventeenthLookUp.Name = "LookUpEdit3"
        Me.SeventeenthLookUp.Properties.BestFitRowCount = 100
        Me.SeventeenthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SeventeenthLookUp.Properties.DropDownRows = 10
        Me.SeventeenthLookUp.Properties.NullText = ""
        Me.SeventeenthLookUp.Properties.ValidateOnEnterKey = True
        Me.SeventeenthLookUp.Size = New System.Drawing.Size(292, 20)
        Me.SeventeenthLookUp.TabIndex = 101
        '
        'TwentiethLabel
        '
        Me.TwentiethLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TwentiethLabel.Appearance.Options.UseForeColor = True
        Me.TwentiethLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TwentiethLabel.Location = New System.Drawing.Point(5, 23)
        Me.TwentiethLabel.Name = "LabelControl5"
        Me.TwentiethLabel.Size = New System.Drawing.Size(111, 13)
        Me.TwentiethLabel.TabIndex = 103
        Me.TwentiethLabel.Text = "Default report zoom:"
        '
        'EighthGroup
        '
        Me.EighthGroup.Controls.Add(Me.SeventhLabel)
        Me.EighthGroup.Controls.Add(Me.SeventhLookUp)
        Me.EighthGroup.Controls.Add(Me.EighthLabel)
        Me.EighthGroup.Controls.Add(Me.EighthLookUp)
        Me.EighthGroup.Location = New System.Drawing.Point(617, 274)
        Me.EighthGroup.Name = "GroupControl5"
        Me.EighthGroup.Size = New System.Drawing.Size(302, 119)
        Me.EighthGroup.TabIndex = 550
        Me.EighthGroup.Text = "Invoice history"
        '
        'SeventhLabel
        '
        Me.SeventhLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SeventhLabel.Appearance.Options.UseForeColor = True
        Me.SeventhLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeventhLabel.Location = New System.Drawing.Point(7, 69)
        Me.SeventhLabel.Name = "GridLabel3"
        Me.SeventhLabel.Size = New System.Drawing.Size(117, 13)
        Me.SeventhLabel.TabIndex = 108
        Me.SeventhLabel.Text = "Invoice series used:"
        '
        'SeventhLookUp
        '
        Me.SeventhLookUp.Location = New System.Drawing.Point(4, 88)
        Me.SeventhLookUp.MenuManager = Me.MainBarManager
        Me.SeventhLookUp.Name = CallerVerifier.GetString2(-1143859072)
        Me.SeventhLookUp.Properties.BestFitRowCount = 100
        Me.SeventhLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SeventhLookUp.Properties.DropDownRows = 10
        Me.SeventhLookUp.Properties.NullText = ""
        Me.SeventhLookUp.Properties.ValidateOnEnterKey = True
        Me.SeventhLookUp.Size = New System.Drawing.Size(294, 20)
        Me.SeventhLookUp.TabIndex = 106
        '
        'EighthLabel
        '
        Me.EighthLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.EighthLabel.Appearance.Options.UseForeColor = True
        Me.EighthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EighthLabel.Location = New System.Drawing.Point(9, 23)
        Me.EighthLabel.Name = CallerVerifier.GetString2(-1144226722)
        Me.EighthLabel.Size = New System.Drawing.Size(188, 13)
        Me.EighthLabel.TabIndex = 107
        Me.EighthLabel.Text = CallerVerifier.GetString2(-1142443731)
        '
        'EighthLookUp
        '
        Me.EighthLookUp.Location = New System.Drawing.Point(6, 42)
        Me.EighthLookUp.MenuManager = Me.MainBarManager
        Me.EighthLookUp.Name = CallerVerifier.GetString2(-1143863577)
        Me.EighthLookUp.Properties.BestFitRowCount = 100
        Me.EighthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EighthLookUp.Properties.DropDownRows = 10
        Me.EighthLookUp.Properties.NullText = ""
        Me.EighthLookUp.Properties.ValidateOnEnterKey = True
        Me.EighthLookUp.Size = New System.Drawing.Size(294, 20)
        Me.EighthLookUp.TabIndex = 105
        '
        'NinthGroup
        '
        Me.NinthGroup.Controls.Add(Me.GetRegionLabel)
        Me.NinthGroup.Controls.Add(Me.GetCurrencyLookUp)
        Me.NinthGroup.Controls.Add(Me.GetCurrencyLabel)
        Me.NinthGroup.Controls.Add(Me.GetLanguageLookUp)
        Me.NinthGroup.Controls.Add(Me.TenthLookUp)
        Me.NinthGroup.Controls.Add(Me.NinthLabel)
        Me.NinthGroup.Controls.Add(Me.NinthLookUp)
        Me.NinthGroup.Controls.Add(Me.TenthLabel)
        Me.NinthGroup.Location = New System.Drawing.Point(310, 274)
        Me.NinthGroup.Name = "InvoiceAPIGroup"
        Me.NinthGroup.Size = New System.Drawing.Size(302, 170)
        Me.NinthGroup.TabIndex = 549
        Me.NinthGroup.Text = "Default printers"
        '
        'GetRegionLabel
        '
        Me.GetRegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetRegionLabel.Location = New System.Drawing.Point(5, 143)
        Me.GetRegionLabel.Name = "LookUpDefaultInvoicePrint"
        Me.GetRegionLabel.Size = New System.Drawing.Size(85, 13)
        Me.GetRegionLabel.TabIndex = 567
        Me.GetRegionLabel.Text = CallerVerifier.GetString2(-1144340575)
        '
        'GetCurrencyLookUp
        '
        Me.GetCurrencyLookUp.EnterMoveNextControl = True
        Me.GetCurrencyLookUp.Location = New System.Drawing.Point(110, 140)
        Me.GetCurrencyLookUp.Name = "PreferredPrinterLabels"
        Me.GetCurrencyLookUp.Properties.BestFitRowCount = 100
        Me.GetCurrencyLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetCurrencyLookUp.Properties.DropDownRows = 9
        Me.GetCurrencyLookUp.Properties.NullText = ""
        Me.GetCurrencyLookUp.Properties.ValidateOnEnterKey = True
        Me.GetCurrencyLookUp.Size = New System.Drawing.Size(187, 20)
        Me.GetCurrencyLookUp.TabIndex = 566
        '
        'GetCurrencyLabel
        '
        Me.GetCurrencyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetCurrencyLabel.Location = New System.Drawing.Point(5, 71)
        Me.GetCurrencyLabel.Name = "gridlabel2"
        Me.GetCurrencyLabel.Size = New System.Drawing.Size(85, 13)
        Me.GetCurrencyLabel.TabIndex = 565
        Me.GetCurrencyLabel.Text = CallerVerifier.GetString2(-1144340575)
        '
        'GetLanguageLookUp
        '
        Me.GetLanguageLookUp.EnterMoveNextControl = True
        Me.GetLanguageLookUp.Location = New System.Drawing.Point(110, 68)
        Me.GetLanguageLookUp.Name = "PreferredPrinterPOS"
        Me.GetLanguageLookUp.Properties.BestFitRowCount = 100
        Me.GetLanguageLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetLanguageLookUp.Properties.DropDownRows = 9
        Me.GetLanguageLookUp.Properties.NullText = ""
        Me.GetLanguageLookUp.Properties.ValidateOnEnterKey = True
        Me.GetLanguageLookUp.Size = New System.Drawing.Size(187, 20)
        Me.GetLanguageLookUp.TabIndex = 564
        '
        'TenthLookUp
        '
        Me.TenthLookUp.Location = New System.Drawing.Point(5, 42)
        Me.TenthLookUp.MenuManager = Me.MainBarManager
        Me.TenthLookUp.Name = CallerVerifier.GetString2(-1143860149)
        Me.TenthLookUp.Properties.BestFitRowCount = 100
        Me.TenthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TenthLookUp.Properties.DropDownRows = 10
        Me.TenthLookUp.Properties.NullText = ""
        Me.TenthLookUp.Properties.ValidateOnEnterKey = True
        Me.TenthLookUp.Size = New System.Drawing.Size(292, 20)
        Me.TenthLookUp.TabIndex = 101
        '
        'NinthLabel
        '
        Me.NinthLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NinthLabel.Appearance.Options.UseForeColor = True
        Me.NinthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NinthLabel.Location = New System.Drawing.Point(5, 95)
        Me.NinthLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.NinthLabel.Size = New System.Drawing.Size(117, 13)
        Me.NinthLabel.TabIndex = 104
        Me.NinthLabel.Text = "Invoice series used:"
        '
        'NinthLookUp
        '
        Me.NinthLookUp.Location = New System.Drawing.Point(5, 114)
        Me.NinthLookUp.MenuManager = Me.MainBarManager
        Me.NinthLookUp.Name = CallerVerifier.GetString2(-1142443465)
        Me.NinthLookUp.Properties.BestFitRowCount = 100
        Me.NinthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NinthLookUp.Properties.DropDownRows = 10
        Me.NinthLookUp.Properties.NullText = ""
        Me.NinthLookUp.Properties.ValidateOnEnterKey = True
        Me.NinthLookUp.Size = New System.Drawing.Size(292, 20)
        Me.NinthLookUp.TabIndex = 102
        '
        'TenthLabel
        '
        Me.TenthLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TenthLabel.Appearance.Options.UseForeColor = True
        Me.TenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TenthLabel.Location = New System.Drawing.Point(5, 23)
        Me.TenthLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.TenthLabel.Size = New System.Drawing.Size(111, 13)
        Me.TenthLabel.TabIndex = 103
        Me.TenthLabel.Text = "Default report zoom:"
        '
        'ThirdGroup
        '
        Me.ThirdGroup.Controls.Add(Me.NineteenthLabel)
        Me.ThirdGroup.Controls.Add(Me.FourthGrid)
        Me.ThirdGroup.Controls.Add(Me.SecondLabel)
        Me.ThirdGroup.Controls.Add(Me.SecondLookUp)
        Me.ThirdGroup.Controls.Add(Me.ThirdLookUp)
        Me.ThirdGroup.Controls.Add(Me.ThirdLabel)
        Me.ThirdGroup.Location = New System.Drawing.Point(618, 3)
        Me.ThirdGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.ThirdGroup.Size = New System.Drawing.Size(301, 265)
        Me.ThirdGroup.TabIndex = 548
        Me.ThirdGroup.Text = CallerVerifier.GetString2(-1142443503)
        '
        'NineteenthLabel
        '
        Me.NineteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NineteenthLabel.Location = New System.Drawing.Point(5, 109)
        Me.NineteenthLabel.Name = CallerVerifier.GetString2(-1144240390)
        Me.NineteenthLabel.Size = New System.Drawing.Size(74, 13)
        Me.NineteenthLabel.TabIndex = 553
        Me.NineteenthLabel.Text = CallerVerifier.GetString2(-1142443048)
        '
        'FourthGrid
        '
        Me.FourthGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FourthGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FourthGrid.Location = New System.Drawing.Point(5, 128)
        Me.FourthGrid.MainView = Me.FourthGridView
        Me.FourthGrid.Name = CallerVerifier.GetString2(-1142443075)
        Me.FourthGrid.Size = New System.Drawing.Size(292, 132)
        Me.FourthGrid.TabIndex = 552
        Me.FourthGrid.UseEmbeddedNavigator = True
        Me.FourthGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FourthGridView})
        '
        'FourthGridView
        '
        Me.FourthGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FourthGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FourthGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FourthGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FourthGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.FourthGridView.ColumnPanelRowHeight = 25
        Me.FourthGridView.GridControl = Me.FourthGrid
        Me.FourthGridView.Name = CallerVerifier.GetString2(-1142443121)
        Me.FourthGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.FourthGridView.OptionsSelection.MultiSelect = True
        Me.FourthGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.FourthGridView.OptionsView.EnableAppearanceOddRow = True
        Me.FourthGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.FourthGridView.OptionsView.RowAutoHeight = True
        Me.FourthGridView.OptionsView.ShowGroupPanel = False
        '
        'SecondLabel
        '
        Me.SecondLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SecondLabel.Appearance.Options.UseForeColor = True
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondLabel.Location = New System.Drawing.Point(5, 64)
        Me.SecondLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.SecondLabel.Size = New System.Drawing.Size(182, 13)
        Me.SecondLabel.TabIndex = 104
        Me.SecondLabel.Text = CallerVerifier.GetString2(-1143381218)
        '
        'SecondLookUp
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(5, 42)
        Me.SecondLookUp.MenuManager = Me.MainBarManager
        Me.SecondLookUp.Name = CallerVerifier.GetString2(-1142443112)
        Me.SecondLookUp.Properties.BestFitRowCount = 100
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.DropDownRows = 10
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Properties.ValidateOnEnterKey = True
        Me.SecondLookUp.Size = New System.Drawing.Size(291, 20)
        Me.SecondLookUp.TabIndex = 101
        '
        'ThirdLookUp
        '
        Me.ThirdLookUp.Location = New System.Drawing.Point(5, 83)
        Me.ThirdLookUp.MenuManager = Me.MainBarManager
        Me.ThirdLookUp.Name = CallerVerifier.GetString2(-1142443143)
        Me.ThirdLookUp.Properties.BestFitRowCount = 100
        Me.ThirdLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdLookUp.Properties.DropDownRows = 10
        Me.ThirdLookUp.Properties.NullText = ""
        Me.ThirdLookUp.Properties.ValidateOnEnterKey = True
        Me.ThirdLookUp.Size = New System.Drawing.Size(291, 20)
        Me.ThirdLookUp.TabIndex = 103
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ThirdLabel.Appearance.Options.UseForeColor = True
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdLabel.Location = New System.Drawing.Point(5, 23)
        Me.ThirdLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.ThirdLabel.Size = New System.Drawing.Size(249, 13)
        Me.ThirdLabel.TabIndex = 102
        Me.ThirdLabel.Text = CallerVerifier.GetString2(-1142443175)
        '
        'FourthGroup
        '
        Me.FourthGroup.Controls.Add(Me.EighteenthLabel)
        Me.FourthGroup.Controls.Add(Me.ThirdGrid)
        Me.FourthGroup.Controls.Add(Me.FourthLabel)
        Me.FourthGroup.Controls.Add(Me.FourthLookUp)
        Me.FourthGroup.Controls.Add(Me.FifthLookUp)
        Me.FourthGroup.Controls.Add(Me.FifthLabel)
        Me.FourthGroup.Location = New System.Drawing.Point(310, 3)
        Me.FourthGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.FourthGroup.Size = New System.Drawing.Size(302, 265)
        Me.FourthGroup.TabIndex = 547
        Me.FourthGroup.Text = CallerVerifier.GetString2(-1142442754)
        '
        'EighteenthLabel
        '
        Me.EighteenthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EighteenthLabel.Location = New System.Drawing.Point(5, 109)
        Me.EighteenthLabel.Name = CallerVerifier.GetString2(-1144240917)
        Me.EighteenthLabel.Size = New System.Drawing.Size(74, 13)
        Me.EighteenthLabel.TabIndex = 551
        Me.EighteenthLabel.Text = CallerVerifier.GetString2(-1142443048)
        '
        'ThirdGrid
        '
        Me.ThirdGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThirdGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ThirdGrid.Location = New System.Drawing.Point(5, 128)
        Me.ThirdGrid.MainView = Me.ThirdGridView
        Me.ThirdGrid.Name = CallerVerifier.GetString2(-1142442831)
        Me.ThirdGrid.Size = New System.Drawing.Size(292, 132)
        Me.ThirdGrid.TabIndex = 550
        Me.ThirdGrid.UseEmbeddedNavigator = True
        Me.ThirdGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ThirdGridView})
        '
        'ThirdGridView
        '
        Me.ThirdGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ThirdGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ThirdGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ThirdGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ThirdGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ThirdGridView.ColumnPanelRowHeight = 25
        Me.ThirdGridView.GridControl = Me.ThirdGrid
        Me.ThirdGridView.Name = CallerVerifier.GetString2(-1142442877)
        Me.ThirdGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ThirdGridView.OptionsSelection.MultiSelect = True
        Me.ThirdGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ThirdGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ThirdGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ThirdGridView.OptionsView.RowAutoHeight = True
        Me.ThirdGridView.OptionsView.ShowGroupPanel = False
        '
        'FourthLabel
        '
        Me.FourthLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FourthLabel.Appearance.Options.UseForeColor = True
        Me.FourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FourthLabel.Location = New System.Drawing.Point(5, 23)
        Me.FourthLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.FourthLabel.Size = New System.Drawing.Size(195, 13)
        Me.FourthLabel.TabIndex = 98
        Me.FourthLabel.Text = CallerVerifier.GetString2(-1143381363)
        '
        'FourthLookUp
        '
        Me.FourthLookUp.Location = New System.Drawing.Point(5, 42)
        Me.FourthLookUp.MenuManager = Me.MainBarManager
        Me.FourthLookUp.Name = CallerVerifier.GetString2(-1142442852)
        Me.FourthLookUp.Properties.BestFitRowCount = 100
        Me.FourthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FourthLookUp.Properties.DropDownRows = 10
        Me.FourthLookUp.Properties.NullText = ""
        Me.FourthLookUp.Properties.ValidateOnEnterKey = True
        Me.FourthLookUp.Size = New System.Drawing.Size(292, 20)
        Me.FourthLookUp.TabIndex = 97
        '
        'FifthLookUp
        '
        Me.FifthLookUp.Location = New System.Drawing.Point(5, 83)
        Me.FifthLookUp.MenuManager = Me.MainBarManager
        Me.FifthLookUp.Name = CallerVerifier.GetString2(-1143806999)
        Me.FifthLookUp.Properties.BestFitRowCount = 100
        Me.FifthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FifthLookUp.Properties.DropDownRows = 10
        Me.FifthLookUp.Properties.NullText = ""
        Me.FifthLookUp.Properties.ValidateOnEnterKey = True
        Me.FifthLookUp.Size = New System.Drawing.Size(292, 20)
        Me.FifthLookUp.TabIndex = 99
        '
        'FifthLabel
        '
        Me.FifthLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FifthLabel.Appearance.Options.UseForeColor = True
        Me.FifthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FifthLabel.Location = New System.Drawing.Point(5, 64)
        Me.FifthLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.FifthLabel.Size = New System.Drawing.Size(197, 13)
        Me.FifthLabel.TabIndex = 100
        Me.FifthLabel.Text = CallerVerifier.GetString2(-1143381410)
        '
        'FifthGroup
        '
        Me.FifthGroup.Controls.Add(Me.SecondGrid)
        Me.FifthGroup.Controls.Add(Me.SixthLabel)
        Me.FifthGroup.Controls.Add(Me.SixthLookUp)
        Me.FifthGroup.Location = New System.Drawing.Point(3, 3)
        Me.FifthGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.FifthGroup.Size = New System.Drawing.Size(301, 265)
        Me.FifthGroup.TabIndex = 546
        Me.FifthGroup.Text = CallerVerifier.GetString2(-1142442888)
        '
        'SecondGrid
        '
        Me.SecondGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SecondGrid.Location = New System.Drawing.Point(5, 68)
        Me.SecondGrid.MainView = Me.SecondGridView
        Me.SecondGrid.Name = CallerVerifier.GetString2(-1142426310)
        Me.SecondGrid.Size = New System.Drawing.Size(291, 192)
        Me.SecondGrid.TabIndex = 549
        Me.SecondGrid.UseEmbeddedNavigator = True
        Me.SecondGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SecondGridView})
        '
        'SecondGridView
        '
        Me.SecondGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SecondGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SecondGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SecondGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SecondGridView.ColumnPanelRowHeight = 25
        Me.SecondGridView.GridControl = Me.SecondGrid
        Me.SecondGridView.Name = CallerVerifier.GetString2(-1142426315)
        Me.SecondGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SecondGridView.OptionsSelection.MultiSelect = True
        Me.SecondGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.SecondGridView.OptionsView.EnableAppearanceOddRow = True
        Me.SecondGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.SecondGridView.OptionsView.RowAutoHeight = True
        Me.SecondGridView.OptionsView.ShowGroupPanel = False
        '
        'SixthLabel
        '
        Me.SixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixthLabel.Location = New System.Drawing.Point(5, 23)
        Me.SixthLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.SixthLabel.Size = New System.Drawing.Size(72, 13)
        Me.SixthLabel.TabIndex = 96
        Me.SixthLabel.Text = CallerVerifier.GetString2(-1142495143)
        '
        'SixthLookUp
        '
        Me.SixthLookUp.Location = New System.Drawing.Point(5, 42)
        Me.SixthLookUp.MenuManager = Me.MainBarManager
        Me.SixthLookUp.Name = CallerVerifier.GetString2(-1142442945)
        Me.SixthLookUp.Properties.BestFitRowCount = 100
        Me.SixthLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SixthLookUp.Properties.DropDownRows = 10
        Me.SixthLookUp.Properties.NullText = ""
        Me.SixthLookUp.Properties.ValidateOnEnterKey = True
        Me.SixthLookUp.Size = New System.Drawing.Size(291, 20)
        Me.SixthLookUp.TabIndex = 95
        '
        'SetOptionsTab
        '
        Me.SetOptionsTab.Controls.Add(Me.GetOptionsGroup)
        Me.SetOptionsTab.ImageOptions.Image = ImageResources.GetBitmap252()
        Me.SetOptionsTab.Name = "LastSavedForm"
        Me.SetOptionsTab.Size = New System.Drawing.Size(923, 522)
        Me.SetOptionsTab.Text = "Forms creation"
        '
        'GetOptionsGroup
        '
        Me.GetOptionsGroup.Controls.Add(Me.GetCopiesLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.DuplexLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetDuplexLabel)
        Me.GetOptionsGroup.Controls.Add(Me.GetColorLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetPrinterLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetPaperLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetPaperLabel)
        Me.GetOptionsGroup.Controls.Add(Me.GetMarginLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetMarginLabel)
        Me.GetOptionsGroup.Controls.Add(Me.GetOrientationLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetOrientationLabel)
        Me.GetOptionsGroup.Controls.Add(Me.GetScaleLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetScaleLabel)
        Me.GetOptionsGroup.Controls.Add(Me.GetDensityLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetDensityLabel)
        Me.GetOptionsGroup.Controls.Add(Me.SetSourceLookUp)
        Me.GetOptionsGroup.Controls.Add(Me.GetSourceLabel)
        Me.GetOptionsGroup.Controls.Add(Me.GetModeLookUp)
        Me.GetOptionsGroup.Location = New System.Drawing.Point(3, 3)
        Me.GetOptionsGroup.Name = "GroupControl7"
        Me.GetOptionsGroup.Size = New System.Drawing.Size(724, 164)
        Me.GetOptionsGroup.TabIndex = 546
        Me.GetOptionsGroup.Text = "Invoices numbering"
        '
        'GetCopiesLookUp
        '
        Me.GetCopiesLookUp.EnterMoveNextControl = True
        Me.GetCopiesLookUp.Location = New System.Drawing.Point(536, 128)
        Me.GetCopiesLookUp.Name = "LookUpEdit8"
        Me.GetCopiesLookUp.Properties.BestFitRowCount = 100
        Me.GetCopiesLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetCopiesLookUp.Properties.DropDownRows = 9
        Me.GetCopiesLookUp.Properties.NullText = ""
        Me.GetCopiesLookUp.Properties.ValidateOnEnterKey = True
        Me.GetCopiesLookUp.Size = New System.Drawing.Size(176, 20)
        Me.GetCopiesLookUp.TabIndex = 570
        '
        'DuplexLookUp
        '
        Me.DuplexLookUp.EnterMoveNextControl = True
        Me.DuplexLookUp.Location = New System.Drawing.Point(536, 102)
        Me.DuplexLookUp.Name = "GridLookUpEdit19"
        Me.DuplexLookUp.Properties.BestFitRowCount = 100
        Me.DuplexLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DuplexLookUp.Properties.DropDownRows = 9
        Me.DuplexLookUp.Properties.NullText = ""
        Me.DuplexLookUp.Properties.ValidateOnEnterKey = True
        Me.DuplexLookUp.Size = New System.Drawing.Size(176, 20)
        Me.DuplexLookUp.TabIndex = 569
        '
        'GetDuplexLabel
        '
        Me.GetDuplexLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetDuplexLabel.Location = New System.Drawing.Point(538, 57)
        Me.GetDuplexLabel.Name = "GridLabel26"
        Me.GetDuplexLabel.Size = New System.Drawing.Size(132, 13)
        Me.GetDuplexLabel.TabIndex = 568
        Me.GetDuplexLabel.Text = "Receipt Bazar invoice series:"
        '
        'GetColorLookUp
        '
        Me.GetColorLookUp.EnterMoveNextControl = True
        Me.GetColorLookUp.Location = New System.Drawing.Point(536, 76)
        Me.GetColorLookUp.Name = CallerVerifier.GetString2(-1143858691)
        Me.GetColorLookUp.Properties.BestFitRowCount = 100
        Me.GetColorLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetColorLookUp.Properties.DropDownRows = 9
        Me.GetColorLookUp.Properties.NullText = ""
        Me.GetColorLookUp.Properties.ValidateOnEnterKey = True
        Me.GetColorLookUp.Size = New System.Drawing.Size(176, 20)
        Me.GetColorLookUp.TabIndex = 567
        '
        'GetPrinterLookUp
        '
        Me.GetPrinterLookUp.EnterMoveNextControl = True
        Me.GetPrinterLookUp.Location = New System.Drawing.Point(354, 128)
        Me.GetPrinterLookUp.Name = CallerVerifier.GetString2(-1143863611)
        Me.GetPrinterLookUp.Properties.BestFitRowCount = 100
        Me.GetPrinterLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetPrinterLookUp.Properties.DropDownRows = 9
        Me.GetPrinterLookUp.Properties.NullText = ""
        Me.GetPrinterLookUp.Properties.ValidateOnEnterKey = True
        Me.GetPrinterLookUp.Size = New System.Drawing.Size(176, 20)
        Me.GetPrinterLookUp.TabIndex = 566
        '
        'GetPaperLookUp
        '
        Me.GetPaperLookUp.EnterMoveNextControl = True
        Me.GetPaperLookUp.Location = New System.Drawing.Point(354, 102)
        Me.GetPaperLookUp.Name = CallerVerifier.GetString2(-1143863640)
        Me.GetPaperLookUp.Properties.BestFitRowCount = 100
        Me.GetPaperLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetPaperLookUp.Properties.DropDownRows = 9
        Me.GetPaperLookUp.Properties.NullText = ""
        Me.GetPaperLookUp.Properties.ValidateOnEnterKey = True
        Me.GetPaperLookUp.Size = New System.Drawing.Size(176, 20)
        Me.GetPaperLookUp.TabIndex = 565
        '
        'GetPaperLabel
        '
        Me.GetPaperLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetPaperLabel.Location = New System.Drawing.Point(356, 57)
        Me.GetPaperLabel.Name = "GridLabel27"
        Me.GetPaperLabel.Size = New System.Drawing.Size(130, 13)
        Me.GetPaperLabel.TabIndex = 564
        Me.GetPaperLabel.Text = "Receipt invoice series used:"
        '
        'GetMarginLookUp
        '
        Me.GetMarginLookUp.EnterMoveNextControl = True
        Me.GetMarginLookUp.Location = New System.Drawing.Point(354, 76)
        Me.GetMarginLookUp.Name = CallerVerifier.GetString2(-1143863629)
        Me.GetMarginLookUp.Properties.BestFitRowCount = 100
        Me.GetMarginLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetMarginLookUp.Properties.DropDownRows = 9
        Me.GetMarginLookUp.Properties.NullText = ""
        Me.GetMarginLookUp.Properties.ValidateOnEnterKey = True
        Me.GetMarginLookUp.Size = New System.Drawing.Size(176, 20)
        Me.GetMarginLookUp.TabIndex = 563
        '
        'GetMarginLabel
        '
        Me.GetMarginLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetMarginLabel.Location = New System.Drawing.Point(12, 131)
        Me.GetMarginLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.GetMarginLabel.Size = New System.Drawing.Size(40, 13)
        Me.GetMarginLabel.TabIndex = 562
        Me.GetMarginLabel.Text = CallerVerifier.GetString2(-1142442684)
        '
        'GetOrientationLookUp
        '
        Me.GetOrientationLookUp.Location = New System.Drawing.Point(134, 128)
        Me.GetOrientationLookUp.MenuManager = Me.MainBarManager
        Me.GetOrientationLookUp.Name = CallerVerifier.GetString2(-1143409574)
        Me.GetOrientationLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetOrientationLookUp.Properties.NullText = ""
        Me.GetOrientationLookUp.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem9.Text = "Info"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = resources.GetString(CallerVerifier.GetString2(-1144004332))
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.GetOrientationLookUp.SuperTip = SuperToolTip9
        Me.GetOrientationLookUp.TabIndex = 561
        '
        'GetOrientationLabel
        '
        Me.GetOrientationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetOrientationLabel.Location = New System.Drawing.Point(12, 105)
        Me.GetOrientationLabel.Name = CallerVerifier.GetString2(-1144236224)
        Me.GetOrientationLabel.Size = New System.Drawing.Size(40, 13)
        Me.GetOrientationLabel.TabIndex = 560
        Me.GetOrientationLabel.Text = CallerVerifier.GetString2(-1142442707)
        '
        'GetScaleLookUp
        '
        Me.GetScaleLookUp.Location = New System.Drawing.Point(134, 102)
        Me.GetScaleLookUp.MenuManager = Me.MainBarManager
        Me.GetScaleLookUp.Name = CallerVerifier.GetString2(-1143409623)
        Me.GetScaleLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetScaleLookUp.Properties.NullText = ""
        Me.GetScaleLookUp.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem10.Text = "Info"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString(CallerVerifier.GetString2(-1144231428))
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.GetScaleLookUp.SuperTip = SuperToolTip10
        Me.GetScaleLookUp.TabIndex = 559
        '
        'GetScaleLabel
        '
        Me.GetScaleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetScaleLabel.Location = New System.Drawing.Point(12, 79)
        Me.GetScaleLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.GetScaleLabel.Size = New System.Drawing.Size(40, 13)
        Me.GetScaleLabel.TabIndex = 558
        Me.GetScaleLabel.Text = CallerVerifier.GetString2(-1142442698)
        '
        'GetDensityLookUp
        '
        Me.GetDensityLookUp.Location = New System.Drawing.Point(134, 76)
        Me.GetDensityLookUp.MenuManager = Me.MainBarManager
        Me.GetDensityLookUp.Name = CallerVerifier.GetString2(-1143409608)
        Me.GetDensityLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetDensityLookUp.Properties.NullText = ""
        Me.GetDensityLookUp.Size = New System.Drawing.Size(214, 20)
        ToolTipTitleItem11.Text = "Info"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = resources.GetString(CallerVerifier.GetString2(-1144060682))
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.GetDensityLookUp.SuperTip = SuperToolTip11
        Me.GetDensityLookUp.TabIndex = 557
        '
        'GetDensityLabel
        '
        Me.GetDensityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetDensityLabel.Location = New System.Drawing.Point(13, 53)
        Me.GetDensityLabel.Name = CallerVerifier.GetString2(-1144249862)
        Me.GetDensityLabel.Size = New System.Drawing.Size(54, 13)
        Me.GetDensityLabel.TabIndex = 556
        Me.GetDensityLabel.Text = "Color field:"
        '
        'SetSourceLookUp
        '
        Me.SetSourceLookUp.Location = New System.Drawing.Point(134, 50)
        Me.SetSourceLookUp.Name = CallerVerifier.GetString2(-1143409856)
        Me.SetSourceLookUp.Properties.BestFitRowCount = 100
        Me.SetSourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SetSourceLookUp.Properties.DropDownRows = 9
        Me.SetSourceLookUp.Properties.NullText = ""
        Me.SetSourceLookUp.Properties.ValidateOnEnterKey = True
        Me.SetSourceLookUp.Size = New System.Drawing.Size(216, 20)
        Me.SetSourceLookUp.TabIndex = 555
        '
        'GetSourceLabel
        '
        Me.GetSourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetSourceLabel.Location = New System.Drawing.Point(13, 27)
        Me.GetSourceLabel.Name = CallerVerifier.GetString2(-1144250334)
        Me.GetSourceLabel.Size = New System.Drawing.Size(51, 13)
        Me.GetSourceLabel.TabIndex = 554
        Me.GetSourceLabel.Text = "PLU field:"
        '
        'GetModeLookUp
        '
        Me.GetModeLookUp.Location = New System.Drawing.Point(134, 24)
        Me.GetModeLookUp.Name = CallerVerifier.GetString2(-1143409475)
        Me.GetModeLookUp.Properties.BestFitRowCount = 100
        Me.GetModeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetModeLookUp.Properties.DropDownRows = 9
        Me.GetModeLookUp.Properties.NullText = ""
        Me.GetModeLookUp.Properties.ValidateOnEnterKey = True
        Me.GetModeLookUp.Size = New System.Drawing.Size(216, 20)
        Me.GetModeLookUp.TabIndex = 553
        '
        'GetConfirmCheck
        '
        Me.GetConfirmCheck.Location = New System.Drawing.Point(267, 129)
        Me.GetConfirmCheck.MenuManager = Me.MainBarManager
        Me.GetConfirmCheck.Name = CallerVerifier.GetString2(-1142442721)
        Me.GetConfirmCheck.Properties.Caption = CallerVerifier.GetString2(-1144204378)
        Me.GetConfirmCheck.Size = New System.Drawing.Size(83, 20)
        ToolTipTitleItem12.Text = "Info"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = CallerVerifier.GetString2(-1142442269)
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.GetConfirmCheck.SuperTip = SuperToolTip12
        Me.GetConfirmCheck.TabIndex = 559
        '
        'ConfigurationForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(925, 617)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1143618506)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setările programului"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.FirstTabPage.ResumeLayout(False)
        Me.FirstTabPage.PerformLayout()
        CType(Me.SetCountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetEnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventhGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SeventhGroup.ResumeLayout(False)
        Me.SeventhGroup.PerformLayout()
        CType(Me.EighteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SixthGroup.ResumeLayout(False)
        Me.SixthGroup.PerformLayout()
        CType(Me.GetTimeoutLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetShowCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwelfthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirteenthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EleventhLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGroup.ResumeLayout(False)
        CType(Me.FirstGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstGroup.ResumeLayout(False)
        Me.FirstGroup.PerformLayout()
        CType(Me.GetFormatLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetThemeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        CType(Me.TenthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TenthGroup.ResumeLayout(False)
        Me.TenthGroup.PerformLayout()
        CType(Me.GetRegionLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventeenthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EighthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EighthGroup.ResumeLayout(False)
        Me.EighthGroup.PerformLayout()
        CType(Me.SeventhLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EighthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NinthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NinthGroup.ResumeLayout(False)
        Me.NinthGroup.PerformLayout()
        CType(Me.GetCurrencyLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetLanguageLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TenthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NinthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThirdGroup.ResumeLayout(False)
        Me.ThirdGroup.PerformLayout()
        CType(Me.FourthGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FourthGroup.ResumeLayout(False)
        Me.FourthGroup.PerformLayout()
        CType(Me.ThirdGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FifthGroup.ResumeLayout(False)
        Me.FifthGroup.PerformLayout()
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SetOptionsTab.ResumeLayout(False)
        CType(Me.GetOptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetOptionsGroup.ResumeLayout(False)
        Me.GetOptionsGroup.PerformLayout()
        CType(Me.GetCopiesLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DuplexLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetColorLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPrinterLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPaperLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetMarginLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetOrientationLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetScaleLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDensityLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetSourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetModeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetConfirmCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.NineteenthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TwentiethLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.BE_FiscaleCodicePaese = New DevExpress.XtraEditors.LookUpEdit()
        Me.BE_FiscalePartitaIva = New DevExpress.XtraEditors.LookUpEdit()
        Me.be_fiscalesapurlgetinviofatturaazienda = New DevExpress.XtraEditors.LookUpEdit()
        Me.CHK_matcliINDIRIZZO_FATTURAZIONE = New DevExpress.XtraEditors.CheckEdit()
        Me.SpinEditDPFCertificaVersioneTrattamento = New DevExpress.XtraEditors.SpinEdit()
        Me.SPIN_FiscaleAliquotaiva = New DevExpress.XtraEditors.SpinEdit()
        Me.Controls.Add(DockedPanel(Me.NineteenthLookUp, Me.TwentiethLookUp, Me.BE_FiscaleCodicePaese, Me.BE_FiscalePartitaIva,
            Me.be_fiscalesapurlgetinviofatturaazienda, Me.CHK_matcliINDIRIZZO_FATTURAZIONE, Me.SpinEditDPFCertificaVersioneTrattamento,
            Me.SPIN_FiscaleAliquotaiva))
    End Sub

End Class
