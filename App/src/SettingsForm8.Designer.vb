Partial Class SettingsForm8
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm8))
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.AdvancedPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GeneralGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CountCaption = New System.Windows.Forms.Label()
        Me.CountSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ToolBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.LeftBar = New DevExpress.XtraBars.Bar()
        Me.RightBar = New DevExpress.XtraBars.Bar()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ResetButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SilentCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DisplayGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AutoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ColorCaption = New System.Windows.Forms.Label()
        Me.ThemeLookup2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThemeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ColorsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SummaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeZoneGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShadowColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.ShadowColorLabel = New System.Windows.Forms.Label()
        Me.HighlightColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.HighlightColorLabel = New System.Windows.Forms.Label()
        Me.BackColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.BackColorLabel = New System.Windows.Forms.Label()
        Me.ForeColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.ForeColorLabel = New System.Windows.Forms.Label()
        Me.BorderColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.BorderColorLabel = New System.Windows.Forms.Label()
        Me.AccentColorEdit = New DevExpress.XtraEditors.ColorEdit()
        Me.AccentColorLabel = New System.Windows.Forms.Label()
        Me.LanguageGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RegionLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeZoneLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeZoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ColorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThemeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThemeLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.LanguageLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.GeneralPage = New DevExpress.XtraTab.XtraTabPage()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EnableCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GeneralGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeoutEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RetryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RetryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SizeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WidthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WidthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeightEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DepthEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ScaleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ScaleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OffsetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OffsetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpacityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OpacityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EffectsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PreviewPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PortEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.EmailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.AdvancedPage.SuspendLayout()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralGroup.SuspendLayout()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlagCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SilentCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisplayGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DisplayGroup.SuspendLayout()
        CType(Me.AutoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeLookup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ColorsGroup.SuspendLayout()
        CType(Me.SummaryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeZoneGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TimeZoneGroup.SuspendLayout()
        CType(Me.ShadowColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HighlightColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForeColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccentColorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LanguageGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LanguageGroup.SuspendLayout()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeZoneLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdvancedGroup.SuspendLayout()
        CType(Me.ThemeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LanguageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralPage.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralGroup2.SuspendLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeoutEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WidthEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeightEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepthEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScaleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffsetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpacityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EffectsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EffectsGroup.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 41)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.AdvancedPage
        Me.MainTabs.Size = New System.Drawing.Size(824, 425)
        Me.MainTabs.TabIndex = 256
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.AdvancedPage, Me.GeneralPage})
        '
        'AdvancedPage
        '
        Me.AdvancedPage.Controls.Add(Me.GeneralGroup)
        Me.AdvancedPage.Controls.Add(Me.OptionsGroup)
        Me.AdvancedPage.Controls.Add(Me.DisplayGroup)
        Me.AdvancedPage.Controls.Add(Me.ColorsGroup)
        Me.AdvancedPage.Controls.Add(Me.TimeZoneGroup)
        Me.AdvancedPage.Controls.Add(Me.LanguageGroup)
        Me.AdvancedPage.Controls.Add(Me.AdvancedGroup)
        Me.AdvancedPage.Name = "AdvancedPage"
        Me.AdvancedPage.Size = New System.Drawing.Size(817, 400)
        Me.AdvancedPage.Text = "پارامترهای حسابداری"
        '
        'GeneralGroup
        '
        Me.GeneralGroup.Controls.Add(Me.CountCaption)
        Me.GeneralGroup.Controls.Add(Me.CountSpin)
        Me.GeneralGroup.Location = New System.Drawing.Point(390, 310)
        Me.GeneralGroup.Name = "GeneralGroup"
        Me.GeneralGroup.Size = New System.Drawing.Size(381, 55)
        Me.GeneralGroup.TabIndex = 609
        Me.GeneralGroup.Text = "دریافت های سند نقدی نباشد"
        '
        'CountCaption
        '
        Me.CountCaption.AutoSize = True
        Me.CountCaption.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountCaption.Location = New System.Drawing.Point(19, 29)
        Me.CountCaption.Name = "CountCaption"
        Me.CountCaption.Size = New System.Drawing.Size(64, 13)
        Me.CountCaption.TabIndex = 314
        Me.CountCaption.Text = "دریافت نقد"
        '
        'CountSpin
        '
        Me.CountSpin.EditValue = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.CountSpin.Location = New System.Drawing.Point(99, 26)
        Me.CountSpin.MenuManager = Me.ToolBarManager
        Me.CountSpin.Name = "CountSpin"
        Me.CountSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.CountSpin.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.CountSpin.Size = New System.Drawing.Size(44, 20)
        ToolTipTitleItem13.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem13.Text = "استفاده از چک های در جریان وصول"
        SuperToolTip30.Items.Add(ToolTipTitleItem13)
        SuperToolTip30.Items.Add(ToolTipItem13)
        Me.CountSpin.SuperTip = SuperToolTip30
        Me.CountSpin.TabIndex = 313
        '
        'ToolBarManager
        '
        Me.ToolBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.LeftBar, Me.RightBar})
        Me.ToolBarManager.DockControls.Add(Me.TopDock)
        Me.ToolBarManager.DockControls.Add(Me.BottomDock)
        Me.ToolBarManager.DockControls.Add(Me.LeftDock)
        Me.ToolBarManager.DockControls.Add(Me.RightDock)
        Me.ToolBarManager.Form = Me
        Me.ToolBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveButton, Me.ResetButton})
        Me.ToolBarManager.MainMenu = Me.LeftBar
        Me.ToolBarManager.MaxItemId = 7
        Me.ToolBarManager.StatusBar = Me.RightBar
        '
        'TopBar
        '
        Me.TopBar.BarName = "Tools"
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 1
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.OptionsBar.AllowQuickCustomization = False
        Me.TopBar.OptionsBar.DrawDragBorder = False
        Me.TopBar.Text = "Tools"
        Me.TopBar.Visible = False
        '
        'LeftBar
        '
        Me.LeftBar.BarName = "باره منو"
        Me.LeftBar.DockCol = 0
        Me.LeftBar.DockRow = 0
        Me.LeftBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.LeftBar.OptionsBar.AllowQuickCustomization = False
        Me.LeftBar.OptionsBar.DrawDragBorder = False
        Me.LeftBar.OptionsBar.MultiLine = True
        Me.LeftBar.OptionsBar.UseWholeRow = True
        Me.LeftBar.Text = "باره منو"
        '
        'RightBar
        '
        Me.RightBar.BarName = "StatusBar"
        Me.RightBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.RightBar.DockCol = 0
        Me.RightBar.DockRow = 0
        Me.RightBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.RightBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetButton)})
        Me.RightBar.OptionsBar.AllowQuickCustomization = False
        Me.RightBar.OptionsBar.DrawDragBorder = False
        Me.RightBar.OptionsBar.UseWholeRow = True
        Me.RightBar.Text = "StatusBar"
        '
        'SaveButton
        '
        Me.SaveButton.Caption = "راهنما"
        Me.SaveButton.Id = 0
        Me.SaveButton.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ResetButton
        '
        Me.ResetButton.Caption = CallerVerifier.GetString2(-1144011280)
        Me.ResetButton.Id = 5
        Me.ResetButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ToolBarManager
        Me.TopDock.Size = New System.Drawing.Size(824, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 466)
        Me.BottomDock.Manager = Me.ToolBarManager
        Me.BottomDock.Size = New System.Drawing.Size(824, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.ToolBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 425)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(824, 41)
        Me.RightDock.Manager = Me.ToolBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 425)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.EnableCheck)
        Me.OptionsGroup.Controls.Add(Me.FlagCheck)
        Me.OptionsGroup.Controls.Add(Me.SilentCheck)
        Me.OptionsGroup.Location = New System.Drawing.Point(390, 196)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(381, 108)
        Me.OptionsGroup.TabIndex = 608
        Me.OptionsGroup.Text = "صدور سند خودکار"
        '
        'EnableCheck
        '
        Me.EnableCheck.Location = New System.Drawing.Point(5, 26)
        Me.EnableCheck.Name = "EnableCheck"
        Me.EnableCheck.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EnableCheck.Properties.Appearance.Options.UseFont = True
        Me.EnableCheck.Properties.Caption = "پیشرفته"
        Me.EnableCheck.Size = New System.Drawing.Size(370, 20)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144205110))
        SuperToolTip2.Items.Add(ToolTipTitleItem7)
        SuperToolTip2.Items.Add(ToolTipItem7)
        Me.EnableCheck.SuperTip = SuperToolTip2
        Me.EnableCheck.TabIndex = 602
        '
        'FlagCheck
        '
        Me.FlagCheck.Location = New System.Drawing.Point(5, 78)
        Me.FlagCheck.Name = "FlagCheck"
        Me.FlagCheck.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlagCheck.Properties.Appearance.Options.UseFont = True
        Me.FlagCheck.Properties.Caption = CallerVerifier.GetString2(-1142088837)
        Me.FlagCheck.Size = New System.Drawing.Size(354, 20)
        Me.FlagCheck.TabIndex = 604
        '
        'SilentCheck
        '
        Me.SilentCheck.Location = New System.Drawing.Point(5, 52)
        Me.SilentCheck.Name = "SilentCheck"
        Me.SilentCheck.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SilentCheck.Properties.Appearance.Options.UseFont = True
        Me.SilentCheck.Properties.Caption = CallerVerifier.GetString2(-1142088473)
        Me.SilentCheck.Size = New System.Drawing.Size(354, 20)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.Text = CallerVerifier.GetString2(-1142088608)
        SuperToolTip7.Items.Add(ToolTipTitleItem3)
        SuperToolTip7.Items.Add(ToolTipItem3)
        Me.SilentCheck.SuperTip = SuperToolTip7
        Me.SilentCheck.TabIndex = 603
        '
        'DisplayGroup
        '
        Me.DisplayGroup.Controls.Add(Me.AutoCheck)
        Me.DisplayGroup.Controls.Add(Me.ColorCaption)
        Me.DisplayGroup.Controls.Add(Me.ThemeLookup2)
        Me.DisplayGroup.Controls.Add(Me.ThemeLabel)
        Me.DisplayGroup.Location = New System.Drawing.Point(390, 88)
        Me.DisplayGroup.Name = "DisplayGroup"
        Me.DisplayGroup.Size = New System.Drawing.Size(381, 102)
        Me.DisplayGroup.TabIndex = 607
        Me.DisplayGroup.Text = CallerVerifier.GetString2(-1144229449)
        '
        'AutoCheck
        '
        Me.AutoCheck.Location = New System.Drawing.Point(5, 73)
        Me.AutoCheck.Name = "AutoCheck"
        Me.AutoCheck.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AutoCheck.Properties.Appearance.Options.UseFont = True
        Me.AutoCheck.Properties.Caption = CallerVerifier.GetString2(-1142087972)
        Me.AutoCheck.Size = New System.Drawing.Size(224, 20)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip8.Items.Add(ToolTipTitleItem4)
        SuperToolTip8.Items.Add(ToolTipItem4)
        Me.AutoCheck.SuperTip = SuperToolTip8
        Me.AutoCheck.TabIndex = 602
        '
        'ColorCaption
        '
        Me.ColorCaption.AutoSize = True
        Me.ColorCaption.ForeColor = System.Drawing.Color.Red
        Me.ColorCaption.Location = New System.Drawing.Point(96, 29)
        Me.ColorCaption.Name = "ColorCaption"
        Me.ColorCaption.Size = New System.Drawing.Size(229, 13)
        Me.ColorCaption.TabIndex = 574
        Me.ColorCaption.Text = "شماره حساب (برای سندهای بانکی و صندوق تنخواه)"
        '
        'ThemeLookup2
        '
        Me.ThemeLookup2.Location = New System.Drawing.Point(99, 45)
        Me.ThemeLookup2.MenuManager = Me.ToolBarManager
        Me.ThemeLookup2.Name = "ThemeLookup2"
        Me.ThemeLookup2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThemeLookup2.Properties.DropDownRows = 10
        Me.ThemeLookup2.Properties.NullText = ""
        Me.ThemeLookup2.Size = New System.Drawing.Size(239, 20)
        Me.ThemeLookup2.TabIndex = 572
        '
        'ThemeLabel
        '
        Me.ThemeLabel.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThemeLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ThemeLabel.Appearance.Options.UseFont = True
        Me.ThemeLabel.Appearance.Options.UseForeColor = True
        Me.ThemeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThemeLabel.Location = New System.Drawing.Point(5, 48)
        Me.ThemeLabel.Name = "ThemeLabel"
        Me.ThemeLabel.Size = New System.Drawing.Size(67, 13)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.Text = "واژه"
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        SuperToolTip4.Items.Add(ToolTipItem8)
        Me.ThemeLabel.SuperTip = SuperToolTip4
        Me.ThemeLabel.TabIndex = 571
        Me.ThemeLabel.Text = "شماره حساب:"
        '
        'ColorsGroup
        '
        Me.ColorsGroup.Controls.Add(Me.SummaryEdit)
        Me.ColorsGroup.Controls.Add(Me.HeaderLabel)
        Me.ColorsGroup.Controls.Add(Me.SummaryLabel)
        Me.ColorsGroup.Controls.Add(Me.SummaryLookup)
        Me.ColorsGroup.Location = New System.Drawing.Point(3, 271)
        Me.ColorsGroup.Name = "ColorsGroup"
        Me.ColorsGroup.Size = New System.Drawing.Size(381, 120)
        Me.ColorsGroup.TabIndex = 599
        Me.ColorsGroup.Text = "گروه صندوق تنخواه"
        '
        'SummaryEdit
        '
        Me.SummaryEdit.Location = New System.Drawing.Point(8, 90)
        Me.SummaryEdit.MenuManager = Me.ToolBarManager
        Me.SummaryEdit.Name = "SummaryEdit"
        Me.SummaryEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SummaryEdit.Size = New System.Drawing.Size(131, 20)
        Me.SummaryEdit.TabIndex = 294
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderLabel.Appearance.Options.UseFont = True
        Me.HeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HeaderLabel.Location = New System.Drawing.Point(8, 71)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(129, 13)
        Me.HeaderLabel.TabIndex = 295
        Me.HeaderLabel.Text = "نام گروه صندوق تنخواه"
        '
        'SummaryLabel
        '
        Me.SummaryLabel.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryLabel.Appearance.Options.UseFont = True
        Me.SummaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SummaryLabel.Location = New System.Drawing.Point(8, 26)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Size = New System.Drawing.Size(234, 13)
        Me.SummaryLabel.TabIndex = 293
        Me.SummaryLabel.Text = "گروه مشخصات طرف حساب در صندوق تنخواه"
        '
        'SummaryLookup
        '
        Me.SummaryLookup.Location = New System.Drawing.Point(8, 45)
        Me.SummaryLookup.MenuManager = Me.ToolBarManager
        Me.SummaryLookup.Name = "SummaryLookup"
        Me.SummaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SummaryLookup.Properties.DropDownRows = 10
        Me.SummaryLookup.Properties.NullText = ""
        Me.SummaryLookup.Size = New System.Drawing.Size(295, 20)
        Me.SummaryLookup.TabIndex = 292
        Me.SummaryLookup.ToolTip = CallerVerifier.GetString2(-1143170413)
        '
        'TimeZoneGroup
        '
        Me.TimeZoneGroup.Controls.Add(Me.ShadowColorEdit)
        Me.TimeZoneGroup.Controls.Add(Me.ShadowColorLabel)
        Me.TimeZoneGroup.Controls.Add(Me.HighlightColorEdit)
        Me.TimeZoneGroup.Controls.Add(Me.HighlightColorLabel)
        Me.TimeZoneGroup.Controls.Add(Me.BackColorEdit)
        Me.TimeZoneGroup.Controls.Add(Me.BackColorLabel)
        Me.TimeZoneGroup.Controls.Add(Me.ForeColorEdit)
        Me.TimeZoneGroup.Controls.Add(Me.ForeColorLabel)
        Me.TimeZoneGroup.Controls.Add(Me.BorderColorEdit)
        Me.TimeZoneGroup.Controls.Add(Me.BorderColorLabel)
        Me.TimeZoneGroup.Controls.Add(Me.AccentColorEdit)
        Me.TimeZoneGroup.Controls.Add(Me.AccentColorLabel)
        Me.TimeZoneGroup.Location = New System.Drawing.Point(3, 88)
        Me.TimeZoneGroup.Name = "TimeZoneGroup"
        Me.TimeZoneGroup.Size = New System.Drawing.Size(381, 180)
        Me.TimeZoneGroup.TabIndex = 596
        Me.TimeZoneGroup.Text = "رنگ های سند"
        '
        'ShadowColorEdit
        '
        Me.ShadowColorEdit.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ShadowColorEdit.Location = New System.Drawing.Point(215, 146)
        Me.ShadowColorEdit.Name = "ShadowColorEdit"
        Me.ShadowColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ShadowColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ShadowColorEdit.Size = New System.Drawing.Size(161, 18)
        Me.ShadowColorEdit.TabIndex = 279
        '
        'ShadowColorLabel
        '
        Me.ShadowColorLabel.AutoSize = True
        Me.ShadowColorLabel.Location = New System.Drawing.Point(14, 148)
        Me.ShadowColorLabel.Name = "ShadowColorLabel"
        Me.ShadowColorLabel.Size = New System.Drawing.Size(184, 13)
        Me.ShadowColorLabel.TabIndex = 280
        Me.ShadowColorLabel.Text = "حساب های شخصی غیر از صندوق "
        '
        'HighlightColorEdit
        '
        Me.HighlightColorEdit.EditValue = System.Drawing.Color.WhiteSmoke
        Me.HighlightColorEdit.Location = New System.Drawing.Point(215, 122)
        Me.HighlightColorEdit.Name = "HighlightColorEdit"
        Me.HighlightColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HighlightColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HighlightColorEdit.Size = New System.Drawing.Size(161, 18)
        Me.HighlightColorEdit.TabIndex = 277
        '
        'HighlightColorLabel
        '
        Me.HighlightColorLabel.AutoSize = True
        Me.HighlightColorLabel.Location = New System.Drawing.Point(14, 124)
        Me.HighlightColorLabel.Name = "HighlightColorLabel"
        Me.HighlightColorLabel.Size = New System.Drawing.Size(184, 13)
        Me.HighlightColorLabel.TabIndex = 278
        Me.HighlightColorLabel.Text = "حساب های شخصی بین سازمانی "
        '
        'BackColorEdit
        '
        Me.BackColorEdit.EditValue = System.Drawing.Color.WhiteSmoke
        Me.BackColorEdit.Location = New System.Drawing.Point(215, 98)
        Me.BackColorEdit.Name = "BackColorEdit"
        Me.BackColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BackColorEdit.Size = New System.Drawing.Size(161, 18)
        Me.BackColorEdit.TabIndex = 275
        '
        'BackColorLabel
        '
        Me.BackColorLabel.AutoSize = True
        Me.BackColorLabel.Location = New System.Drawing.Point(14, 100)
        Me.BackColorLabel.Name = "BackColorLabel"
        Me.BackColorLabel.Size = New System.Drawing.Size(168, 13)
        Me.BackColorLabel.TabIndex = 276
        Me.BackColorLabel.Text = "انتقال بین صندوق ها و حساب ها"
        '
        'ForeColorEdit
        '
        Me.ForeColorEdit.EditValue = System.Drawing.Color.WhiteSmoke
        Me.ForeColorEdit.Location = New System.Drawing.Point(215, 74)
        Me.ForeColorEdit.Name = "ForeColorEdit"
        Me.ForeColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ForeColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ForeColorEdit.Size = New System.Drawing.Size(161, 18)
        Me.ForeColorEdit.TabIndex = 273
        '
        'ForeColorLabel
        '
        Me.ForeColorLabel.AutoSize = True
        Me.ForeColorLabel.Location = New System.Drawing.Point(14, 76)
        Me.ForeColorLabel.Name = "ForeColorLabel"
        Me.ForeColorLabel.Size = New System.Drawing.Size(168, 13)
        Me.ForeColorLabel.TabIndex = 274
        Me.ForeColorLabel.Text = "بخش های همساز کنندة قابل ویرایش"
        '
        'BorderColorEdit
        '
        Me.BorderColorEdit.EditValue = System.Drawing.Color.WhiteSmoke
        Me.BorderColorEdit.Location = New System.Drawing.Point(215, 50)
        Me.BorderColorEdit.Name = "BorderColorEdit"
        Me.BorderColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BorderColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BorderColorEdit.Size = New System.Drawing.Size(161, 18)
        Me.BorderColorEdit.TabIndex = 271
        '
        'BorderColorLabel
        '
        Me.BorderColorLabel.AutoSize = True
        Me.BorderColorLabel.Location = New System.Drawing.Point(14, 52)
        Me.BorderColorLabel.Name = "BorderColorLabel"
        Me.BorderColorLabel.Size = New System.Drawing.Size(132, 13)
        Me.BorderColorLabel.TabIndex = 272
        Me.BorderColorLabel.Text = "بخش های همساز کنندة جدید"
        '
        'AccentColorEdit
        '
        Me.AccentColorEdit.EditValue = System.Drawing.Color.WhiteSmoke
        Me.AccentColorEdit.Location = New System.Drawing.Point(215, 26)
        Me.AccentColorEdit.Name = "AccentColorEdit"
        Me.AccentColorEdit.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.AccentColorEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AccentColorEdit.Size = New System.Drawing.Size(161, 18)
        Me.AccentColorEdit.TabIndex = 269
        '
        'AccentColorLabel
        '
        Me.AccentColorLabel.AutoSize = True
        Me.AccentColorLabel.Location = New System.Drawing.Point(14, 28)
        Me.AccentColorLabel.Name = "AccentColorLabel"
        Me.AccentColorLabel.Size = New System.Drawing.Size(132, 13)
        Me.AccentColorLabel.TabIndex = 270
        Me.AccentColorLabel.Text = CallerVerifier.GetString2(-1142446149)
        '
        'LanguageGroup
        '
        Me.LanguageGroup.Controls.Add(Me.RegionLookup)
        Me.LanguageGroup.Controls.Add(Me.HelpButton)
        Me.LanguageGroup.Controls.Add(Me.RegionLabel)
        Me.LanguageGroup.Controls.Add(Me.TimeZoneLookup)
        Me.LanguageGroup.Controls.Add(Me.TimeZoneLabel)
        Me.LanguageGroup.Controls.Add(Me.OkButton)
        Me.LanguageGroup.Location = New System.Drawing.Point(309, 3)
        Me.LanguageGroup.Name = "LanguageGroup"
        Me.LanguageGroup.Size = New System.Drawing.Size(462, 79)
        Me.LanguageGroup.TabIndex = 595
        Me.LanguageGroup.Text = "انقضای سند موقت"
        '
        'RegionLookup
        '
        Me.RegionLookup.Location = New System.Drawing.Point(152, 26)
        Me.RegionLookup.MenuManager = Me.ToolBarManager
        Me.RegionLookup.Name = "RegionLookup"
        Me.RegionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionLookup.Properties.DropDownRows = 10
        Me.RegionLookup.Properties.NullText = ""
        Me.RegionLookup.Size = New System.Drawing.Size(203, 20)
        Me.RegionLookup.TabIndex = 590
        '
        'HelpButton
        '
        Me.HelpButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.HelpButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.HelpButton.Location = New System.Drawing.Point(355, 26)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(25, 20)
        Me.HelpButton.TabIndex = 591
        Me.HelpButton.TabStop = False
        Me.HelpButton.Text = "HelpButton"
        '
        'RegionLabel
        '
        Me.RegionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RegionLabel.Appearance.Options.UseForeColor = True
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RegionLabel.Location = New System.Drawing.Point(15, 29)
        Me.RegionLabel.Name = "RegionLabel"
        Me.RegionLabel.Size = New System.Drawing.Size(118, 13)
        Me.RegionLabel.TabIndex = 589
        Me.RegionLabel.Text = "انقضای سند موقت از روز"
        '
        'TimeZoneLookup
        '
        Me.TimeZoneLookup.Location = New System.Drawing.Point(152, 52)
        Me.TimeZoneLookup.MenuManager = Me.ToolBarManager
        Me.TimeZoneLookup.Name = "TimeZoneLookup"
        Me.TimeZoneLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeZoneLookup.Properties.DropDownRows = 10
        Me.TimeZoneLookup.Properties.NullText = ""
        Me.TimeZoneLookup.Size = New System.Drawing.Size(203, 20)
        Me.TimeZoneLookup.TabIndex = 593
        '
        'TimeZoneLabel
        '
        Me.TimeZoneLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TimeZoneLabel.Appearance.Options.UseForeColor = True
        Me.TimeZoneLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TimeZoneLabel.Location = New System.Drawing.Point(15, 55)
        Me.TimeZoneLabel.Name = "TimeZoneLabel"
        Me.TimeZoneLabel.Size = New System.Drawing.Size(117, 13)
        Me.TimeZoneLabel.TabIndex = 592
        Me.TimeZoneLabel.Text = "انقضای سند موقت تا روز"
        '
        'OkButton
        '
        Me.OkButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.OkButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OkButton.Location = New System.Drawing.Point(355, 52)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(25, 20)
        Me.OkButton.TabIndex = 594
        Me.OkButton.TabStop = False
        Me.OkButton.Text = "OkButton"
        '
        'AdvancedGroup
        '
        Me.AdvancedGroup.Controls.Add(Me.CancelButton)
        Me.AdvancedGroup.Controls.Add(Me.ColorLabel)
        Me.AdvancedGroup.Controls.Add(Me.ThemeLookup)
        Me.AdvancedGroup.Controls.Add(Me.ApplyButton)
        Me.AdvancedGroup.Controls.Add(Me.ThemeLabel2)
        Me.AdvancedGroup.Controls.Add(Me.LanguageLookup)
        Me.AdvancedGroup.Location = New System.Drawing.Point(3, 3)
        Me.AdvancedGroup.Name = "AdvancedGroup"
        Me.AdvancedGroup.Size = New System.Drawing.Size(300, 79)
        Me.AdvancedGroup.TabIndex = 568
        Me.AdvancedGroup.Text = "محاسبة از تاریخ سند"
        '
        'CancelButton
        '
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.CancelButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CancelButton.Location = New System.Drawing.Point(203, 50)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(25, 20)
        Me.CancelButton.TabIndex = 83
        Me.CancelButton.TabStop = False
        Me.CancelButton.Text = "CancelButton"
        '
        'ColorLabel
        '
        Me.ColorLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ColorLabel.Appearance.Options.UseForeColor = True
        Me.ColorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ColorLabel.Location = New System.Drawing.Point(6, 53)
        Me.ColorLabel.Name = "ColorLabel"
        Me.ColorLabel.Size = New System.Drawing.Size(39, 13)
        Me.ColorLabel.TabIndex = 81
        Me.ColorLabel.Text = "از تاریخ"
        '
        'ThemeLookup
        '
        Me.ThemeLookup.Location = New System.Drawing.Point(102, 50)
        Me.ThemeLookup.MenuManager = Me.ToolBarManager
        Me.ThemeLookup.Name = "ThemeLookup"
        Me.ThemeLookup.Properties.BestFitRowCount = 100
        Me.ThemeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThemeLookup.Properties.DropDownRows = 9
        Me.ThemeLookup.Properties.NullText = ""
        Me.ThemeLookup.Properties.ValidateOnEnterKey = True
        Me.ThemeLookup.Size = New System.Drawing.Size(101, 20)
        Me.ThemeLookup.TabIndex = 82
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ApplyButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ApplyButton.Location = New System.Drawing.Point(203, 26)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(25, 20)
        Me.ApplyButton.TabIndex = 80
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.Text = "ApplyButton"
        '
        'ThemeLabel2
        '
        Me.ThemeLabel2.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ThemeLabel2.Appearance.Options.UseForeColor = True
        Me.ThemeLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThemeLabel2.Location = New System.Drawing.Point(6, 29)
        Me.ThemeLabel2.Name = "ThemeLabel2"
        Me.ThemeLabel2.Size = New System.Drawing.Size(26, 13)
        Me.ThemeLabel2.TabIndex = 78
        Me.ThemeLabel2.Text = "تا روز"
        '
        'LanguageLookup
        '
        Me.LanguageLookup.Location = New System.Drawing.Point(102, 26)
        Me.LanguageLookup.MenuManager = Me.ToolBarManager
        Me.LanguageLookup.Name = "LanguageLookup"
        Me.LanguageLookup.Properties.BestFitRowCount = 100
        Me.LanguageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LanguageLookup.Properties.DropDownRows = 9
        Me.LanguageLookup.Properties.NullText = ""
        Me.LanguageLookup.Properties.ValidateOnEnterKey = True
        Me.LanguageLookup.Size = New System.Drawing.Size(101, 20)
        Me.LanguageLookup.TabIndex = 79
        '
        'GeneralPage
        '
        Me.GeneralPage.Controls.Add(Me.UserEdit2)
        Me.GeneralPage.Controls.Add(Me.EmailLabel)
        Me.GeneralPage.Controls.Add(Me.EmailEdit)
        Me.GeneralPage.Controls.Add(Me.EmailLabel2)
        Me.GeneralPage.Controls.Add(Me.PhoneEdit)
        Me.GeneralPage.Controls.Add(Me.NoteLabel)
        Me.GeneralPage.Controls.Add(Me.NoteEdit)
        Me.GeneralPage.Controls.Add(Me.FooterLabel)
        Me.GeneralPage.Controls.Add(Me.NameEdit)
        Me.GeneralPage.Controls.Add(Me.NameLabel2)
        Me.GeneralPage.Controls.Add(Me.CategoryLookup)
        Me.GeneralPage.Controls.Add(Me.PathEdit2)
        Me.GeneralPage.Controls.Add(Me.PathLabel)
        Me.GeneralPage.Controls.Add(Me.EnableCheck2)
        Me.GeneralPage.Controls.Add(Me.GeneralGroup2)
        Me.GeneralPage.Controls.Add(Me.ScaleEdit)
        Me.GeneralPage.Controls.Add(Me.ScaleLabel)
        Me.GeneralPage.Controls.Add(Me.OffsetEdit)
        Me.GeneralPage.Controls.Add(Me.OffsetLabel)
        Me.GeneralPage.Controls.Add(Me.OpacityEdit)
        Me.GeneralPage.Controls.Add(Me.OpacityLabel)
        Me.GeneralPage.Controls.Add(Me.EffectsGroup)
        Me.GeneralPage.Controls.Add(Me.FilterEdit)
        Me.GeneralPage.Controls.Add(Me.FilterLabel)
        Me.GeneralPage.Controls.Add(Me.FolderEdit)
        Me.GeneralPage.Controls.Add(Me.FolderLabel)
        Me.GeneralPage.Controls.Add(Me.UserEdit)
        Me.GeneralPage.Controls.Add(Me.UserLabel)
        Me.GeneralPage.Controls.Add(Me.PasswordEdit)
        Me.GeneralPage.Controls.Add(Me.PasswordLabel)
        Me.GeneralPage.Controls.Add(Me.ServerEdit)
        Me.GeneralPage.Controls.Add(Me.ServerLabel)
        Me.GeneralPage.Controls.Add(Me.PortEdit)
        Me.GeneralPage.Controls.Add(Me.PortLabel)
        Me.GeneralPage.Name = "GeneralPage"
        Me.GeneralPage.Size = New System.Drawing.Size(822, 400)
        Me.GeneralPage.Text = "حسابداری"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(368, 90)
        Me.NameEdit.MenuManager = Me.ToolBarManager
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Size = New System.Drawing.Size(51, 20)
        Me.NameEdit.TabIndex = 551
        '
        'NameLabel2
        '
        Me.NameLabel2.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NameLabel2.Appearance.Options.UseForeColor = True
        Me.NameLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel2.Location = New System.Drawing.Point(262, 249)
        Me.NameLabel2.Name = "NameLabel2"
        Me.NameLabel2.Size = New System.Drawing.Size(26, 13)
        Me.NameLabel2.TabIndex = 572
        Me.NameLabel2.Text = "تا روز"
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(318, 246)
        Me.CategoryLookup.MenuManager = Me.ToolBarManager
        Me.CategoryLookup.Name = "CategoryLookup"
        Me.CategoryLookup.Properties.BestFitRowCount = 100
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.DropDownRows = 9
        Me.CategoryLookup.Properties.NullText = ""
        Me.CategoryLookup.Properties.ValidateOnEnterKey = True
        Me.CategoryLookup.Size = New System.Drawing.Size(101, 20)
        Me.CategoryLookup.TabIndex = 573
        '
        'PathEdit2
        '
        Me.PathEdit2.Location = New System.Drawing.Point(97, 38)
        Me.PathEdit2.MenuManager = Me.ToolBarManager
        Me.PathEdit2.Name = "PathEdit2"
        Me.PathEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit2.Size = New System.Drawing.Size(322, 20)
        Me.PathEdit2.TabIndex = 570
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(6, 41)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(48, 13)
        Me.PathLabel.TabIndex = 571
        Me.PathLabel.Text = "نام تنخواه"
        '
        'EnableCheck2
        '
        Me.EnableCheck2.Location = New System.Drawing.Point(97, 3)
        Me.EnableCheck2.MenuManager = Me.ToolBarManager
        Me.EnableCheck2.Name = "EnableCheck2"
        Me.EnableCheck2.Properties.Caption = "فعال"
        Me.EnableCheck2.Size = New System.Drawing.Size(460, 20)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        SuperToolTip1.Items.Add(ToolTipTitleItem10)
        SuperToolTip1.Items.Add(ToolTipItem10)
        Me.EnableCheck2.SuperTip = SuperToolTip1
        Me.EnableCheck2.TabIndex = 569
        '
        'GeneralGroup2
        '
        Me.GeneralGroup2.Controls.Add(Me.CodeLabel)
        Me.GeneralGroup2.Controls.Add(Me.CodeEdit)
        Me.GeneralGroup2.Controls.Add(Me.PathLabel2)
        Me.GeneralGroup2.Controls.Add(Me.PathEdit)
        Me.GeneralGroup2.Controls.Add(Me.HeaderEdit)
        Me.GeneralGroup2.Controls.Add(Me.NameLabel)
        Me.GeneralGroup2.Controls.Add(Me.TimeoutEdit)
        Me.GeneralGroup2.Controls.Add(Me.RetryEdit)
        Me.GeneralGroup2.Controls.Add(Me.TimeoutLabel)
        Me.GeneralGroup2.Controls.Add(Me.RetryLabel)
        Me.GeneralGroup2.Controls.Add(Me.SizeLabel)
        Me.GeneralGroup2.Controls.Add(Me.WidthLabel)
        Me.GeneralGroup2.Controls.Add(Me.WidthEdit)
        Me.GeneralGroup2.Controls.Add(Me.HeightEdit)
        Me.GeneralGroup2.Controls.Add(Me.DepthEdit)
        Me.GeneralGroup2.Location = New System.Drawing.Point(434, 41)
        Me.GeneralGroup2.Name = "GeneralGroup2"
        Me.GeneralGroup2.Size = New System.Drawing.Size(374, 209)
        Me.GeneralGroup2.TabIndex = 568
        Me.GeneralGroup2.Text = "اطلاعات هویتی"
        '
        'CodeLabel
        '
        Me.CodeLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CodeLabel.Appearance.Options.UseForeColor = True
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CodeLabel.Location = New System.Drawing.Point(14, 182)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(83, 13)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.Text = "پروژه"
        SuperToolTip5.Items.Add(ToolTipTitleItem1)
        SuperToolTip5.Items.Add(ToolTipItem1)
        Me.CodeLabel.SuperTip = SuperToolTip5
        Me.CodeLabel.TabIndex = 574
        Me.CodeLabel.Text = CallerVerifier.GetString2(-1143885335)
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(105, 179)
        Me.CodeEdit.MenuManager = Me.ToolBarManager
        Me.CodeEdit.Name = CallerVerifier.GetString2(-1143885335)
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Size = New System.Drawing.Size(258, 20)
        Me.CodeEdit.TabIndex = 573
        '
        'PathLabel2
        '
        Me.PathLabel2.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PathLabel2.Appearance.Options.UseForeColor = True
        Me.PathLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel2.Location = New System.Drawing.Point(14, 156)
        Me.PathLabel2.Name = "PathLabel2"
        Me.PathLabel2.Size = New System.Drawing.Size(70, 13)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.Text = "شماره شناسه شرکت های شخصی"
        SuperToolTip6.Items.Add(ToolTipTitleItem2)
        SuperToolTip6.Items.Add(ToolTipItem2)
        Me.PathLabel2.SuperTip = SuperToolTip6
        Me.PathLabel2.TabIndex = 572
        Me.PathLabel2.Text = CallerVerifier.GetString2(-1143885762)
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(105, 153)
        Me.PathEdit.MenuManager = Me.ToolBarManager
        Me.PathEdit.Name = CallerVerifier.GetString2(-1143885762)
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(258, 20)
        Me.PathEdit.TabIndex = 571
        '
        'HeaderEdit
        '
        Me.HeaderEdit.Location = New System.Drawing.Point(105, 49)
        Me.HeaderEdit.MenuManager = Me.ToolBarManager
        Me.HeaderEdit.Name = "HeaderEdit"
        Me.HeaderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.HeaderEdit.Properties.MaxLength = 8
        Me.HeaderEdit.Size = New System.Drawing.Size(70, 20)
        Me.HeaderEdit.TabIndex = 37
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NameLabel.Appearance.Options.UseForeColor = True
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(14, 51)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(49, 13)
        Me.NameLabel.TabIndex = 570
        Me.NameLabel.Text = "شناسه ملی"
        '
        'TimeoutEdit
        '
        Me.TimeoutEdit.Location = New System.Drawing.Point(323, 24)
        Me.TimeoutEdit.MenuManager = Me.ToolBarManager
        Me.TimeoutEdit.Name = "TimeoutEdit"
        Me.TimeoutEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TimeoutEdit.Size = New System.Drawing.Size(40, 20)
        Me.TimeoutEdit.TabIndex = 36
        '
        'RetryEdit
        '
        Me.RetryEdit.Location = New System.Drawing.Point(105, 127)
        Me.RetryEdit.MenuManager = Me.ToolBarManager
        Me.RetryEdit.Name = "RetryEdit"
        Me.RetryEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RetryEdit.Size = New System.Drawing.Size(64, 20)
        Me.RetryEdit.TabIndex = 40
        '
        'TimeoutLabel
        '
        Me.TimeoutLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TimeoutLabel.Appearance.Options.UseForeColor = True
        Me.TimeoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TimeoutLabel.Location = New System.Drawing.Point(14, 129)
        Me.TimeoutLabel.Name = "TimeoutLabel"
        Me.TimeoutLabel.Size = New System.Drawing.Size(39, 13)
        Me.TimeoutLabel.TabIndex = 57
        Me.TimeoutLabel.Text = "شهرستان"
        '
        'RetryLabel
        '
        Me.RetryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RetryLabel.Location = New System.Drawing.Point(14, 101)
        Me.RetryLabel.Name = "RetryLabel"
        Me.RetryLabel.Size = New System.Drawing.Size(51, 13)
        Me.RetryLabel.TabIndex = 40
        Me.RetryLabel.Text = "کد اقتصادی"
        '
        'SizeLabel
        '
        Me.SizeLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SizeLabel.Appearance.Options.UseForeColor = True
        Me.SizeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SizeLabel.Location = New System.Drawing.Point(14, 75)
        Me.SizeLabel.Name = "SizeLabel"
        Me.SizeLabel.Size = New System.Drawing.Size(25, 13)
        Me.SizeLabel.TabIndex = 39
        Me.SizeLabel.Text = "تلفن"
        '
        'WidthLabel
        '
        Me.WidthLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.WidthLabel.Appearance.Options.UseForeColor = True
        Me.WidthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WidthLabel.Location = New System.Drawing.Point(14, 27)
        Me.WidthLabel.Name = "WidthLabel"
        Me.WidthLabel.Size = New System.Drawing.Size(83, 13)
        Me.WidthLabel.TabIndex = 38
        Me.WidthLabel.Text = "شماره ثبت شرکت"
        '
        'WidthEdit
        '
        Me.WidthEdit.Location = New System.Drawing.Point(105, 24)
        Me.WidthEdit.MenuManager = Me.ToolBarManager
        Me.WidthEdit.Name = "WidthEdit"
        Me.WidthEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.WidthEdit.Size = New System.Drawing.Size(212, 20)
        Me.WidthEdit.TabIndex = 35
        '
        'HeightEdit
        '
        Me.HeightEdit.Location = New System.Drawing.Point(105, 101)
        Me.HeightEdit.MenuManager = Me.ToolBarManager
        Me.HeightEdit.Name = "HeightEdit"
        Me.HeightEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.HeightEdit.Size = New System.Drawing.Size(258, 20)
        Me.HeightEdit.TabIndex = 39
        '
        'DepthEdit
        '
        Me.DepthEdit.Location = New System.Drawing.Point(105, 75)
        Me.DepthEdit.MenuManager = Me.ToolBarManager
        Me.DepthEdit.Name = "DepthEdit"
        Me.DepthEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DepthEdit.Size = New System.Drawing.Size(258, 20)
        Me.DepthEdit.TabIndex = 38
        '
        'ScaleEdit
        '
        Me.ScaleEdit.Location = New System.Drawing.Point(97, 194)
        Me.ScaleEdit.MenuManager = Me.ToolBarManager
        Me.ScaleEdit.Name = "ScaleEdit"
        Me.ScaleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ScaleEdit.Size = New System.Drawing.Size(322, 20)
        Me.ScaleEdit.TabIndex = 557
        '
        'ScaleLabel
        '
        Me.ScaleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ScaleLabel.Location = New System.Drawing.Point(6, 197)
        Me.ScaleLabel.Name = "ScaleLabel"
        Me.ScaleLabel.Size = New System.Drawing.Size(53, 13)
        Me.ScaleLabel.TabIndex = 567
        Me.ScaleLabel.Text = "شماره پروژه"
        '
        'OffsetEdit
        '
        Me.OffsetEdit.Location = New System.Drawing.Point(97, 168)
        Me.OffsetEdit.MenuManager = Me.ToolBarManager
        Me.OffsetEdit.Name = "OffsetEdit"
        Me.OffsetEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OffsetEdit.Size = New System.Drawing.Size(109, 20)
        Me.OffsetEdit.TabIndex = 554
        '
        'OffsetLabel
        '
        Me.OffsetLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.OffsetLabel.Appearance.Options.UseForeColor = True
        Me.OffsetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OffsetLabel.Location = New System.Drawing.Point(6, 171)
        Me.OffsetLabel.Name = "OffsetLabel"
        Me.OffsetLabel.Size = New System.Drawing.Size(21, 13)
        Me.OffsetLabel.TabIndex = 566
        Me.OffsetLabel.Text = CallerVerifier.GetString2(-1144328669)
        '
        'OpacityEdit
        '
        Me.OpacityEdit.Location = New System.Drawing.Point(349, 168)
        Me.OpacityEdit.MenuManager = Me.ToolBarManager
        Me.OpacityEdit.Name = "OpacityEdit"
        Me.OpacityEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OpacityEdit.Size = New System.Drawing.Size(70, 20)
        Me.OpacityEdit.TabIndex = 555
        '
        'OpacityLabel
        '
        Me.OpacityLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.OpacityLabel.Appearance.Options.UseForeColor = True
        Me.OpacityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.OpacityLabel.Location = New System.Drawing.Point(284, 171)
        Me.OpacityLabel.Name = "OpacityLabel"
        Me.OpacityLabel.Size = New System.Drawing.Size(49, 13)
        Me.OpacityLabel.TabIndex = 565
        Me.OpacityLabel.Text = "شناسه ملی"
        '
        'EffectsGroup
        '
        Me.EffectsGroup.Controls.Add(Me.TitleEdit)
        Me.EffectsGroup.Controls.Add(Me.PreviewPicture)
        Me.EffectsGroup.Controls.Add(Me.BrowseButton)
        Me.EffectsGroup.Location = New System.Drawing.Point(318, 272)
        Me.EffectsGroup.Name = "EffectsGroup"
        Me.EffectsGroup.Size = New System.Drawing.Size(496, 124)
        Me.EffectsGroup.TabIndex = 564
        Me.EffectsGroup.Text = CallerVerifier.GetString2(-1144328676)
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(5, 94)
        Me.TitleEdit.MenuManager = Me.ToolBarManager
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Size = New System.Drawing.Size(346, 20)
        Me.TitleEdit.TabIndex = 17
        '
        'PreviewPicture
        '
        Me.PreviewPicture.Location = New System.Drawing.Point(378, 24)
        Me.PreviewPicture.MenuManager = Me.ToolBarManager
        Me.PreviewPicture.Name = "PreviewPicture"
        Me.PreviewPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PreviewPicture.Size = New System.Drawing.Size(113, 90)
        Me.PreviewPicture.TabIndex = 27
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(351, 94)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 26
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'FilterEdit
        '
        Me.FilterEdit.Location = New System.Drawing.Point(97, 220)
        Me.FilterEdit.MenuManager = Me.ToolBarManager
        Me.FilterEdit.Name = "FilterEdit"
        Me.FilterEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterEdit.Size = New System.Drawing.Size(322, 20)
        Me.FilterEdit.TabIndex = 558
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FilterLabel.Location = New System.Drawing.Point(6, 223)
        Me.FilterLabel.Name = "FilterLabel"
        Me.FilterLabel.Size = New System.Drawing.Size(29, 13)
        Me.FilterLabel.TabIndex = 563
        Me.FilterLabel.Text = CallerVerifier.GetString2(-1144328330)
        '
        'FolderEdit
        '
        Me.FolderEdit.Location = New System.Drawing.Point(97, 142)
        Me.FolderEdit.MenuManager = Me.ToolBarManager
        Me.FolderEdit.Name = "FolderEdit"
        Me.FolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FolderEdit.Size = New System.Drawing.Size(322, 20)
        Me.FolderEdit.TabIndex = 552
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FolderLabel.Location = New System.Drawing.Point(6, 145)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(51, 13)
        Me.FolderLabel.TabIndex = 562
        Me.FolderLabel.Text = "کد اقتصادی"
        '
        'UserEdit
        '
        Me.UserEdit.Location = New System.Drawing.Point(97, 116)
        Me.UserEdit.MenuManager = Me.ToolBarManager
        Me.UserEdit.Name = "UserEdit"
        Me.UserEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UserEdit.Size = New System.Drawing.Size(322, 20)
        Me.UserEdit.TabIndex = 551
        '
        'UserLabel
        '
        Me.UserLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UserLabel.Appearance.Options.UseForeColor = True
        Me.UserLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UserLabel.Location = New System.Drawing.Point(6, 119)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(25, 13)
        Me.UserLabel.TabIndex = 560
        Me.UserLabel.Text = "تلفن"
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(97, 90)
        Me.PasswordEdit.MenuManager = Me.ToolBarManager
        Me.PasswordEdit.Name = "PasswordEdit"
        Me.PasswordEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PasswordEdit.Size = New System.Drawing.Size(265, 20)
        Me.PasswordEdit.TabIndex = 550
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PasswordLabel.Appearance.Options.UseForeColor = True
        Me.PasswordLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PasswordLabel.Location = New System.Drawing.Point(6, 93)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(83, 13)
        Me.PasswordLabel.TabIndex = 559
        Me.PasswordLabel.Text = "شماره ثبت شرکت"
        '
        'ServerEdit
        '
        Me.ServerEdit.Location = New System.Drawing.Point(97, 246)
        Me.ServerEdit.MenuManager = Me.ToolBarManager
        Me.ServerEdit.Name = "ServerEdit"
        Me.ServerEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ServerEdit.Size = New System.Drawing.Size(109, 20)
        Me.ServerEdit.TabIndex = 561
        '
        'ServerLabel
        '
        Me.ServerLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ServerLabel.Appearance.Options.UseForeColor = True
        Me.ServerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ServerLabel.Location = New System.Drawing.Point(6, 249)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(23, 13)
        Me.ServerLabel.TabIndex = 556
        Me.ServerLabel.Text = "راسته"
        '
        'PortEdit
        '
        Me.PortEdit.Location = New System.Drawing.Point(97, 64)
        Me.PortEdit.MenuManager = Me.ToolBarManager
        Me.PortEdit.Name = "PortEdit"
        Me.PortEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PortEdit.Size = New System.Drawing.Size(322, 20)
        Me.PortEdit.TabIndex = 549
        '
        'PortLabel
        '
        Me.PortLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PortLabel.Appearance.Options.UseForeColor = True
        Me.PortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PortLabel.Location = New System.Drawing.Point(6, 67)
        Me.PortLabel.Name = "PortLabel"
        Me.PortLabel.Size = New System.Drawing.Size(46, 13)
        Me.PortLabel.TabIndex = 553
        Me.PortLabel.Text = CallerVerifier.GetString2(-1144105735)
        '
        'UserEdit2
        '
        Me.UserEdit2.Location = New System.Drawing.Point(97, 350)
        Me.UserEdit2.MenuManager = Me.ToolBarManager
        Me.UserEdit2.Name = "UserEdit2"
        Me.UserEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UserEdit2.Properties.MaxLength = 50
        Me.UserEdit2.Size = New System.Drawing.Size(215, 20)
        Me.UserEdit2.TabIndex = 608
        '
        'EmailLabel
        '
        Me.EmailLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.EmailLabel.Appearance.Options.UseForeColor = True
        Me.EmailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EmailLabel.Location = New System.Drawing.Point(5, 353)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(51, 13)
        Me.EmailLabel.TabIndex = 609
        Me.EmailLabel.Text = "شماره دوم"
        '
        'EmailEdit
        '
        Me.EmailEdit.Location = New System.Drawing.Point(97, 324)
        Me.EmailEdit.MenuManager = Me.ToolBarManager
        Me.EmailEdit.Name = "EmailEdit"
        Me.EmailEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EmailEdit.Properties.MaxLength = 50
        Me.EmailEdit.Size = New System.Drawing.Size(215, 20)
        Me.EmailEdit.TabIndex = 606
        '
        'EmailLabel2
        '
        Me.EmailLabel2.Appearance.ForeColor = System.Drawing.Color.Green
        Me.EmailLabel2.Appearance.Options.UseForeColor = True
        Me.EmailLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EmailLabel2.Location = New System.Drawing.Point(5, 327)
        Me.EmailLabel2.Name = "EmailLabel2"
        Me.EmailLabel2.Size = New System.Drawing.Size(81, 13)
        Me.EmailLabel2.TabIndex = 607
        Me.EmailLabel2.Text = CallerVerifier.GetString2(-1142445887)
        '
        'PhoneEdit
        '
        Me.PhoneEdit.Location = New System.Drawing.Point(97, 298)
        Me.PhoneEdit.MenuManager = Me.ToolBarManager
        Me.PhoneEdit.Name = "PhoneEdit"
        Me.PhoneEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PhoneEdit.Properties.MaxLength = 50
        Me.PhoneEdit.Size = New System.Drawing.Size(215, 20)
        Me.PhoneEdit.TabIndex = 604
        '
        'NoteLabel
        '
        Me.NoteLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.NoteLabel.Appearance.Options.UseForeColor = True
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NoteLabel.Location = New System.Drawing.Point(5, 301)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(80, 13)
        Me.NoteLabel.TabIndex = 605
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1142038295)
        '
        'NoteEdit
        '
        Me.NoteEdit.Location = New System.Drawing.Point(97, 272)
        Me.NoteEdit.MenuManager = Me.ToolBarManager
        Me.NoteEdit.Name = "NoteEdit"
        Me.NoteEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NoteEdit.Properties.MaxLength = 50
        Me.NoteEdit.Size = New System.Drawing.Size(215, 20)
        Me.NoteEdit.TabIndex = 602
        '
        'FooterLabel
        '
        Me.FooterLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.FooterLabel.Appearance.Options.UseForeColor = True
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FooterLabel.Location = New System.Drawing.Point(5, 275)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(53, 13)
        Me.FooterLabel.TabIndex = 603
        Me.FooterLabel.Text = CallerVerifier.GetString2(-1142038324)
        '
        'SettingsForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 492)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142445914)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SettingsForm8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تنطیمات"
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.AdvancedPage.ResumeLayout(False)
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralGroup.ResumeLayout(False)
        Me.GeneralGroup.PerformLayout()
        CType(Me.CountSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlagCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SilentCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisplayGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DisplayGroup.ResumeLayout(False)
        Me.DisplayGroup.PerformLayout()
        CType(Me.AutoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeLookup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ColorsGroup.ResumeLayout(False)
        Me.ColorsGroup.PerformLayout()
        CType(Me.SummaryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeZoneGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TimeZoneGroup.ResumeLayout(False)
        Me.TimeZoneGroup.PerformLayout()
        CType(Me.ShadowColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HighlightColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForeColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccentColorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LanguageGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LanguageGroup.ResumeLayout(False)
        Me.LanguageGroup.PerformLayout()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeZoneLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvancedGroup.ResumeLayout(False)
        Me.AdvancedGroup.PerformLayout()
        CType(Me.ThemeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LanguageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralPage.ResumeLayout(False)
        Me.GeneralPage.PerformLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralGroup2.ResumeLayout(False)
        Me.GeneralGroup2.PerformLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeoutEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WidthEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeightEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepthEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScaleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffsetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpacityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EffectsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EffectsGroup.ResumeLayout(False)
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
