<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PosSettingsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PosSettingsForm))
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.SettingsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.TokenGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AccessTimeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.AccessTokenEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndpointHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshTimeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RefreshTokenLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshTokenEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowPasswordButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ConfigMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.UsernameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UsernameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaveSettingsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FetchResponseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResponseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClearEndpointButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResponseEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndpointEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndpointLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResponseTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ResponseMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.SettingsTab.SuspendLayout()
        CType(Me.TokenGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TokenGroup.SuspendLayout()
        CType(Me.AccessTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccessTokenEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshTimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RefreshTokenEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConnectionGroup.SuspendLayout()
        CType(Me.TimeoutSpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfigMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsernameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResponseEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndpointEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResponseTab.SuspendLayout()
        CType(Me.ResponseMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 41)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.SettingsTab
        Me.MainTabs.Size = New System.Drawing.Size(540, 279)
        Me.MainTabs.TabIndex = 256
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.SettingsTab, Me.ResponseTab})
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.TokenGroup)
        Me.SettingsTab.Controls.Add(Me.ConnectionGroup)
        Me.SettingsTab.Name = "SettingsTab"
        Me.SettingsTab.Size = New System.Drawing.Size(538, 254)
        Me.SettingsTab.Text = "Config Mellon"
        '
        'TokenGroup
        '
        Me.TokenGroup.Controls.Add(Me.AccessTimeEdit)
        Me.TokenGroup.Controls.Add(Me.AccessTokenEdit)
        Me.TokenGroup.Controls.Add(Me.PasswordHintLabel)
        Me.TokenGroup.Controls.Add(Me.EndpointHintLabel)
        Me.TokenGroup.Controls.Add(Me.RefreshButton)
        Me.TokenGroup.Controls.Add(Me.RefreshTimeEdit)
        Me.TokenGroup.Controls.Add(Me.RefreshTokenLabel)
        Me.TokenGroup.Controls.Add(Me.RefreshTokenEdit)
        Me.TokenGroup.Location = New System.Drawing.Point(3, 140)
        Me.TokenGroup.Name = "TokenGroup"
        Me.TokenGroup.Size = New System.Drawing.Size(525, 105)
        Me.TokenGroup.TabIndex = 574
        Me.TokenGroup.Text = "Config Mellon"
        Me.TokenGroup.Visible = False
        '
        'AccessTimeEdit
        '
        Me.AccessTimeEdit.Location = New System.Drawing.Point(143, 78)
        Me.AccessTimeEdit.MenuManager = Me.MainBarManager
        Me.AccessTimeEdit.Name = "AccessTimeEdit"
        Me.AccessTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AccessTimeEdit.Size = New System.Drawing.Size(154, 20)
        Me.AccessTimeEdit.TabIndex = 23
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolBar, Me.MenuBar, Me.BottomBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItem, Me.CloseItem})
        Me.MainBarManager.MainMenu = Me.MenuBar
        Me.MainBarManager.MaxItemId = 7
        Me.MainBarManager.StatusBar = Me.BottomBar
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Tools"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.OptionsBar.AllowQuickCustomization = False
        Me.ToolBar.OptionsBar.DrawDragBorder = False
        Me.ToolBar.Text = "Tools"
        Me.ToolBar.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Main menu"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MenuBar.OptionsBar.DrawDragBorder = False
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Main menu"
        '
        'BottomBar
        '
        Me.BottomBar.BarName = "Status bar"
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = "Status bar"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Save"
        Me.SaveItem.Id = 0
        Me.SaveItem.ImageOptions.Image = ImageResources.BitmapResource011()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Close"
        Me.CloseItem.Id = 5
        Me.CloseItem.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(540, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 320)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(540, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 279)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(540, 41)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 279)
        '
        'AccessTokenEdit
        '
        Me.AccessTokenEdit.Location = New System.Drawing.Point(143, 26)
        Me.AccessTokenEdit.MenuManager = Me.MainBarManager
        Me.AccessTokenEdit.Name = "AccessTokenEdit"
        Me.AccessTokenEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AccessTokenEdit.Size = New System.Drawing.Size(330, 20)
        Me.AccessTokenEdit.TabIndex = 19
        '
        'PasswordHintLabel
        '
        Me.PasswordHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PasswordHintLabel.Location = New System.Drawing.Point(12, 81)
        Me.PasswordHintLabel.Name = "PasswordHintLabel"
        Me.PasswordHintLabel.Size = New System.Drawing.Size(112, 13)
        Me.PasswordHintLabel.TabIndex = 571
        Me.PasswordHintLabel.Text = "Token time:"
        '
        'EndpointHintLabel
        '
        Me.EndpointHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EndpointHintLabel.Location = New System.Drawing.Point(12, 29)
        Me.EndpointHintLabel.Name = "EndpointHintLabel"
        Me.EndpointHintLabel.Size = New System.Drawing.Size(117, 13)
        Me.EndpointHintLabel.TabIndex = 566
        Me.EndpointHintLabel.Text = "Access token:"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.RefreshButton.Location = New System.Drawing.Point(482, 26)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(39, 20)
        ToolTipTitleItem17.Text = "Info"
        ToolTipItem17.Text = "Request new tokens"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.RefreshButton.SuperTip = SuperToolTip17
        Me.RefreshButton.TabIndex = 573
        Me.RefreshButton.ToolTipTitle = "Refresh token"
        '
        'RefreshTimeEdit
        '
        Me.RefreshTimeEdit.Location = New System.Drawing.Point(319, 78)
        Me.RefreshTimeEdit.MenuManager = Me.MainBarManager
        Me.RefreshTimeEdit.Name = "RefreshTimeEdit"
        Me.RefreshTimeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RefreshTimeEdit.Size = New System.Drawing.Size(154, 20)
        Me.RefreshTimeEdit.TabIndex = 25
        '
        'RefreshTokenLabel
        '
        Me.RefreshTokenLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RefreshTokenLabel.Location = New System.Drawing.Point(12, 55)
        Me.RefreshTokenLabel.Name = "RefreshTokenLabel"
        Me.RefreshTokenLabel.Size = New System.Drawing.Size(122, 13)
        Me.RefreshTokenLabel.TabIndex = 568
        Me.RefreshTokenLabel.Text = "Refresh token:"
        '
        'RefreshTokenEdit
        '
        Me.RefreshTokenEdit.Location = New System.Drawing.Point(143, 52)
        Me.RefreshTokenEdit.MenuManager = Me.MainBarManager
        Me.RefreshTokenEdit.Name = "RefreshTokenEdit"
        Me.RefreshTokenEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RefreshTokenEdit.Size = New System.Drawing.Size(330, 20)
        Me.RefreshTokenEdit.TabIndex = 21
        '
        'ConnectionGroup
        '
        Me.ConnectionGroup.Controls.Add(Me.ShowPasswordButton)
        Me.ConnectionGroup.Controls.Add(Me.TimeoutLabel)
        Me.ConnectionGroup.Controls.Add(Me.TimeoutSpin)
        Me.ConnectionGroup.Controls.Add(Me.ConfigMemo)
        Me.ConnectionGroup.Controls.Add(Me.UsernameEdit)
        Me.ConnectionGroup.Controls.Add(Me.UsernameLabel)
        Me.ConnectionGroup.Controls.Add(Me.PasswordLabel)
        Me.ConnectionGroup.Controls.Add(Me.PasswordEdit)
        Me.ConnectionGroup.Controls.Add(Me.SaveSettingsButton)
        Me.ConnectionGroup.Controls.Add(Me.FetchResponseButton)
        Me.ConnectionGroup.Controls.Add(Me.ResponseLabel)
        Me.ConnectionGroup.Controls.Add(Me.ClearEndpointButton)
        Me.ConnectionGroup.Controls.Add(Me.ResponseEdit)
        Me.ConnectionGroup.Controls.Add(Me.EndpointEdit)
        Me.ConnectionGroup.Controls.Add(Me.EndpointLabel)
        Me.ConnectionGroup.Location = New System.Drawing.Point(3, 3)
        Me.ConnectionGroup.Name = "ConnectionGroup"
        Me.ConnectionGroup.Size = New System.Drawing.Size(525, 131)
        Me.ConnectionGroup.TabIndex = 545
        Me.ConnectionGroup.Text = "Connection"
        '
        'ShowPasswordButton
        '
        Me.ShowPasswordButton.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.ShowPasswordButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ShowPasswordButton.Location = New System.Drawing.Point(303, 78)
        Me.ShowPasswordButton.Name = "ShowPasswordButton"
        Me.ShowPasswordButton.Size = New System.Drawing.Size(25, 20)
        Me.ShowPasswordButton.TabIndex = 583
        Me.ShowPasswordButton.TabStop = False
        Me.ShowPasswordButton.Text = "ShowPasswordButton"
        '
        'TimeoutLabel
        '
        Me.TimeoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TimeoutLabel.Location = New System.Drawing.Point(358, 82)
        Me.TimeoutLabel.Name = "TimeoutLabel"
        Me.TimeoutLabel.Size = New System.Drawing.Size(38, 13)
        Me.TimeoutLabel.TabIndex = 581
        Me.TimeoutLabel.Text = "Timeout"
        '
        'TimeoutSpin
        '
        Me.TimeoutSpin.EditValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.TimeoutSpin.Location = New System.Drawing.Point(402, 79)
        Me.TimeoutSpin.MenuManager = Me.MainBarManager
        Me.TimeoutSpin.Name = "TimeoutSpin"
        Me.TimeoutSpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeoutSpin.Properties.MaskSettings.Set("mask", "d")
        Me.TimeoutSpin.Properties.MaxValue = New Decimal(New Integer() {180, 0, 0, 0})
        Me.TimeoutSpin.Size = New System.Drawing.Size(49, 20)
        ToolTipTitleItem18.Text = "Info"
        ToolTipItem18.Text = resources.GetString("ToolTipItem18.Text")
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.TimeoutSpin.SuperTip = SuperToolTip18
        Me.TimeoutSpin.TabIndex = 580
        '
        'ConfigMemo
        '
        Me.ConfigMemo.Location = New System.Drawing.Point(502, 63)
        Me.ConfigMemo.MenuManager = Me.MainBarManager
        Me.ConfigMemo.Name = "ConfigMemo"
        Me.ConfigMemo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ConfigMemo.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ConfigMemo.Properties.Appearance.Options.UseBackColor = True
        Me.ConfigMemo.Properties.MaxLength = 50
        Me.ConfigMemo.Size = New System.Drawing.Size(18, 19)
        Me.ConfigMemo.TabIndex = 545
        Me.ConfigMemo.Visible = False
        '
        'UsernameEdit
        '
        Me.UsernameEdit.Location = New System.Drawing.Point(143, 52)
        Me.UsernameEdit.MenuManager = Me.MainBarManager
        Me.UsernameEdit.Name = "UsernameEdit"
        Me.UsernameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UsernameEdit.Size = New System.Drawing.Size(308, 20)
        Me.UsernameEdit.TabIndex = 15
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UsernameLabel.Appearance.Options.UseFont = True
        Me.UsernameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UsernameLabel.Location = New System.Drawing.Point(11, 55)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(97, 13)
        Me.UsernameLabel.TabIndex = 537
        Me.UsernameLabel.Text = "Username:"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PasswordLabel.Appearance.Options.UseFont = True
        Me.PasswordLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PasswordLabel.Location = New System.Drawing.Point(11, 81)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(95, 13)
        Me.PasswordLabel.TabIndex = 553
        Me.PasswordLabel.Text = "Password:"
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(143, 78)
        Me.PasswordEdit.MenuManager = Me.MainBarManager
        Me.PasswordEdit.Name = "PasswordEdit"
        Me.PasswordEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PasswordEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordEdit.Size = New System.Drawing.Size(154, 20)
        Me.PasswordEdit.TabIndex = 17
        '
        'SaveSettingsButton
        '
        Me.SaveSettingsButton.ImageOptions.Image = CType(resources.GetObject("SaveSettingsButton.ImageOptions.Image"), System.Drawing.Image)
        Me.SaveSettingsButton.Location = New System.Drawing.Point(482, 26)
        Me.SaveSettingsButton.Name = "SaveSettingsButton"
        Me.SaveSettingsButton.Size = New System.Drawing.Size(23, 20)
        Me.SaveSettingsButton.TabIndex = 553
        Me.SaveSettingsButton.Text = "Production"
        Me.SaveSettingsButton.ToolTip = "Production"
        '
        'FetchResponseButton
        '
        Me.FetchResponseButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.FetchResponseButton.Location = New System.Drawing.Point(482, 105)
        Me.FetchResponseButton.Name = "FetchResponseButton"
        Me.FetchResponseButton.Size = New System.Drawing.Size(39, 20)
        ToolTipTitleItem19.Text = "Info"
        ToolTipItem19.Text = resources.GetString("ToolTipItem19.Text")
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.FetchResponseButton.SuperTip = SuperToolTip19
        Me.FetchResponseButton.TabIndex = 557
        Me.FetchResponseButton.Text = "Read"
        Me.FetchResponseButton.ToolTipTitle = "Read result"
        '
        'ResponseLabel
        '
        Me.ResponseLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResponseLabel.Appearance.Options.UseFont = True
        Me.ResponseLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ResponseLabel.Location = New System.Drawing.Point(11, 108)
        Me.ResponseLabel.Name = "ResponseLabel"
        Me.ResponseLabel.Size = New System.Drawing.Size(41, 13)
        Me.ResponseLabel.TabIndex = 556
        Me.ResponseLabel.Text = "Result:"
        '
        'ClearEndpointButton
        '
        Me.ClearEndpointButton.ImageOptions.Image = CType(resources.GetObject("ClearEndpointButton.ImageOptions.Image"), System.Drawing.Image)
        Me.ClearEndpointButton.Location = New System.Drawing.Point(457, 26)
        Me.ClearEndpointButton.Name = "ClearEndpointButton"
        Me.ClearEndpointButton.Size = New System.Drawing.Size(23, 20)
        Me.ClearEndpointButton.TabIndex = 551
        Me.ClearEndpointButton.Text = "Testing"
        Me.ClearEndpointButton.ToolTip = "Testing"
        '
        'ResponseEdit
        '
        Me.ResponseEdit.Location = New System.Drawing.Point(143, 105)
        Me.ResponseEdit.MenuManager = Me.MainBarManager
        Me.ResponseEdit.Name = "ResponseEdit"
        Me.ResponseEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ResponseEdit.Size = New System.Drawing.Size(330, 20)
        Me.ResponseEdit.TabIndex = 27
        '
        'EndpointEdit
        '
        Me.EndpointEdit.Location = New System.Drawing.Point(143, 26)
        Me.EndpointEdit.MenuManager = Me.MainBarManager
        Me.EndpointEdit.Name = "EndpointEdit"
        Me.EndpointEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndpointEdit.Size = New System.Drawing.Size(308, 20)
        Me.EndpointEdit.TabIndex = 1
        '
        'EndpointLabel
        '
        Me.EndpointLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndpointLabel.Appearance.Options.UseFont = True
        Me.EndpointLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EndpointLabel.Location = New System.Drawing.Point(11, 29)
        Me.EndpointLabel.Name = "EndpointLabel"
        Me.EndpointLabel.Size = New System.Drawing.Size(42, 13)
        Me.EndpointLabel.TabIndex = 535
        Me.EndpointLabel.Text = "Endpoint:"
        '
        'ResponseTab
        '
        Me.ResponseTab.Controls.Add(Me.ResponseMemo)
        Me.ResponseTab.Name = "ResponseTab"
        Me.ResponseTab.Size = New System.Drawing.Size(538, 254)
        Me.ResponseTab.Text = "Log"
        '
        'ResponseMemo
        '
        Me.ResponseMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResponseMemo.Location = New System.Drawing.Point(0, 0)
        Me.ResponseMemo.Name = "ResponseMemo"
        Me.ResponseMemo.Size = New System.Drawing.Size(538, 254)
        Me.ResponseMemo.TabIndex = 572
        '
        'PosSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 346)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("PosSettingsForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "PosSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferences"
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.SettingsTab.ResumeLayout(False)
        CType(Me.TokenGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TokenGroup.ResumeLayout(False)
        Me.TokenGroup.PerformLayout()
        CType(Me.AccessTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccessTokenEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshTimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RefreshTokenEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConnectionGroup.ResumeLayout(False)
        Me.ConnectionGroup.PerformLayout()
        CType(Me.TimeoutSpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfigMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsernameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResponseEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndpointEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResponseTab.ResumeLayout(False)
        CType(Me.ResponseMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SettingsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ConfigMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents UsernameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UsernameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefreshTimeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AccessTimeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshTokenLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshTokenEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndpointHintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccessTokenEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveSettingsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FetchResponseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResponseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClearEndpointButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResponseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndpointEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndpointLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResponseTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ResponseMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents TimeoutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeoutSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TokenGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShowPasswordButton As DevExpress.XtraEditors.SimpleButton
End Class
