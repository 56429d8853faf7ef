Partial Public NotInheritable Class OptionsForm3
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.MenuBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.FileMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ResetItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CancelItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SettingsTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ExportCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FontLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogCountLabel = New System.Windows.Forms.Label()
        Me.RetrySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.VerboseCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.WarningColor = New DevExpress.XtraEditors.ColorEdit()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.ErrorLabel = New System.Windows.Forms.Label()
        Me.ErrorColor = New DevExpress.XtraEditors.ColorEdit()
        Me.InfoColor = New DevExpress.XtraEditors.ColorEdit()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.ClearLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThemeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThemeLabel = New System.Windows.Forms.Label()
        Me.ThemeSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ThemeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShadowColor = New DevExpress.XtraEditors.ColorEdit()
        Me.ShadowLabel = New System.Windows.Forms.Label()
        Me.BorderLabel = New System.Windows.Forms.Label()
        Me.BorderColor = New DevExpress.XtraEditors.ColorEdit()
        Me.HighlightColor = New DevExpress.XtraEditors.ColorEdit()
        Me.HighlightLabel = New System.Windows.Forms.Label()
        Me.ResetColorsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PreviewLabel = New System.Windows.Forms.Label()
        Me.PreviewSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.PreviewCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewColor = New DevExpress.XtraEditors.ColorEdit()
        Me.PreviewCaption = New System.Windows.Forms.Label()
        Me.PreviewHint = New System.Windows.Forms.Label()
        Me.HoverColor = New DevExpress.XtraEditors.ColorEdit()
        Me.PressedColor = New DevExpress.XtraEditors.ColorEdit()
        Me.PressedLabel = New System.Windows.Forms.Label()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OpacityLabel = New System.Windows.Forms.Label()
        Me.OpacitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ShowGridCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AccentColor = New DevExpress.XtraEditors.ColorEdit()
        Me.TextLabel = New System.Windows.Forms.Label()
        Me.AccentLabel = New System.Windows.Forms.Label()
        Me.TextColor = New DevExpress.XtraEditors.ColorEdit()
        Me.BackColor = New DevExpress.XtraEditors.ColorEdit()
        Me.BackLabel = New System.Windows.Forms.Label()
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UserNameText = New DevExpress.XtraEditors.TextEdit()
        Me.UserNameLabel = New System.Windows.Forms.Label()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PasswordText = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerText = New DevExpress.XtraEditors.TextEdit()
        Me.ServerLabel = New System.Windows.Forms.Label()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PortText = New DevExpress.XtraEditors.TextEdit()
        Me.PortLabel = New System.Windows.Forms.Label()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ColorGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ColorCaptionLabel = New System.Windows.Forms.Label()
        Me.ThemeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleText = New DevExpress.XtraEditors.TextEdit()
        Me.TitleCaption = New DevExpress.XtraEditors.LabelControl()
        Me.PathText = New DevExpress.XtraEditors.TextEdit()
        Me.PathCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FontTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GetGroupMain = New DevExpress.XtraEditors.GroupControl()
        Me.SetCheckOption = New DevExpress.XtraEditors.CheckEdit()
        Me.GetLabelTitle = New DevExpress.XtraEditors.LabelControl()
        Me.GetComboMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GetTextServer = New DevExpress.XtraEditors.TextEdit()
        Me.SetLabelServer = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextPort = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabelPort = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextUser = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextPassword = New DevExpress.XtraEditors.TextEdit()
        Me.GetLabelUser = New DevExpress.XtraEditors.LabelControl()
        Me.SetLabelPassword = New DevExpress.XtraEditors.LabelControl()
        Me.GetLabelPath = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextPath = New DevExpress.XtraEditors.TextEdit()
        Me.GetGroupColors = New DevExpress.XtraEditors.GroupControl()
        Me.GetLabelColor = New System.Windows.Forms.Label()
        Me.GetSpinWidth = New DevExpress.XtraEditors.SpinEdit()
        Me.GetLabelWidth = New System.Windows.Forms.Label()
        Me.GetSpinHeight = New DevExpress.XtraEditors.SpinEdit()
        CType(Me.MenuBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        CType(Me.FontLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogGroup.SuspendLayout()
        CType(Me.RetrySpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VerboseCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThemeGroup.SuspendLayout()
        CType(Me.ThemeSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShadowColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HighlightColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PreviewGroup.SuspendLayout()
        CType(Me.PreviewSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreviewColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HoverColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PressedColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ServerGroup.SuspendLayout()
        CType(Me.OpacitySpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowGridCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccentColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackColor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.UserNameText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ColorGroup.SuspendLayout()
        CType(Me.ThemeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FontTab.SuspendLayout()
        CType(Me.GetGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroupMain.SuspendLayout()
        CType(Me.SetCheckOption.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetComboMode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetTextPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGroupColors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroupColors.SuspendLayout()
        CType(Me.GetSpinWidth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSpinHeight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuBarManager
        '
        Me.MenuBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondaryBar, Me.StatusBar})
        Me.MenuBarManager.DockControls.Add(Me.TopDock)
        Me.MenuBarManager.DockControls.Add(Me.BottomDock)
        Me.MenuBarManager.DockControls.Add(Me.LeftDock)
        Me.MenuBarManager.DockControls.Add(Me.RightDock)
        Me.MenuBarManager.Form = Me
        Me.MenuBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.CancelItem, Me.FileMenu, Me.ResetItem})
        Me.MenuBarManager.MainMenu = Me.SecondaryBar
        Me.MenuBarManager.MaxItemId = 4
        Me.MenuBarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144329550)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 1
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.Text = CallerVerifier.GetString2(-1144329550)
        Me.MainBar.Visible = False
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 0
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileMenu)})
        Me.SecondaryBar.OptionsBar.MultiLine = True
        Me.SecondaryBar.OptionsBar.UseWholeRow = True
        Me.SecondaryBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'FileMenu
        '
        Me.FileMenu.Caption = CallerVerifier.GetString2(-1143997986)
        Me.FileMenu.Id = 2
        Me.FileMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ResetItem)})
        Me.FileMenu.Name = CallerVerifier.GetString2(-1144023530)
        '
        'ResetItem
        '
        Me.ResetItem.Caption = CallerVerifier.GetString2(-1142048767)
        Me.ResetItem.Id = 3
        Me.ResetItem.Name = CallerVerifier.GetString2(-1144024000)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CancelItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.SaveItem.Glyph = ImageResources.BitmapResource011()
        Me.SaveItem.Id = 0
        Me.SaveItem.Name = CallerVerifier.GetString2(-1144685200)
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CancelItem
        '
        Me.CancelItem.Caption = CallerVerifier.GetString2(-1144130321)
        Me.CancelItem.Glyph = ImageResources.BitmapResource083()
        Me.CancelItem.Id = 1
        Me.CancelItem.Name = CallerVerifier.GetString2(-1142051072)
        Me.CancelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(862, 51)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 550)
        Me.BottomDock.Size = New System.Drawing.Size(862, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 51)
        Me.LeftDock.Size = New System.Drawing.Size(0, 499)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(862, 51)
        Me.RightDock.Size = New System.Drawing.Size(0, 499)
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsTabs.Location = New System.Drawing.Point(0, 51)
        Me.SettingsTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.SettingsTabs.SelectedTabPage = Me.GeneralTab
        Me.SettingsTabs.Size = New System.Drawing.Size(862, 499)
        Me.SettingsTabs.TabIndex = 4
        Me.SettingsTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTab, Me.FontTab})
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.GetGroupColors)
        Me.GeneralTab.Controls.Add(Me.ExportCaption)
        Me.GeneralTab.Controls.Add(Me.FontLookup)
        Me.GeneralTab.Controls.Add(Me.LogGroup)
        Me.GeneralTab.Controls.Add(Me.ClearLogButton)
        Me.GeneralTab.Controls.Add(Me.ThemeGroup)
        Me.GeneralTab.Controls.Add(Me.ResetColorsButton)
        Me.GeneralTab.Controls.Add(Me.PreviewGroup)
        Me.GeneralTab.Controls.Add(Me.ExportButton)
        Me.GeneralTab.Controls.Add(Me.ServerGroup)
        Me.GeneralTab.Controls.Add(Me.PathGroup)
        Me.GeneralTab.Controls.Add(Me.BrowseButton)
        Me.GeneralTab.Controls.Add(Me.ColorGroup)
        Me.GeneralTab.Name = CallerVerifier.GetString2(-1144002103)
        Me.GeneralTab.Size = New System.Drawing.Size(856, 471)
        Me.GeneralTab.Text = CallerVerifier.GetString2(-1142272503)
        '
        'ExportCaption
        '
        Me.ExportCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExportCaption.Location = New System.Drawing.Point(18, 98)
        Me.ExportCaption.Name = CallerVerifier.GetString2(-1144232473)
        Me.ExportCaption.Size = New System.Drawing.Size(107, 13)
        Me.ExportCaption.TabIndex = 325
        Me.ExportCaption.Text = CallerVerifier.GetString2(-1144216926)
        '
        'FontLookup
        '
        Me.FontLookup.Location = New System.Drawing.Point(17, 117)
        Me.FontLookup.MenuManager = Me.MenuBarManager
        Me.FontLookup.Name = CallerVerifier.GetString2(-1144511753)
        Me.FontLookup.Properties.BestFitRowCount = 100
        Me.FontLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FontLookup.Properties.DropDownRows = 10
        Me.FontLookup.Properties.NullText = String.Empty
        Me.FontLookup.Properties.ValidateOnEnterKey = True
        Me.FontLookup.Size = New System.Drawing.Size(241, 20)
        Me.FontLookup.TabIndex = 324
        '
        'LogGroup
        '
        Me.LogGroup.Controls.Add(Me.LogCountLabel)
        Me.LogGroup.Controls.Add(Me.RetrySpin)
        Me.LogGroup.Controls.Add(Me.VerboseCheck)
        Me.LogGroup.Controls.Add(Me.WarningColor)
        Me.LogGroup.Controls.Add(Me.WarningLabel)
        Me.LogGroup.Controls.Add(Me.ErrorLabel)
        Me.LogGroup.Controls.Add(Me.ErrorColor)
        Me.LogGroup.Controls.Add(Me.InfoColor)
        Me.LogGroup.Controls.Add(Me.InfoLabel)
        Me.LogGroup.Location = New System.Drawing.Point(564, 163)
        Me.LogGroup.Name = CallerVerifier.GetString2(-1144249046)
        Me.LogGroup.Size = New System.Drawing.Size(253, 154)
        Me.LogGroup.TabIndex = 323
        Me.LogGroup.Text = CallerVerifier.GetString2(-1143492238)
        '
        'LogCountLabel
        '
        Me.LogCountLabel.AutoSize = True
        Me.LogCountLabel.Location = New System.Drawing.Point(3, 52)
        Me.LogCountLabel.Name = CallerVerifier.GetString2(-1144937320)
        Me.LogCountLabel.Size = New System.Drawing.Size(128, 13)
        Me.LogCountLabel.TabIndex = 281
        Me.LogCountLabel.Text = CallerVerifier.GetString2(-1144288929)
        '
        'RetrySpin
        '
        Me.RetrySpin.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.RetrySpin.Location = New System.Drawing.Point(200, 49)
        Me.RetrySpin.MenuManager = Me.MenuBarManager
        Me.RetrySpin.Name = CallerVerifier.GetString2(-1142272010)
        Me.RetrySpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RetrySpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.RetrySpin.Size = New System.Drawing.Size(44, 20)
        Me.RetrySpin.TabIndex = 282
        '
        'VerboseCheck
        '
        Me.VerboseCheck.Location = New System.Drawing.Point(198, 24)
        Me.VerboseCheck.MenuManager = Me.MenuBarManager
        Me.VerboseCheck.Name = CallerVerifier.GetString2(-1142272036)
        Me.VerboseCheck.Properties.Caption = CallerVerifier.GetString2(-1144288903)
        Me.VerboseCheck.Size = New System.Drawing.Size(46, 19)
        Me.VerboseCheck.TabIndex = 288
        '
        'WarningColor
        '
        Me.WarningColor.EditValue = System.Drawing.Color.Transparent
        Me.WarningColor.Location = New System.Drawing.Point(131, 75)
        Me.WarningColor.Name = CallerVerifier.GetString2(-1142272090)
        Me.WarningColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.WarningColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.WarningColor.Size = New System.Drawing.Size(113, 18)
        Me.WarningColor.TabIndex = 294
        '
        'WarningLabel
        '
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.Location = New System.Drawing.Point(3, 101)
        Me.WarningLabel.Name = CallerVerifier.GetString2(-1143404243)
        Me.WarningLabel.Size = New System.Drawing.Size(94, 13)
        Me.WarningLabel.TabIndex = 291
        Me.WarningLabel.Text = CallerVerifier.GetString2(-1144288885)
        '
        'ErrorLabel
        '
        Me.ErrorLabel.AutoSize = True
        Me.ErrorLabel.Location = New System.Drawing.Point(3, 77)
        Me.ErrorLabel.Name = CallerVerifier.GetString2(-1143190791)
        Me.ErrorLabel.Size = New System.Drawing.Size(119, 13)
        Me.ErrorLabel.TabIndex = 295
        Me.ErrorLabel.Text = CallerVerifier.GetString2(-1144289248)
        '
        'ErrorColor
        '
        Me.ErrorColor.EditValue = System.Drawing.Color.Transparent
        Me.ErrorColor.Location = New System.Drawing.Point(104, 99)
        Me.ErrorColor.Name = CallerVerifier.GetString2(-1142272125)
        Me.ErrorColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ErrorColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ErrorColor.Size = New System.Drawing.Size(140, 18)
        Me.ErrorColor.TabIndex = 290
        '
        'InfoColor
        '
        Me.InfoColor.EditValue = System.Drawing.Color.Transparent
        Me.InfoColor.Location = New System.Drawing.Point(104, 123)
        Me.InfoColor.Name = CallerVerifier.GetString2(-1142272152)
        Me.InfoColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.InfoColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.InfoColor.Size = New System.Drawing.Size(140, 18)
        Me.InfoColor.TabIndex = 292
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSize = True
        Me.InfoLabel.Location = New System.Drawing.Point(3, 125)
        Me.InfoLabel.Name = CallerVerifier.GetString2(-1144289194)
        Me.InfoLabel.Size = New System.Drawing.Size(94, 13)
        Me.InfoLabel.TabIndex = 293
        Me.InfoLabel.Text = CallerVerifier.GetString2(-1144288784)
        '
        'ClearLogButton
        '
        Me.ClearLogButton.Image = ImageResources.GetBitmap410()
        Me.ClearLogButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ClearLogButton.Location = New System.Drawing.Point(823, 288)
        Me.ClearLogButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.ClearLogButton.Size = New System.Drawing.Size(25, 20)
        Me.ClearLogButton.TabIndex = 322
        Me.ClearLogButton.TabStop = False
        Me.ClearLogButton.Text = CallerVerifier.GetString2(-1144061177)
        '
        'ThemeGroup
        '
        Me.ThemeGroup.Controls.Add(Me.ThemeLabel)
        Me.ThemeGroup.Controls.Add(Me.ThemeSpin)
        Me.ThemeGroup.Controls.Add(Me.ThemeCheck)
        Me.ThemeGroup.Controls.Add(Me.ShadowColor)
        Me.ThemeGroup.Controls.Add(Me.ShadowLabel)
        Me.ThemeGroup.Controls.Add(Me.BorderLabel)
        Me.ThemeGroup.Controls.Add(Me.BorderColor)
        Me.ThemeGroup.Controls.Add(Me.HighlightColor)
        Me.ThemeGroup.Controls.Add(Me.HighlightLabel)
        Me.ThemeGroup.Location = New System.Drawing.Point(564, 3)
        Me.ThemeGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.ThemeGroup.Size = New System.Drawing.Size(253, 154)
        Me.ThemeGroup.TabIndex = 321
        Me.ThemeGroup.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))
        '
        'ThemeLabel
        '
        Me.ThemeLabel.AutoSize = True
        Me.ThemeLabel.Location = New System.Drawing.Point(3, 52)
        Me.ThemeLabel.Name = CallerVerifier.GetString2(-1144328126)
        Me.ThemeLabel.Size = New System.Drawing.Size(128, 13)
        Me.ThemeLabel.TabIndex = 281
        Me.ThemeLabel.Text = CallerVerifier.GetString2(-1144288929)
        '
        'ThemeSpin
        '
        Me.ThemeSpin.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.ThemeSpin.Location = New System.Drawing.Point(200, 49)
        Me.ThemeSpin.MenuManager = Me.MenuBarManager
        Me.ThemeSpin.Name = CallerVerifier.GetString2(-1142272140)
        Me.ThemeSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ThemeSpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.ThemeSpin.Size = New System.Drawing.Size(44, 20)
        Me.ThemeSpin.TabIndex = 282
        '
        'ThemeCheck
        '
        Me.ThemeCheck.Location = New System.Drawing.Point(198, 24)
        Me.ThemeCheck.MenuManager = Me.MenuBarManager
        Me.ThemeCheck.Name = CallerVerifier.GetString2(-1142272163)
        Me.ThemeCheck.Properties.Caption = CallerVerifier.GetString2(-1144288903)
        Me.ThemeCheck.Size = New System.Drawing.Size(46, 19)
        Me.ThemeCheck.TabIndex = 288
        '
        'ShadowColor
        '
        Me.ShadowColor.EditValue = System.Drawing.Color.Transparent
        Me.ShadowColor.Location = New System.Drawing.Point(131, 75)
        Me.ShadowColor.Name = CallerVerifier.GetString2(-1142272222)
        Me.ShadowColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ShadowColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ShadowColor.Size = New System.Drawing.Size(113, 18)
        Me.ShadowColor.TabIndex = 294
        '
        'ShadowLabel
        '
        Me.ShadowLabel.AutoSize = True
        Me.ShadowLabel.Location = New System.Drawing.Point(3, 101)
        Me.ShadowLabel.Name = CallerVerifier.GetString2(-1144327793)
        Me.ShadowLabel.Size = New System.Drawing.Size(94, 13)
        Me.ShadowLabel.TabIndex = 291
        Me.ShadowLabel.Text = CallerVerifier.GetString2(-1144288885)
        '
        'BorderLabel
        '
        Me.BorderLabel.AutoSize = True
        Me.BorderLabel.Location = New System.Drawing.Point(3, 77)
        Me.BorderLabel.Name = CallerVerifier.GetString2(-1143404101)
        Me.BorderLabel.Size = New System.Drawing.Size(119, 13)
        Me.BorderLabel.TabIndex = 295
        Me.BorderLabel.Text = CallerVerifier.GetString2(-1144289248)
        '
        'BorderColor
        '
        Me.BorderColor.EditValue = System.Drawing.Color.Transparent
        Me.BorderColor.Location = New System.Drawing.Point(104, 99)
        Me.BorderColor.Name = CallerVerifier.GetString2(-1142272246)
        Me.BorderColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BorderColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BorderColor.Size = New System.Drawing.Size(140, 18)
        Me.BorderColor.TabIndex = 290
        '
        'HighlightColor
        '
        Me.HighlightColor.EditValue = System.Drawing.Color.Transparent
        Me.HighlightColor.Location = New System.Drawing.Point(104, 123)
        Me.HighlightColor.Name = CallerVerifier.GetString2(-1142272238)
        Me.HighlightColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HighlightColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HighlightColor.Size = New System.Drawing.Size(140, 18)
        Me.HighlightColor.TabIndex = 292
        '
        'HighlightLabel
        '
        Me.HighlightLabel.AutoSize = True
        Me.HighlightLabel.Location = New System.Drawing.Point(3, 125)
        Me.HighlightLabel.Name = CallerVerifier.GetString2(-1143404163)
        Me.HighlightLabel.Size = New System.Drawing.Size(94, 13)
        Me.HighlightLabel.TabIndex = 293
        Me.HighlightLabel.Text = CallerVerifier.GetString2(-1144288784)
        '
        'ResetColorsButton
        '
        Me.ResetColorsButton.Image = ImageResources.GetBitmap410()
        Me.ResetColorsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ResetColorsButton.Location = New System.Drawing.Point(823, 128)
        Me.ResetColorsButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.ResetColorsButton.Size = New System.Drawing.Size(25, 20)
        Me.ResetColorsButton.TabIndex = 320
        Me.ResetColorsButton.TabStop = False
        Me.ResetColorsButton.Text = CallerVerifier.GetString2(-1144060657)
        '
        'PreviewGroup
        '
        Me.PreviewGroup.Controls.Add(Me.PreviewLabel)
        Me.PreviewGroup.Controls.Add(Me.PreviewSpin)
        Me.PreviewGroup.Controls.Add(Me.PreviewCheck)
        Me.PreviewGroup.Controls.Add(Me.PreviewColor)
        Me.PreviewGroup.Controls.Add(Me.PreviewCaption)
        Me.PreviewGroup.Controls.Add(Me.PreviewHint)
        Me.PreviewGroup.Controls.Add(Me.HoverColor)
        Me.PreviewGroup.Controls.Add(Me.PressedColor)
        Me.PreviewGroup.Controls.Add(Me.PressedLabel)
        Me.PreviewGroup.Location = New System.Drawing.Point(274, 163)
        Me.PreviewGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.PreviewGroup.Size = New System.Drawing.Size(253, 154)
        Me.PreviewGroup.TabIndex = 319
        Me.PreviewGroup.Text = CallerVerifier.GetString2(-1144271535)
        '
        'PreviewLabel
        '
        Me.PreviewLabel.AutoSize = True
        Me.PreviewLabel.Location = New System.Drawing.Point(3, 52)
        Me.PreviewLabel.Name = CallerVerifier.GetString2(-1144327460)
        Me.PreviewLabel.Size = New System.Drawing.Size(128, 13)
        Me.PreviewLabel.TabIndex = 281
        Me.PreviewLabel.Text = CallerVerifier.GetString2(-1144288929)
        '
        'PreviewSpin
        '
        Me.PreviewSpin.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.PreviewSpin.Location = New System.Drawing.Point(200, 49)
        Me.PreviewSpin.MenuManager = Me.MenuBarManager
        Me.PreviewSpin.Name = CallerVerifier.GetString2(-1142271751)
        Me.PreviewSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.PreviewSpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.PreviewSpin.Size = New System.Drawing.Size(44, 20)
        Me.PreviewSpin.TabIndex = 282
        '
        'PreviewCheck
        '
        Me.PreviewCheck.Location = New System.Drawing.Point(198, 24)
        Me.PreviewCheck.MenuManager = Me.MenuBarManager
        Me.PreviewCheck.Name = CallerVerifier.GetString2(-1142271801)
        Me.PreviewCheck.Properties.Caption = CallerVerifier.GetString2(-1144288903)
        Me.PreviewCheck.Size = New System.Drawing.Size(46, 19)
        Me.PreviewCheck.TabIndex = 288
        '
        'PreviewColor
        '
        Me.PreviewColor.EditValue = System.Drawing.Color.Transparent
        Me.PreviewColor.Location = New System.Drawing.Point(131, 75)
        Me.PreviewColor.Name = CallerVerifier.GetString2(-1142271831)
        Me.PreviewColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PreviewColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PreviewColor.Size = New System.Drawing.Size(113, 18)
        Me.PreviewColor.TabIndex = 294
        '
        'PreviewCaption
        '
        Me.PreviewCaption.AutoSize = True
        Me.PreviewCaption.Location = New System.Drawing.Point(3, 101)
        Me.PreviewCaption.Name = CallerVerifier.GetString2(-1144204868)
        Me.PreviewCaption.Size = New System.Drawing.Size(94, 13)
        Me.PreviewCaption.TabIndex = 291
        Me.PreviewCaption.Text = CallerVerifier.GetString2(-1144288885)
        '
        'PreviewHint
        '
        Me.PreviewHint.AutoSize = True
        Me.PreviewHint.Location = New System.Drawing.Point(3, 77)
        Me.PreviewHint.Name = CallerVerifier.GetString2(-1144327873)
        Me.PreviewHint.Size = New System.Drawing.Size(119, 13)
        Me.PreviewHint.TabIndex = 295
        Me.PreviewHint.Text = CallerVerifier.GetString2(-1144289248)
        '
        'HoverColor
        '
        Me.HoverColor.EditValue = System.Drawing.Color.Transparent
        Me.HoverColor.Location = New System.Drawing.Point(104, 99)
        Me.HoverColor.Name = CallerVerifier.GetString2(-1142271818)
        Me.HoverColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HoverColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HoverColor.Size = New System.Drawing.Size(140, 18)
        Me.HoverColor.TabIndex = 290
        '
        'PressedColor
        '
        Me.PressedColor.EditValue = System.Drawing.Color.Transparent
        Me.PressedColor.Location = New System.Drawing.Point(104, 123)
        Me.PressedColor.Name = CallerVerifier.GetString2(-1142271853)
        Me.PressedColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PressedColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PressedColor.Size = New System.Drawing.Size(140, 18)
        Me.PressedColor.TabIndex = 292
        '
        'PressedLabel
        '
        Me.PressedLabel.AutoSize = True
        Me.PressedLabel.Location = New System.Drawing.Point(3, 125)
        Me.PressedLabel.Name = CallerVerifier.GetString2(-1144327817)
        Me.PressedLabel.Size = New System.Drawing.Size(94, 13)
        Me.PressedLabel.TabIndex = 293
        Me.PressedLabel.Text = CallerVerifier.GetString2(-1144288784)
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.GetBitmap410()
        Me.ExportButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ExportButton.Location = New System.Drawing.Point(533, 288)
        Me.ExportButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.ExportButton.Size = New System.Drawing.Size(25, 20)
        Me.ExportButton.TabIndex = 318
        Me.ExportButton.TabStop = False
        Me.ExportButton.Text = CallerVerifier.GetString2(-1144060421)
        '
        'ServerGroup
        '
        Me.ServerGroup.Controls.Add(Me.OpacityLabel)
        Me.ServerGroup.Controls.Add(Me.OpacitySpin)
        Me.ServerGroup.Controls.Add(Me.ShowGridCheck)
        Me.ServerGroup.Controls.Add(Me.AccentColor)
        Me.ServerGroup.Controls.Add(Me.TextLabel)
        Me.ServerGroup.Controls.Add(Me.AccentLabel)
        Me.ServerGroup.Controls.Add(Me.TextColor)
        Me.ServerGroup.Controls.Add(Me.BackColor)
        Me.ServerGroup.Controls.Add(Me.BackLabel)
        Me.ServerGroup.Location = New System.Drawing.Point(274, 3)
        Me.ServerGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.ServerGroup.Size = New System.Drawing.Size(253, 154)
        Me.ServerGroup.TabIndex = 317
        Me.ServerGroup.Text = CallerVerifier.GetString2(-1144046671)
        '
        'OpacityLabel
        '
        Me.OpacityLabel.AutoSize = True
        Me.OpacityLabel.Location = New System.Drawing.Point(3, 52)
        Me.OpacityLabel.Name = CallerVerifier.GetString2(-1142058173)
        Me.OpacityLabel.Size = New System.Drawing.Size(128, 13)
        Me.OpacityLabel.TabIndex = 281
        Me.OpacityLabel.Text = CallerVerifier.GetString2(-1144288929)
        '
        'OpacitySpin
        '
        Me.OpacitySpin.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.OpacitySpin.Location = New System.Drawing.Point(200, 49)
        Me.OpacitySpin.MenuManager = Me.MenuBarManager
        Me.OpacitySpin.Name = CallerVerifier.GetString2(-1142271873)
        Me.OpacitySpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OpacitySpin.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.OpacitySpin.Size = New System.Drawing.Size(44, 20)
        Me.OpacitySpin.TabIndex = 282
        '
        'ShowGridCheck
        '
        Me.ShowGridCheck.Location = New System.Drawing.Point(198, 24)
        Me.ShowGridCheck.MenuManager = Me.MenuBarManager
        Me.ShowGridCheck.Name = CallerVerifier.GetString2(-1142271931)
        Me.ShowGridCheck.Properties.Caption = CallerVerifier.GetString2(-1144288903)
        Me.ShowGridCheck.Size = New System.Drawing.Size(46, 19)
        Me.ShowGridCheck.TabIndex = 288
        '
        'AccentColor
        '
        Me.AccentColor.EditValue = System.Drawing.Color.Transparent
        Me.AccentColor.Location = New System.Drawing.Point(131, 75)
        Me.AccentColor.Name = CallerVerifier.GetString2(-1142271953)
        Me.AccentColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.AccentColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AccentColor.Size = New System.Drawing.Size(113, 18)
        Me.AccentColor.TabIndex = 294
        '
        'TextLabel
        '
        Me.TextLabel.AutoSize = True
        Me.TextLabel.Location = New System.Drawing.Point(3, 101)
        Me.TextLabel.Name = CallerVerifier.GetString2(-1142058127)
        Me.TextLabel.Size = New System.Drawing.Size(94, 13)
        Me.TextLabel.TabIndex = 291
        Me.TextLabel.Text = CallerVerifier.GetString2(-1144288885)
        '
        'AccentLabel
        '
        Me.AccentLabel.AutoSize = True
        Me.AccentLabel.Location = New System.Drawing.Point(3, 77)
        Me.AccentLabel.Name = CallerVerifier.GetString2(-1142058091)
        Me.AccentLabel.Size = New System.Drawing.Size(119, 13)
        Me.AccentLabel.TabIndex = 295
        Me.AccentLabel.Text = CallerVerifier.GetString2(-1144289248)
        '
        'TextColor
        '
        Me.TextColor.EditValue = System.Drawing.Color.Transparent
        Me.TextColor.Location = New System.Drawing.Point(104, 99)
        Me.TextColor.Name = CallerVerifier.GetString2(-1142271948)
        Me.TextColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TextColor.Size = New System.Drawing.Size(140, 18)
        Me.TextColor.TabIndex = 290
        '
        'BackColor
        '
        Me.BackColor.EditValue = System.Drawing.Color.Transparent
        Me.BackColor.Location = New System.Drawing.Point(104, 123)
        Me.BackColor.Name = CallerVerifier.GetString2(-1142271983)
        Me.BackColor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BackColor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BackColor.Size = New System.Drawing.Size(140, 18)
        Me.BackColor.TabIndex = 292
        '
        'BackLabel
        '
        Me.BackLabel.AutoSize = True
        Me.BackLabel.Location = New System.Drawing.Point(3, 125)
        Me.BackLabel.Name = CallerVerifier.GetString2(-1142058137)
        Me.BackLabel.Size = New System.Drawing.Size(94, 13)
        Me.BackLabel.TabIndex = 293
        Me.BackLabel.Text = CallerVerifier.GetString2(-1144288784)
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.OkButton)
        Me.PathGroup.Controls.Add(Me.UserNameText)
        Me.PathGroup.Controls.Add(Me.UserNameLabel)
        Me.PathGroup.Controls.Add(Me.CloseButton)
        Me.PathGroup.Controls.Add(Me.PasswordText)
        Me.PathGroup.Controls.Add(Me.PasswordLabel)
        Me.PathGroup.Controls.Add(Me.ApplyButton)
        Me.PathGroup.Controls.Add(Me.ServerText)
        Me.PathGroup.Controls.Add(Me.ServerLabel)
        Me.PathGroup.Controls.Add(Me.HelpButton)
        Me.PathGroup.Controls.Add(Me.PortText)
        Me.PathGroup.Controls.Add(Me.PortLabel)
        Me.PathGroup.Location = New System.Drawing.Point(3, 323)
        Me.PathGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.PathGroup.Size = New System.Drawing.Size(411, 142)
        Me.PathGroup.TabIndex = 316
        Me.PathGroup.Text = CallerVerifier.GetString2(-1142271491)
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(377, 111)
        Me.OkButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.OkButton.Size = New System.Drawing.Size(23, 19)
        Me.OkButton.TabIndex = 312
        Me.OkButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'UserNameText
        '
        Me.UserNameText.AllowDrop = True
        Me.UserNameText.Location = New System.Drawing.Point(87, 111)
        Me.UserNameText.Name = CallerVerifier.GetString2(-1142271548)
        Me.UserNameText.Size = New System.Drawing.Size(290, 20)
        Me.UserNameText.TabIndex = 311
        '
        'UserNameLabel
        '
        Me.UserNameLabel.AutoSize = True
        Me.UserNameLabel.Location = New System.Drawing.Point(11, 114)
        Me.UserNameLabel.Name = CallerVerifier.GetString2(-1144327548)
        Me.UserNameLabel.Size = New System.Drawing.Size(71, 13)
        Me.UserNameLabel.TabIndex = 310
        Me.UserNameLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(377, 85)
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.CloseButton.Size = New System.Drawing.Size(23, 19)
        Me.CloseButton.TabIndex = 309
        Me.CloseButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'PasswordText
        '
        Me.PasswordText.AllowDrop = True
        Me.PasswordText.Location = New System.Drawing.Point(87, 85)
        Me.PasswordText.Name = CallerVerifier.GetString2(-1142271576)
        Me.PasswordText.Size = New System.Drawing.Size(290, 20)
        Me.PasswordText.TabIndex = 308
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(11, 88)
        Me.PasswordLabel.Name = CallerVerifier.GetString2(-1144059376)
        Me.PasswordLabel.Size = New System.Drawing.Size(57, 13)
        Me.PasswordLabel.TabIndex = 307
        Me.PasswordLabel.Text = CallerVerifier.GetString2(-1143492238)
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(377, 59)
        Me.ApplyButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.ApplyButton.Size = New System.Drawing.Size(23, 19)
        Me.ApplyButton.TabIndex = 306
        Me.ApplyButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'ServerText
        '
        Me.ServerText.AllowDrop = True
        Me.ServerText.Location = New System.Drawing.Point(87, 59)
        Me.ServerText.Name = CallerVerifier.GetString2(-1142271567)
        Me.ServerText.Size = New System.Drawing.Size(290, 20)
        Me.ServerText.TabIndex = 305
        '
        'ServerLabel
        '
        Me.ServerLabel.AutoSize = True
        Me.ServerLabel.Location = New System.Drawing.Point(11, 62)
        Me.ServerLabel.Name = CallerVerifier.GetString2(-1144058882)
        Me.ServerLabel.Size = New System.Drawing.Size(39, 13)
        Me.ServerLabel.TabIndex = 304
        Me.ServerLabel.Text = CallerVerifier.GetString2(-1144271535)
        '
        'HelpButton
        '
        Me.HelpButton.Location = New System.Drawing.Point(377, 33)
        Me.HelpButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.HelpButton.Size = New System.Drawing.Size(23, 19)
        Me.HelpButton.TabIndex = 303
        Me.HelpButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'PortText
        '
        Me.PortText.AllowDrop = True
        Me.PortText.Location = New System.Drawing.Point(87, 33)
        Me.PortText.Name = CallerVerifier.GetString2(-1143055885)
        Me.PortText.Size = New System.Drawing.Size(290, 20)
        Me.PortText.TabIndex = 302
        '
        'PortLabel
        '
        Me.PortLabel.AutoSize = True
        Me.PortLabel.Location = New System.Drawing.Point(11, 36)
        Me.PortLabel.Name = CallerVerifier.GetString2(-1144931416)
        Me.PortLabel.Size = New System.Drawing.Size(47, 13)
        Me.PortLabel.TabIndex = 301
        Me.PortLabel.Text = CallerVerifier.GetString2(-1144046671)
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetBitmap410()
        Me.BrowseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BrowseButton.Location = New System.Drawing.Point(533, 128)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144230707)
        Me.BrowseButton.Size = New System.Drawing.Size(25, 20)
        Me.BrowseButton.TabIndex = 315
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1144230707)
        '
        'ColorGroup
        '
        Me.ColorGroup.Controls.Add(Me.ColorCaptionLabel)
        Me.ColorGroup.Controls.Add(Me.ThemeLookup)
        Me.ColorGroup.Controls.Add(Me.TitleText)
        Me.ColorGroup.Controls.Add(Me.TitleCaption)
        Me.ColorGroup.Controls.Add(Me.PathText)
        Me.ColorGroup.Controls.Add(Me.PathCaption)
        Me.ColorGroup.Location = New System.Drawing.Point(3, 3)
        Me.ColorGroup.Name = CallerVerifier.GetString2(-1143180077)
        Me.ColorGroup.Size = New System.Drawing.Size(265, 89)
        Me.ColorGroup.TabIndex = 314
        Me.ColorGroup.Text = CallerVerifier.GetString2(-1142271590)
        '
        'ColorCaptionLabel
        '
        Me.ColorCaptionLabel.AutoSize = True
        Me.ColorCaptionLabel.Location = New System.Drawing.Point(12, 63)
        Me.ColorCaptionLabel.Name = CallerVerifier.GetString2(-1142058085)
        Me.ColorCaptionLabel.Size = New System.Drawing.Size(97, 13)
        Me.ColorCaptionLabel.TabIndex = 301
        Me.ColorCaptionLabel.Text = CallerVerifier.GetString2(-1142049401)
        '
        'ThemeLookup
        '
        Me.ThemeLookup.Location = New System.Drawing.Point(113, 60)
        Me.ThemeLookup.Name = CallerVerifier.GetString2(-1142271673)
        Me.ThemeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThemeLookup.Properties.NullText = String.Empty
        Me.ThemeLookup.Size = New System.Drawing.Size(142, 20)
        Me.ThemeLookup.TabIndex = 300
        '
        'TitleText
        '
        Me.TitleText.EditValue = CallerVerifier.GetString2(-1144033585)
        Me.TitleText.Location = New System.Drawing.Point(211, 34)
        Me.TitleText.Name = CallerVerifier.GetString2(-1142271697)
        Me.TitleText.Properties.Appearance.Options.UseTextOptions = True
        Me.TitleText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TitleText.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.TitleText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TitleText.Size = New System.Drawing.Size(44, 20)
        Me.TitleText.TabIndex = 90
        '
        'TitleCaption
        '
        Me.TitleCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleCaption.Location = New System.Drawing.Point(178, 37)
        Me.TitleCaption.Name = CallerVerifier.GetString2(-1144248522)
        Me.TitleCaption.Size = New System.Drawing.Size(27, 13)
        Me.TitleCaption.TabIndex = 89
        Me.TitleCaption.Text = CallerVerifier.GetString2(-1144234822)
        '
        'PathText
        '
        Me.PathText.EditValue = CallerVerifier.GetString2(-1144186268)
        Me.PathText.Location = New System.Drawing.Point(124, 34)
        Me.PathText.Name = CallerVerifier.GetString2(-1142271682)
        Me.PathText.Properties.Appearance.Options.UseTextOptions = True
        Me.PathText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PathText.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.PathText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PathText.Size = New System.Drawing.Size(40, 20)
        Me.PathText.TabIndex = 88
        '
        'PathCaption
        '
        Me.PathCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathCaption.Location = New System.Drawing.Point(83, 37)
        Me.PathCaption.Name = CallerVerifier.GetString2(-1144247998)
        Me.PathCaption.Size = New System.Drawing.Size(35, 13)
        Me.PathCaption.TabIndex = 87
        Me.PathCaption.Text = CallerVerifier.GetString2(-1144234902)
        '
        'FontTab
        '
        Me.FontTab.Controls.Add(Me.GetGroupMain)
        Me.FontTab.Name = CallerVerifier.GetString2(-1144806793)
        Me.FontTab.Size = New System.Drawing.Size(856, 471)
        Me.FontTab.Text = CallerVerifier.GetString2(-1142271730)
        '
        'GetGroupMain
        '
        Me.GetGroupMain.Controls.Add(Me.SetCheckOption)
        Me.GetGroupMain.Controls.Add(Me.GetLabelTitle)
        Me.GetGroupMain.Controls.Add(Me.GetComboMode)
        Me.GetGroupMain.Controls.Add(Me.GetTextServer)
        Me.GetGroupMain.Controls.Add(Me.SetLabelServer)
        Me.GetGroupMain.Controls.Add(Me.GetTextPort)
        Me.GetGroupMain.Controls.Add(Me.GetLabelPort)
        Me.GetGroupMain.Controls.Add(Me.GetTextUser)
        Me.GetGroupMain.Controls.Add(Me.GetTextPassword)
        Me.GetGroupMain.Controls.Add(Me.GetLabelUser)
        Me.GetGroupMain.Controls.Add(Me.SetLabelPassword)
        Me.GetGroupMain.Controls.Add(Me.GetLabelPath)
        Me.GetGroupMain.Controls.Add(Me.GetTextPath)
        Me.GetGroupMain.Location = New System.Drawing.Point(3, 3)
        Me.GetGroupMain.Name = CallerVerifier.GetString2(-1143179854)
        Me.GetGroupMain.Size = New System.Drawing.Size(281, 223)
        Me.GetGroupMain.TabIndex = 305
        Me.GetGroupMain.Text = CallerVerifier.GetString2(-1142271718)
        '
        'SetCheckOption
        '
        Me.SetCheckOption.Location = New System.Drawing.Point(11, 190)
        Me.SetCheckOption.MenuManager = Me.MenuBarManager
        Me.SetCheckOption.Name = CallerVerifier.GetString2(-1144346716)
        Me.SetCheckOption.Properties.Caption = CallerVerifier.GetString2(-1142271245)
        Me.SetCheckOption.Size = New System.Drawing.Size(260, 19)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = CallerVerifier.GetString2(-1142271348)
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem10)
        Me.SetCheckOption.SuperTip = SuperToolTip9
        Me.SetCheckOption.TabIndex = 323
        '
        'GetLabelTitle
        '
        Me.GetLabelTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetLabelTitle.Location = New System.Drawing.Point(13, 167)
        Me.GetLabelTitle.Name = CallerVerifier.GetString2(-1144247554)
        Me.GetLabelTitle.Size = New System.Drawing.Size(119, 13)
        Me.GetLabelTitle.TabIndex = 322
        Me.GetLabelTitle.Text = CallerVerifier.GetString2(-1144346658)
        '
        'GetComboMode
        '
        Me.GetComboMode.Location = New System.Drawing.Point(140, 164)
        Me.GetComboMode.Name = CallerVerifier.GetString2(-1144346658)
        Me.GetComboMode.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetComboMode.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.GetComboMode.Size = New System.Drawing.Size(131, 20)
        Me.GetComboMode.TabIndex = 321
        '
        'GetTextServer
        '
        Me.GetTextServer.Location = New System.Drawing.Point(140, 138)
        Me.GetTextServer.MenuManager = Me.MenuBarManager
        Me.GetTextServer.Name = CallerVerifier.GetString2(-1144346679)
        Me.GetTextServer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextServer.Properties.MaxLength = 50
        Me.GetTextServer.Size = New System.Drawing.Size(131, 20)
        Me.GetTextServer.TabIndex = 305
        '
        'SetLabelServer
        '
        Me.SetLabelServer.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SetLabelServer.Location = New System.Drawing.Point(13, 141)
        Me.SetLabelServer.Name = CallerVerifier.GetString2(-1144247615)
        Me.SetLabelServer.Size = New System.Drawing.Size(54, 13)
        Me.SetLabelServer.TabIndex = 306
        Me.SetLabelServer.Text = CallerVerifier.GetString2(-1144346679)
        '
        'GetTextPort
        '
        Me.GetTextPort.Location = New System.Drawing.Point(140, 112)
        Me.GetTextPort.MenuManager = Me.MenuBarManager
        Me.GetTextPort.Name = CallerVerifier.GetString2(-1144346650)
        Me.GetTextPort.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextPort.Properties.MaxLength = 50
        Me.GetTextPort.Size = New System.Drawing.Size(131, 20)
        Me.GetTextPort.TabIndex = 303
        '
        'GetLabelPort
        '
        Me.GetLabelPort.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetLabelPort.Location = New System.Drawing.Point(13, 115)
        Me.GetLabelPort.Name = CallerVerifier.GetString2(-1144247685)
        Me.GetLabelPort.Size = New System.Drawing.Size(66, 13)
        Me.GetLabelPort.TabIndex = 304
        Me.GetLabelPort.Text = CallerVerifier.GetString2(-1144346650)
        '
        'GetTextUser
        '
        Me.GetTextUser.Location = New System.Drawing.Point(140, 34)
        Me.GetTextUser.MenuManager = Me.MenuBarManager
        Me.GetTextUser.Name = CallerVerifier.GetString2(-1144347073)
        Me.GetTextUser.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextUser.Properties.MaxLength = 50
        Me.GetTextUser.Size = New System.Drawing.Size(131, 20)
        Me.GetTextUser.TabIndex = 297
        '
        'GetTextPassword
        '
        Me.GetTextPassword.Location = New System.Drawing.Point(140, 86)
        Me.GetTextPassword.MenuManager = Me.MenuBarManager
        Me.GetTextPassword.Name = CallerVerifier.GetString2(-1144347117)
        Me.GetTextPassword.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextPassword.Properties.MaxLength = 50
        Me.GetTextPassword.Size = New System.Drawing.Size(131, 20)
        Me.GetTextPassword.TabIndex = 301
        '
        'GetLabelUser
        '
        Me.GetLabelUser.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetLabelUser.Location = New System.Drawing.Point(13, 37)
        Me.GetLabelUser.Name = CallerVerifier.GetString2(-1144230424)
        Me.GetLabelUser.Size = New System.Drawing.Size(47, 13)
        Me.GetLabelUser.TabIndex = 298
        Me.GetLabelUser.Text = CallerVerifier.GetString2(-1144347073)
        '
        'SetLabelPassword
        '
        Me.SetLabelPassword.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SetLabelPassword.Location = New System.Drawing.Point(13, 89)
        Me.SetLabelPassword.Name = CallerVerifier.GetString2(-1144230838)
        Me.SetLabelPassword.Size = New System.Drawing.Size(64, 13)
        Me.SetLabelPassword.TabIndex = 302
        Me.SetLabelPassword.Text = CallerVerifier.GetString2(-1144347117)
        '
        'GetLabelPath
        '
        Me.GetLabelPath.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GetLabelPath.Location = New System.Drawing.Point(13, 63)
        Me.GetLabelPath.Name = CallerVerifier.GetString2(-1144247664)
        Me.GetLabelPath.Size = New System.Drawing.Size(66, 13)
        Me.GetLabelPath.TabIndex = 300
        Me.GetLabelPath.Text = CallerVerifier.GetString2(-1144347128)
        '
        'GetTextPath
        '
        Me.GetTextPath.Location = New System.Drawing.Point(140, 60)
        Me.GetTextPath.MenuManager = Me.MenuBarManager
        Me.GetTextPath.Name = CallerVerifier.GetString2(-1144347128)
        Me.GetTextPath.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetTextPath.Properties.MaxLength = 50
        Me.GetTextPath.Size = New System.Drawing.Size(131, 20)
        Me.GetTextPath.TabIndex = 299
        '
        'GetGroupColors
        '
        Me.GetGroupColors.Controls.Add(Me.GetLabelWidth)
        Me.GetGroupColors.Controls.Add(Me.GetSpinHeight)
        Me.GetGroupColors.Controls.Add(Me.GetLabelColor)
        Me.GetGroupColors.Controls.Add(Me.GetSpinWidth)
        Me.GetGroupColors.Location = New System.Drawing.Point(3, 163)
        Me.GetGroupColors.Name = CallerVerifier.GetString2(-1144223354)
        Me.GetGroupColors.Size = New System.Drawing.Size(265, 89)
        Me.GetGroupColors.TabIndex = 326
        Me.GetGroupColors.Text = CallerVerifier.GetString2(-1142271037)
        '
        'GetLabelColor
        '
        Me.GetLabelColor.AutoSize = True
        Me.GetLabelColor.Location = New System.Drawing.Point(26, 27)
        Me.GetLabelColor.Name = CallerVerifier.GetString2(-1144288794)
        Me.GetLabelColor.Size = New System.Drawing.Size(128, 13)
        Me.GetLabelColor.TabIndex = 283
        Me.GetLabelColor.Text = CallerVerifier.GetString2(-1144288929)
        '
        'GetSpinWidth
        '
        Me.GetSpinWidth.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.GetSpinWidth.Location = New System.Drawing.Point(197, 24)
        Me.GetSpinWidth.MenuManager = Me.MenuBarManager
        Me.GetSpinWidth.Name = CallerVerifier.GetString2(-1142271122)
        Me.GetSpinWidth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.GetSpinWidth.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.GetSpinWidth.Size = New System.Drawing.Size(58, 20)
        Me.GetSpinWidth.TabIndex = 284
        '
        'GetLabelWidth
        '
        Me.GetLabelWidth.AutoSize = True
        Me.GetLabelWidth.Location = New System.Drawing.Point(26, 53)
        Me.GetLabelWidth.Name = CallerVerifier.GetString2(-1143125889)
        Me.GetLabelWidth.Size = New System.Drawing.Size(137, 13)
        Me.GetLabelWidth.TabIndex = 291
        Me.GetLabelWidth.Text = CallerVerifier.GetString2(-1142084216)
        '
        'GetSpinHeight
        '
        Me.GetSpinHeight.EditValue = New Decimal(New Integer() {8000, 0, 0, 0})
        Me.GetSpinHeight.Location = New System.Drawing.Point(197, 50)
        Me.GetSpinHeight.MenuManager = Me.MenuBarManager
        Me.GetSpinHeight.Name = CallerVerifier.GetString2(-1143652525)
        Me.GetSpinHeight.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.GetSpinHeight.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.GetSpinHeight.Size = New System.Drawing.Size(58, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1142271118)
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1142270947)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.GetSpinHeight.SuperTip = SuperToolTip1
        Me.GetSpinHeight.TabIndex = 292
        '
        'OptionsForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 577)
        Me.Controls.Add(Me.SettingsTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1142270524)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142270546)
        CType(Me.MenuBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        Me.GeneralTab.PerformLayout()
        CType(Me.FontLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogGroup.ResumeLayout(False)
        Me.LogGroup.PerformLayout()
        CType(Me.RetrySpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerboseCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThemeGroup.ResumeLayout(False)
        Me.ThemeGroup.PerformLayout()
        CType(Me.ThemeSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShadowColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HighlightColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PreviewGroup.ResumeLayout(False)
        Me.PreviewGroup.PerformLayout()
        CType(Me.PreviewSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreviewColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HoverColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PressedColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ServerGroup.ResumeLayout(False)
        Me.ServerGroup.PerformLayout()
        CType(Me.OpacitySpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowGridCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccentColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackColor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.UserNameText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ColorGroup.ResumeLayout(False)
        Me.ColorGroup.PerformLayout()
        CType(Me.ThemeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FontTab.ResumeLayout(False)
        CType(Me.GetGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroupMain.ResumeLayout(False)
        Me.GetGroupMain.PerformLayout()
        CType(Me.SetCheckOption.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetComboMode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetTextPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGroupColors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroupColors.ResumeLayout(False)
        Me.GetGroupColors.PerformLayout()
        CType(Me.GetSpinWidth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSpinHeight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
