<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AboutForm2
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm2))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LicenseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CopyrightLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubtitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.DateCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WebsiteLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ServerInfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SessionCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BannerPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.AccountKeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondQueryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SessionValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserCountCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LastAccessLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.AboutTab = New DevExpress.XtraTab.XtraTabPage()
        Me.OpenFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleHeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupportLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.ToolbarPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.AppIconPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.KeyStatusPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.ShareButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerNameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ServerCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClientCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MemoryCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EmailLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.HiddenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HostNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MachineLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsHeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsHeaderValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.InfoGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FeedbackButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HostCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HostValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OsCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LogFileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SplashPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.LogTab = New DevExpress.XtraTab.XtraTabPage()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogGrid = New DevExpress.XtraGrid.GridControl()
        Me.LogGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BannerPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.AboutTab.SuspendLayout()
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupportLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolbarPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppIconPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyStatusPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerNameTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.InfoGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoGroup.SuspendLayout()
        CType(Me.SplashPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogTab.SuspendLayout()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogGroup.SuspendLayout()
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = ImageResources.GetBitmap0762()
        Me.LogoPicture.Location = New System.Drawing.Point(253, 24)
        Me.LogoPicture.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.LogoPicture.Size = New System.Drawing.Size(33, 37)
        Me.LogoPicture.TabIndex = 0
        Me.LogoPicture.TabStop = True
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(269, 242)
        Me.TitleLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(55, 13)
        Me.TitleLabel.TabIndex = 1
        Me.TitleLabel.Text = "LabelControl2"
        '
        'LicenseLabel
        '
        Me.LicenseLabel.Location = New System.Drawing.Point(269, 366)
        Me.LicenseLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LicenseLabel.Name = "LicenseLabel"
        Me.LicenseLabel.Size = New System.Drawing.Size(111, 13)
        Me.LicenseLabel.TabIndex = 2
        Me.LicenseLabel.Text = "LabelControl3"
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.Location = New System.Drawing.Point(269, 261)
        Me.CopyrightLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CopyrightLabel.Name = "CopyrightLabel"
        Me.CopyrightLabel.Size = New System.Drawing.Size(55, 13)
        Me.CopyrightLabel.TabIndex = 3
        Me.CopyrightLabel.Text = "LabelControl2"
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Location = New System.Drawing.Point(269, 280)
        Me.SubtitleLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.SubtitleLabel.Size = New System.Drawing.Size(55, 13)
        Me.SubtitleLabel.TabIndex = 4
        Me.SubtitleLabel.Text = "LabelControl2"
        '
        'DescriptionMemo
        '
        Me.DescriptionMemo.Location = New System.Drawing.Point(2, 268)
        Me.DescriptionMemo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DescriptionMemo.Name = "DescriptionMemo"
        Me.DescriptionMemo.Properties.ReadOnly = True
        Me.DescriptionMemo.Size = New System.Drawing.Size(238, 70)
        Me.DescriptionMemo.TabIndex = 5
        Me.DescriptionMemo.TabStop = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Location = New System.Drawing.Point(37, 344)
        Me.StatusLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(29, 13)
        Me.StatusLabel.TabIndex = 7
        Me.StatusLabel.Text = "Version"
        '
        'DetailsMemo
        '
        Me.DetailsMemo.Location = New System.Drawing.Point(2, 363)
        Me.DetailsMemo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DetailsMemo.Name = "DetailsMemo"
        Me.DetailsMemo.Properties.ReadOnly = True
        Me.DetailsMemo.Size = New System.Drawing.Size(238, 180)
        Me.DetailsMemo.TabIndex = 8
        Me.DetailsMemo.TabStop = False
        '
        'DateCaptionLabel
        '
        Me.DateCaptionLabel.Location = New System.Drawing.Point(269, 299)
        Me.DateCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DateCaptionLabel.Name = "DateCaptionLabel"
        Me.DateCaptionLabel.Size = New System.Drawing.Size(84, 13)
        Me.DateCaptionLabel.TabIndex = 9
        Me.DateCaptionLabel.Text = "LabelControl8"
        '
        'DateValueLabel
        '
        Me.DateValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DateValueLabel.Appearance.Options.UseForeColor = True
        Me.DateValueLabel.Location = New System.Drawing.Point(356, 299)
        Me.DateValueLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DateValueLabel.Name = "DateValueLabel"
        Me.DateValueLabel.Size = New System.Drawing.Size(6, 13)
        Me.DateValueLabel.TabIndex = 10
        Me.DateValueLabel.Text = "SE"
        '
        'WebsiteLink
        '
        Me.WebsiteLink.EditValue = "www.vendor.example"
        Me.WebsiteLink.Location = New System.Drawing.Point(291, 32)
        Me.WebsiteLink.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.WebsiteLink.Name = "WebsiteLink"
        Me.WebsiteLink.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WebsiteLink.Properties.Appearance.Options.UseFont = True
        Me.WebsiteLink.Properties.Appearance.Options.UseTextOptions = True
        Me.WebsiteLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WebsiteLink.Properties.ReadOnly = True
        Me.WebsiteLink.Size = New System.Drawing.Size(189, 22)
        Me.WebsiteLink.TabIndex = 12
        '
        'ServerInfoLabel
        '
        Me.ServerInfoLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ServerInfoLabel.Appearance.Options.UseForeColor = True
        Me.ServerInfoLabel.Location = New System.Drawing.Point(269, 423)
        Me.ServerInfoLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ServerInfoLabel.Name = "ServerInfoLabel"
        Me.ServerInfoLabel.Size = New System.Drawing.Size(6, 13)
        Me.ServerInfoLabel.TabIndex = 14
        Me.ServerInfoLabel.Text = "SE"
        '
        'SessionCaptionLabel
        '
        Me.SessionCaptionLabel.Location = New System.Drawing.Point(269, 404)
        Me.SessionCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SessionCaptionLabel.Name = "SessionCaptionLabel"
        Me.SessionCaptionLabel.Size = New System.Drawing.Size(70, 13)
        Me.SessionCaptionLabel.TabIndex = 13
        Me.SessionCaptionLabel.Text = "LabelControl10"
        '
        'BannerPicture
        '
        Me.BannerPicture.EditValue = ImageResources.GetLogoBitmap()
        Me.BannerPicture.Location = New System.Drawing.Point(2, 3)
        Me.BannerPicture.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BannerPicture.Name = "BannerPicture"
        Me.BannerPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.BannerPicture.Size = New System.Drawing.Size(238, 72)
        Me.BannerPicture.TabIndex = 15
        Me.BannerPicture.TabStop = True
        '
        'AccountKeyLabel
        '
        Me.AccountKeyLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AccountKeyLabel.Appearance.Options.UseForeColor = True
        Me.AccountKeyLabel.Location = New System.Drawing.Point(366, 385)
        Me.AccountKeyLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.AccountKeyLabel.Name = "AccountKeyLabel"
        Me.AccountKeyLabel.Size = New System.Drawing.Size(6, 13)
        Me.AccountKeyLabel.TabIndex = 16
        Me.AccountKeyLabel.Text = "SE"
        '
        'SecondQueryLabel
        '
        Me.SecondQueryLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondQueryLabel.Appearance.Options.UseForeColor = True
        Me.SecondQueryLabel.Location = New System.Drawing.Point(366, 423)
        Me.SecondQueryLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SecondQueryLabel.Name = "SecondQueryLabel"
        Me.SecondQueryLabel.Size = New System.Drawing.Size(6, 13)
        Me.SecondQueryLabel.TabIndex = 17
        Me.SecondQueryLabel.Text = "SE"
        '
        'SessionValueLabel
        '
        Me.SessionValueLabel.Location = New System.Drawing.Point(366, 404)
        Me.SessionValueLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SessionValueLabel.Name = "SessionValueLabel"
        Me.SessionValueLabel.Size = New System.Drawing.Size(174, 13)
        Me.SessionValueLabel.TabIndex = 18
        Me.SessionValueLabel.Text = "Sm_Acc_S_Booking"
        '
        'UserCountCaptionLabel
        '
        Me.UserCountCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UserCountCaptionLabel.Appearance.Options.UseForeColor = True
        Me.UserCountCaptionLabel.Location = New System.Drawing.Point(269, 385)
        Me.UserCountCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UserCountCaptionLabel.Name = "UserCountCaptionLabel"
        Me.UserCountCaptionLabel.Size = New System.Drawing.Size(6, 13)
        Me.UserCountCaptionLabel.TabIndex = 19
        Me.UserCountCaptionLabel.Text = "SE"
        '
        'LastAccessLabel
        '
        Me.LastAccessLabel.Location = New System.Drawing.Point(366, 366)
        Me.LastAccessLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LastAccessLabel.Name = "LastAccessLabel"
        Me.LastAccessLabel.Size = New System.Drawing.Size(158, 13)
        Me.LastAccessLabel.TabIndex = 20
        Me.LastAccessLabel.Text = "Sm_Acc_S_Last_Data_Size"
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.AboutTab
        Me.MainTabs.Size = New System.Drawing.Size(542, 579)
        Me.MainTabs.TabIndex = 21
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.AboutTab, Me.LogTab})
        '
        'AboutTab
        '
        Me.AboutTab.Controls.Add(Me.OpenFolderButton)
        Me.AboutTab.Controls.Add(Me.CaptionLabel)
        Me.AboutTab.Controls.Add(Me.TitleHeaderLabel)
        Me.AboutTab.Controls.Add(Me.StatusPicture)
        Me.AboutTab.Controls.Add(Me.WarningLabel)
        Me.AboutTab.Controls.Add(Me.OkLabel)
        Me.AboutTab.Controls.Add(Me.SupportLink)
        Me.AboutTab.Controls.Add(Me.ToolbarPicture)
        Me.AboutTab.Controls.Add(Me.AppIconPicture)
        Me.AboutTab.Controls.Add(Me.KeyStatusPicture)
        Me.AboutTab.Controls.Add(Me.ShareButton)
        Me.AboutTab.Controls.Add(Me.RefreshButton)
        Me.AboutTab.Controls.Add(Me.ServerNameTextBox)
        Me.AboutTab.Controls.Add(Me.ServerCaptionLabel)
        Me.AboutTab.Controls.Add(Me.FilterValueLabel)
        Me.AboutTab.Controls.Add(Me.ClientCaptionLabel)
        Me.AboutTab.Controls.Add(Me.UserCountLabel)
        Me.AboutTab.Controls.Add(Me.MemoryCaptionLabel)
        Me.AboutTab.Controls.Add(Me.EmailLink)
        Me.AboutTab.Controls.Add(Me.HiddenButton)
        Me.AboutTab.Controls.Add(Me.DetailsGroup)
        Me.AboutTab.Controls.Add(Me.StatusCaptionLabel)
        Me.AboutTab.Controls.Add(Me.InfoGroup)
        Me.AboutTab.Controls.Add(Me.SplashPicture)
        Me.AboutTab.Controls.Add(Me.BannerPicture)
        Me.AboutTab.Controls.Add(Me.LastAccessLabel)
        Me.AboutTab.Controls.Add(Me.LogoPicture)
        Me.AboutTab.Controls.Add(Me.UserCountCaptionLabel)
        Me.AboutTab.Controls.Add(Me.TitleLabel)
        Me.AboutTab.Controls.Add(Me.SessionValueLabel)
        Me.AboutTab.Controls.Add(Me.LicenseLabel)
        Me.AboutTab.Controls.Add(Me.SecondQueryLabel)
        Me.AboutTab.Controls.Add(Me.CopyrightLabel)
        Me.AboutTab.Controls.Add(Me.AccountKeyLabel)
        Me.AboutTab.Controls.Add(Me.SubtitleLabel)
        Me.AboutTab.Controls.Add(Me.DescriptionMemo)
        Me.AboutTab.Controls.Add(Me.ServerInfoLabel)
        Me.AboutTab.Controls.Add(Me.SessionCaptionLabel)
        Me.AboutTab.Controls.Add(Me.StatusLabel)
        Me.AboutTab.Controls.Add(Me.WebsiteLink)
        Me.AboutTab.Controls.Add(Me.DetailsMemo)
        Me.AboutTab.Controls.Add(Me.DateValueLabel)
        Me.AboutTab.Controls.Add(Me.DateCaptionLabel)
        Me.AboutTab.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.AboutTab.Name = "AboutTab"
        Me.AboutTab.Size = New System.Drawing.Size(540, 554)
        Me.AboutTab.Text = "XtraTabPage1"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.ImageOptions.Image = CType(resources.GetObject("simplebutton2.ImageOptions.Image"), System.Drawing.Image)
        Me.OpenFolderButton.Location = New System.Drawing.Point(269, 516)
        Me.OpenFolderButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OpenFolderButton.Name = "OpenFolderButton"
        Me.OpenFolderButton.Size = New System.Drawing.Size(122, 28)
        Me.OpenFolderButton.TabIndex = 696
        Me.OpenFolderButton.Text = "Directori Element"
        Me.OpenFolderButton.ToolTip = "Temp dir List"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CaptionLabel.Appearance.Options.UseFont = True
        Me.CaptionLabel.Appearance.Options.UseForeColor = True
        Me.CaptionLabel.Location = New System.Drawing.Point(434, 3)
        Me.CaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(10, 23)
        Me.CaptionLabel.TabIndex = 695
        Me.CaptionLabel.Text = "SE"
        '
        'TitleHeaderLabel
        '
        Me.TitleHeaderLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleHeaderLabel.Appearance.Options.UseFont = True
        Me.TitleHeaderLabel.Location = New System.Drawing.Point(291, 3)
        Me.TitleHeaderLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.TitleHeaderLabel.Name = "TitleHeaderLabel"
        Me.TitleHeaderLabel.Size = New System.Drawing.Size(160, 23)
        Me.TitleHeaderLabel.TabIndex = 694
        Me.TitleHeaderLabel.Text = "LabelControl20"
        '
        'StatusPicture
        '
        Me.StatusPicture.EditValue = ImageResources.GetBitmap153()
        Me.StatusPicture.Location = New System.Drawing.Point(488, 458)
        Me.StatusPicture.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.StatusPicture.Name = "StatusPicture"
        Me.StatusPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.StatusPicture.Size = New System.Drawing.Size(23, 26)
        Me.StatusPicture.TabIndex = 693
        Me.StatusPicture.ToolTip = "Click Update"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.Location = New System.Drawing.Point(423, 448)
        Me.WarningLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(6, 13)
        Me.WarningLabel.TabIndex = 692
        Me.WarningLabel.Text = "SE"
        '
        'OkLabel
        '
        Me.OkLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.OkLabel.Appearance.Options.UseForeColor = True
        Me.OkLabel.Location = New System.Drawing.Point(269, 448)
        Me.OkLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OkLabel.Name = "OkLabel"
        Me.OkLabel.Size = New System.Drawing.Size(150, 13)
        ToolTipTitleItem1.Text = "Create API QR Code"
        ToolTipItem1.Text = "This image code can utilize on Solbetor Online Booking website access."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OkLabel.SuperTip = SuperToolTip1
        Me.OkLabel.TabIndex = 691
        Me.OkLabel.Text = "Create QR Code"
        '
        'SupportLink
        '
        Me.SupportLink.EditValue = "http://www.vendor.example/kmephp/api/rsa1.php"
        Me.SupportLink.Location = New System.Drawing.Point(291, 120)
        Me.SupportLink.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SupportLink.Name = "SupportLink"
        Me.SupportLink.Properties.Appearance.Options.UseTextOptions = True
        Me.SupportLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SupportLink.Properties.ReadOnly = True
        Me.SupportLink.Size = New System.Drawing.Size(221, 20)
        Me.SupportLink.TabIndex = 690
        '
        'ToolbarPicture
        '
        Me.ToolbarPicture.EditValue = ImageResources.GetInvisibleBitmap()
        Me.ToolbarPicture.Location = New System.Drawing.Point(253, 112)
        Me.ToolbarPicture.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ToolbarPicture.Name = "ToolbarPicture"
        Me.ToolbarPicture.Size = New System.Drawing.Size(33, 37)
        Me.ToolbarPicture.TabIndex = 689
        Me.ToolbarPicture.TabStop = True
        '
        'AppIconPicture
        '
        Me.AppIconPicture.EditValue = ImageResources.BitmapResource054()
        Me.AppIconPicture.Location = New System.Drawing.Point(253, 70)
        Me.AppIconPicture.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.AppIconPicture.Name = "AppIconPicture"
        Me.AppIconPicture.Size = New System.Drawing.Size(33, 37)
        Me.AppIconPicture.TabIndex = 688
        Me.AppIconPicture.TabStop = True
        '
        'KeyStatusPicture
        '
        Me.KeyStatusPicture.Location = New System.Drawing.Point(462, 240)
        Me.KeyStatusPicture.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.KeyStatusPicture.Name = "KeyStatusPicture"
        Me.KeyStatusPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.KeyStatusPicture.Size = New System.Drawing.Size(49, 52)
        Me.KeyStatusPicture.TabIndex = 687
        Me.KeyStatusPicture.ToolTip = "Click Update"
        Me.KeyStatusPicture.Visible = False
        '
        'ShareButton
        '
        Me.ShareButton.ImageOptions.Image = ImageResources.GetBitmap052()
        Me.ShareButton.Location = New System.Drawing.Point(407, 515)
        Me.ShareButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ShareButton.Name = "ShareButton"
        Me.ShareButton.Size = New System.Drawing.Size(123, 28)
        Me.ShareButton.TabIndex = 36
        Me.ShareButton.Text = "Open in Chrome"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.LoadBitmap080()
        Me.RefreshButton.Location = New System.Drawing.Point(434, 310)
        Me.RefreshButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(76, 28)
        Me.RefreshButton.TabIndex = 35
        Me.RefreshButton.Text = "Google Play"
        '
        'ServerNameTextBox
        '
        Me.ServerNameTextBox.Location = New System.Drawing.Point(298, 490)
        Me.ServerNameTextBox.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ServerNameTextBox.Name = "ServerNameTextBox"
        Me.ServerNameTextBox.Properties.ReadOnly = True
        Me.ServerNameTextBox.Size = New System.Drawing.Size(213, 20)
        Me.ServerNameTextBox.TabIndex = 34
        '
        'ServerCaptionLabel
        '
        Me.ServerCaptionLabel.Location = New System.Drawing.Point(269, 493)
        Me.ServerCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ServerCaptionLabel.Name = "ServerCaptionLabel"
        Me.ServerCaptionLabel.Size = New System.Drawing.Size(21, 13)
        Me.ServerCaptionLabel.TabIndex = 33
        Me.ServerCaptionLabel.Text = "Token"
        '
        'FilterValueLabel
        '
        Me.FilterValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FilterValueLabel.Appearance.Options.UseForeColor = True
        Me.FilterValueLabel.Location = New System.Drawing.Point(356, 467)
        Me.FilterValueLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.FilterValueLabel.Name = "FilterValueLabel"
        Me.FilterValueLabel.Size = New System.Drawing.Size(6, 13)
        Me.FilterValueLabel.TabIndex = 32
        Me.FilterValueLabel.Text = "SE"
        '
        'ClientCaptionLabel
        '
        Me.ClientCaptionLabel.Location = New System.Drawing.Point(269, 467)
        Me.ClientCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ClientCaptionLabel.Name = "ClientCaptionLabel"
        Me.ClientCaptionLabel.Size = New System.Drawing.Size(40, 13)
        Me.ClientCaptionLabel.TabIndex = 31
        Me.ClientCaptionLabel.Text = "Level V."
        '
        'UserCountLabel
        '
        Me.UserCountLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UserCountLabel.Appearance.Options.UseForeColor = True
        Me.UserCountLabel.Location = New System.Drawing.Point(356, 318)
        Me.UserCountLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UserCountLabel.Name = "UserCountLabel"
        Me.UserCountLabel.Size = New System.Drawing.Size(6, 13)
        Me.UserCountLabel.TabIndex = 30
        Me.UserCountLabel.Text = "SE"
        '
        'MemoryCaptionLabel
        '
        Me.MemoryCaptionLabel.Location = New System.Drawing.Point(269, 318)
        Me.MemoryCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MemoryCaptionLabel.Name = "MemoryCaptionLabel"
        Me.MemoryCaptionLabel.Size = New System.Drawing.Size(84, 13)
        Me.MemoryCaptionLabel.TabIndex = 29
        Me.MemoryCaptionLabel.Text = "Last date Sync"
        '
        'EmailLink
        '
        Me.EmailLink.EditValue = ""
        Me.EmailLink.Location = New System.Drawing.Point(291, 77)
        Me.EmailLink.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.EmailLink.Name = "EmailLink"
        Me.EmailLink.Properties.Appearance.Options.UseTextOptions = True
        Me.EmailLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.EmailLink.Properties.ReadOnly = True
        Me.EmailLink.Size = New System.Drawing.Size(221, 20)
        Me.EmailLink.TabIndex = 28
        '
        'HiddenButton
        '
        Me.HiddenButton.Location = New System.Drawing.Point(502, 34)
        Me.HiddenButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HiddenButton.Name = "HiddenButton"
        Me.HiddenButton.Size = New System.Drawing.Size(31, 20)
        Me.HiddenButton.TabIndex = 27
        Me.HiddenButton.Text = "HiddenButton"
        Me.HiddenButton.Visible = False
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.HostNameLabel)
        Me.DetailsGroup.Controls.Add(Me.MachineLabel)
        Me.DetailsGroup.Controls.Add(Me.DetailsCaptionLabel)
        Me.DetailsGroup.Controls.Add(Me.DetailsValueLabel)
        Me.DetailsGroup.Controls.Add(Me.DetailsHeaderLabel)
        Me.DetailsGroup.Controls.Add(Me.DetailsHeaderValueLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(252, 165)
        Me.DetailsGroup.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(281, 69)
        Me.DetailsGroup.TabIndex = 26
        Me.DetailsGroup.Text = "Chsp Curr Server"
        '
        'HostNameLabel
        '
        Me.HostNameLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HostNameLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.HostNameLabel.Appearance.Options.UseFont = True
        Me.HostNameLabel.Appearance.Options.UseForeColor = True
        Me.HostNameLabel.Appearance.Options.UseTextOptions = True
        Me.HostNameLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HostNameLabel.Location = New System.Drawing.Point(51, 44)
        Me.HostNameLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HostNameLabel.Name = "HostNameLabel"
        Me.HostNameLabel.Size = New System.Drawing.Size(0, 0)
        Me.HostNameLabel.TabIndex = 28
        '
        'MachineLabel
        '
        Me.MachineLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MachineLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.MachineLabel.Appearance.Options.UseFont = True
        Me.MachineLabel.Appearance.Options.UseForeColor = True
        Me.MachineLabel.Location = New System.Drawing.Point(45, 24)
        Me.MachineLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MachineLabel.Name = "MachineLabel"
        Me.MachineLabel.Size = New System.Drawing.Size(0, 13)
        Me.MachineLabel.TabIndex = 27
        '
        'DetailsCaptionLabel
        '
        Me.DetailsCaptionLabel.Location = New System.Drawing.Point(4, 43)
        Me.DetailsCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DetailsCaptionLabel.Name = "DetailsCaptionLabel"
        Me.DetailsCaptionLabel.Size = New System.Drawing.Size(50, 13)
        Me.DetailsCaptionLabel.TabIndex = 26
        Me.DetailsCaptionLabel.Text = "DataBase"
        '
        'DetailsValueLabel
        '
        Me.DetailsValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailsValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DetailsValueLabel.Appearance.Options.UseFont = True
        Me.DetailsValueLabel.Appearance.Options.UseForeColor = True
        Me.DetailsValueLabel.Appearance.Options.UseTextOptions = True
        Me.DetailsValueLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailsValueLabel.Location = New System.Drawing.Point(50, 43)
        Me.DetailsValueLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DetailsValueLabel.Name = "DetailsValueLabel"
        Me.DetailsValueLabel.Size = New System.Drawing.Size(0, 0)
        Me.DetailsValueLabel.TabIndex = 25
        '
        'DetailsHeaderLabel
        '
        Me.DetailsHeaderLabel.Location = New System.Drawing.Point(4, 24)
        Me.DetailsHeaderLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DetailsHeaderLabel.Name = "DetailsHeaderLabel"
        Me.DetailsHeaderLabel.Size = New System.Drawing.Size(43, 13)
        Me.DetailsHeaderLabel.TabIndex = 24
        Me.DetailsHeaderLabel.Text = "Server"
        '
        'DetailsHeaderValueLabel
        '
        Me.DetailsHeaderValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailsHeaderValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DetailsHeaderValueLabel.Appearance.Options.UseFont = True
        Me.DetailsHeaderValueLabel.Appearance.Options.UseForeColor = True
        Me.DetailsHeaderValueLabel.Location = New System.Drawing.Point(44, 24)
        Me.DetailsHeaderValueLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.DetailsHeaderValueLabel.Name = "DetailsHeaderValueLabel"
        Me.DetailsHeaderValueLabel.Size = New System.Drawing.Size(0, 13)
        Me.DetailsHeaderValueLabel.TabIndex = 23
        '
        'StatusCaptionLabel
        '
        Me.StatusCaptionLabel.Location = New System.Drawing.Point(2, 344)
        Me.StatusCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.StatusCaptionLabel.Name = "StatusCaptionLabel"
        Me.StatusCaptionLabel.Size = New System.Drawing.Size(36, 13)
        Me.StatusCaptionLabel.TabIndex = 25
        Me.StatusCaptionLabel.Text = "Dbased "
        '
        'InfoGroup
        '
        Me.InfoGroup.Controls.Add(Me.FeedbackButton)
        Me.InfoGroup.Controls.Add(Me.HostCaptionLabel)
        Me.InfoGroup.Controls.Add(Me.HostValueLabel)
        Me.InfoGroup.Controls.Add(Me.OsCaptionLabel)
        Me.InfoGroup.Controls.Add(Me.LogFileLabel)
        Me.InfoGroup.Location = New System.Drawing.Point(2, 165)
        Me.InfoGroup.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.InfoGroup.Name = "InfoGroup"
        Me.InfoGroup.Size = New System.Drawing.Size(238, 97)
        Me.InfoGroup.TabIndex = 24
        Me.InfoGroup.Text = "API Key"
        '
        'FeedbackButton
        '
        Me.FeedbackButton.ImageOptions.Image = ImageResources.GetBitmap99()
        Me.FeedbackButton.Location = New System.Drawing.Point(4, 62)
        Me.FeedbackButton.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.FeedbackButton.Name = "FeedbackButton"
        Me.FeedbackButton.Size = New System.Drawing.Size(229, 28)
        Me.FeedbackButton.TabIndex = 696
        Me.FeedbackButton.Text = "Open in Web Chat"
        '
        'HostCaptionLabel
        '
        Me.HostCaptionLabel.Location = New System.Drawing.Point(4, 43)
        Me.HostCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HostCaptionLabel.Name = "HostCaptionLabel"
        Me.HostCaptionLabel.Size = New System.Drawing.Size(50, 13)
        Me.HostCaptionLabel.TabIndex = 26
        Me.HostCaptionLabel.Text = "DataBase"
        '
        'HostValueLabel
        '
        Me.HostValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HostValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.HostValueLabel.Appearance.Options.UseFont = True
        Me.HostValueLabel.Appearance.Options.UseForeColor = True
        Me.HostValueLabel.Appearance.Options.UseTextOptions = True
        Me.HostValueLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HostValueLabel.Location = New System.Drawing.Point(50, 43)
        Me.HostValueLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.HostValueLabel.Name = "HostValueLabel"
        Me.HostValueLabel.Size = New System.Drawing.Size(0, 0)
        Me.HostValueLabel.TabIndex = 25
        '
        'OsCaptionLabel
        '
        Me.OsCaptionLabel.Location = New System.Drawing.Point(4, 24)
        Me.OsCaptionLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.OsCaptionLabel.Name = "OsCaptionLabel"
        Me.OsCaptionLabel.Size = New System.Drawing.Size(43, 13)
        Me.OsCaptionLabel.TabIndex = 24
        Me.OsCaptionLabel.Text = "Server"
        '
        'LogFileLabel
        '
        Me.LogFileLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LogFileLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LogFileLabel.Appearance.Options.UseFont = True
        Me.LogFileLabel.Appearance.Options.UseForeColor = True
        Me.LogFileLabel.Location = New System.Drawing.Point(44, 24)
        Me.LogFileLabel.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LogFileLabel.Name = "LogFileLabel"
        Me.LogFileLabel.Size = New System.Drawing.Size(0, 13)
        Me.LogFileLabel.TabIndex = 23
        '
        'SplashPicture
        '
        Me.SplashPicture.EditValue = ImageResources.GetBitmap402()
        Me.SplashPicture.Location = New System.Drawing.Point(2, 80)
        Me.SplashPicture.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SplashPicture.Name = "SplashPicture"
        Me.SplashPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.SplashPicture.Size = New System.Drawing.Size(238, 79)
        Me.SplashPicture.TabIndex = 21
        Me.SplashPicture.TabStop = True
        '
        'LogTab
        '
        Me.LogTab.Controls.Add(Me.LogGroup)
        Me.LogTab.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LogTab.Name = "LogTab"
        Me.LogTab.Size = New System.Drawing.Size(540, 554)
        Me.LogTab.Text = "XtraTabPage2"
        '
        'LogGroup
        '
        Me.LogGroup.Controls.Add(Me.LogGrid)
        Me.LogGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogGroup.Location = New System.Drawing.Point(0, 0)
        Me.LogGroup.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LogGroup.Name = "LogGroup"
        Me.LogGroup.Size = New System.Drawing.Size(540, 554)
        Me.LogGroup.TabIndex = 536
        Me.LogGroup.Text = "XtraTabPage2"
        '
        'LogGrid
        '
        Me.LogGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.LogGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LogGrid.Location = New System.Drawing.Point(2, 23)
        Me.LogGrid.MainView = Me.LogGridView
        Me.LogGrid.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LogGrid.Name = "LogGrid"
        Me.LogGrid.Size = New System.Drawing.Size(536, 529)
        Me.LogGrid.TabIndex = 14
        Me.LogGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LogGridView})
        '
        'LogGridView
        '
        Me.LogGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LogGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.LogGridView.Appearance.GroupRow.Options.UseFont = True
        Me.LogGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.LogGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LogGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.LogGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.LogGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LogGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LogGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LogGridView.Appearance.Row.Options.UseFont = True
        Me.LogGridView.ColumnPanelRowHeight = 10
        Me.LogGridView.GridControl = Me.LogGrid
        Me.LogGridView.Name = "LogGridView"
        Me.LogGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LogGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LogGridView.OptionsBehavior.Editable = False
        Me.LogGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.LogGridView.OptionsSelection.MultiSelect = True
        Me.LogGridView.OptionsView.RowAutoHeight = True
        Me.LogGridView.OptionsView.ShowGroupPanel = False
        Me.LogGridView.OptionsView.ShowIndicator = False
        '
        'AboutForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(542, 579)
        Me.Controls.Add(Me.MainTabs)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "After Syncr App Info"
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BannerPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.AboutTab.ResumeLayout(False)
        Me.AboutTab.PerformLayout()
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupportLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolbarPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppIconPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyStatusPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerNameTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.InfoGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoGroup.ResumeLayout(False)
        Me.InfoGroup.PerformLayout()
        CType(Me.SplashPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogTab.ResumeLayout(False)
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogGroup.ResumeLayout(False)
        CType(Me.LogGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LicenseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CopyrightLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DescriptionMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DateCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WebsiteLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ServerInfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SessionCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BannerPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents AccountKeyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondQueryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SessionValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserCountCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LastAccessLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents AboutTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplashPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LogTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LogGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LogGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LogFileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HostCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HostValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OsCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailsCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsHeaderValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HostNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MachineLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HiddenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmailLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents MemoryCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClientCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerNameTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServerCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShareButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyStatusPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents SupportLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ToolbarPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents AppIconPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleHeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FeedbackButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFolderButton As DevExpress.XtraEditors.SimpleButton
End Class
