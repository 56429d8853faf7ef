Partial Class ConfigurationEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigurationEditForm))
        Me.TxtLicenseNo = New DevExpress.XtraEditors.TextEdit()
        Me.LblTxt24 = New DevExpress.XtraEditors.LabelControl()
        Me.Panel3 = New DevExpress.XtraEditors.PanelControl()
        Me.Button3 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.Button1 = New DevExpress.XtraEditors.SimpleButton()
        Me.sbyeni = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraEditors.GroupControl()
        Me.SvLicKeyBuy = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblTxt18 = New DevExpress.XtraEditors.LabelControl()
        Me.SvRemoteDBKey = New DevExpress.XtraEditors.TextEdit()
        Me.LblTxt9 = New DevExpress.XtraEditors.LabelControl()
        Me.SirketKodu = New DevExpress.XtraEditors.TextEdit()
        Me.LblTxt8 = New DevExpress.XtraEditors.LabelControl()
        Me.Lyil = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblTxt7 = New DevExpress.XtraEditors.LabelControl()
        Me.VsonLic = New DevExpress.XtraEditors.LookUpEdit()
        Me.SvLicExt = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblTxt6 = New DevExpress.XtraEditors.LabelControl()
        Me.LictypeCb = New DevExpress.XtraEditors.TextEdit()
        Me.LblTxt5 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTxt4 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel2 = New DevExpress.XtraEditors.GroupControl()
        Me.LblTxt3 = New DevExpress.XtraEditors.LabelControl()
        Me.BtnCompanyCodeList = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.KolonAdı9 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtDbSize = New DevExpress.XtraEditors.TextEdit()
        Me.KolonAdı8 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTxt1 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCrmCompanyId = New DevExpress.XtraEditors.TextEdit()
        Me.TxtDbSrv = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TxtDbPass = New DevExpress.XtraEditors.TextEdit()
        Me.SmtpPrt = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.CrmFirmId = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblCrmFirmId = New DevExpress.XtraEditors.LabelControl()
        Me.CmbApplicationLayer = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblTxt13 = New DevExpress.XtraEditors.LabelControl()
        Me.CmbDatabaseLayer = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblTxt12 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCrmId = New DevExpress.XtraEditors.TextEdit()
        Me.LblTxt11 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtFirma = New DevExpress.XtraEditors.TextEdit()
        Me.LblTxt10 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSqlServer = New DevExpress.XtraEditors.TextEdit()
        Me.LblSqlServer = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSqlPassword = New DevExpress.XtraEditors.TextEdit()
        Me.LblSqlPassword = New DevExpress.XtraEditors.LabelControl()
        Me.TxtCrmNotification = New DevExpress.XtraEditors.TextEdit()
        Me.LblCrmNotification = New DevExpress.XtraEditors.LabelControl()
        Me.Timer1 = New System.Windows.Forms.Timer(Me._components)
        Me.KolonAdı2 = New DevExpress.XtraEditors.TextEdit()
        CType(Me.TxtLicenseNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.SvLicKeyBuy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvRemoteDBKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SirketKodu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Lyil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VsonLic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SvLicExt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LictypeCb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDbSize.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCrmCompanyId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDbSrv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDbPass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CrmFirmId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbApplicationLayer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CmbDatabaseLayer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCrmId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFirma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSqlServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSqlPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCrmNotification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KolonAdı2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTxt25
        '
        Me.TxtLicenseNo.Location = New System.Drawing.Point(199, 37)
        Me.TxtLicenseNo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtLicenseNo.Name = "LblTxt25"
        Me.TxtLicenseNo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtLicenseNo.Properties.Appearance.Options.UseFont = True
        Me.TxtLicenseNo.Properties.Mask.BeepOnError = True
        Me.TxtLicenseNo.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtLicenseNo.Properties.MaxLength = 12
        Me.TxtLicenseNo.Size = New System.Drawing.Size(294, 36)
        Me.TxtLicenseNo.TabIndex = 1
        '
        'LblTxt24
        '
        Me.LblTxt24.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt24.Appearance.Options.UseFont = True
        Me.LblTxt24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt24.Location = New System.Drawing.Point(14, 41)
        Me.LblTxt24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt24.Name = "LblTxt24"
        Me.LblTxt24.Size = New System.Drawing.Size(100, 29)
        Me.LblTxt24.TabIndex = 93
        Me.LblTxt24.Text = "Lisans No :"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.Button3)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.sbyeni)
        Me.Panel3.Location = New System.Drawing.Point(3, 757)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(804, 85)
        Me.Panel3.TabIndex = 6
        '
        'Button3
        '
        Me.Button3.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Button3.Appearance.Options.UseFont = True
        Me.Button3.ImageOptions.Image = ImageResources.GetBitmap223()
        Me.Button3.Location = New System.Drawing.Point(218, 9)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(169, 70)
        Me.Button3.TabIndex = 98
        Me.Button3.Text = "Olusturma" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Suresi"
        '
        'Button2
        '
        Me.Button2.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Button2.Appearance.Options.UseFont = True
        Me.Button2.ImageOptions.Image = ImageResources.GetBitmap23()
        Me.Button2.Location = New System.Drawing.Point(570, 9)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(217, 70)
        Me.Button2.TabIndex = 97
        Me.Button2.Text = "CRM"
        '
        'Button1
        '
        Me.Button1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Button1.Appearance.Options.UseFont = True
        Me.Button1.ImageOptions.Image = ImageResources.GetBitmap1144()
        Me.Button1.Location = New System.Drawing.Point(394, 9)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 70)
        Me.Button1.TabIndex = 96
        Me.Button1.Text = "Kullanici Yönetimi"
        '
        'sbyeni
        '
        Me.sbyeni.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.sbyeni.Appearance.Options.UseFont = True
        Me.sbyeni.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.sbyeni.Location = New System.Drawing.Point(6, 9)
        Me.sbyeni.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.sbyeni.Name = "sbyeni"
        Me.sbyeni.Size = New System.Drawing.Size(205, 70)
        Me.sbyeni.TabIndex = 0
        Me.sbyeni.Text = "Kaydet"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Panel1.Appearance.Options.UseFont = True
        Me.Panel1.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Panel1.AppearanceCaption.Options.UseFont = True
        Me.Panel1.CaptionImageOptions.Image = ImageResources.GetBitmap23()
        Me.Panel1.Controls.Add(Me.SvLicKeyBuy)
        Me.Panel1.Controls.Add(Me.LblTxt18)
        Me.Panel1.Controls.Add(Me.SvRemoteDBKey)
        Me.Panel1.Controls.Add(Me.LblTxt9)
        Me.Panel1.Controls.Add(Me.SirketKodu)
        Me.Panel1.Controls.Add(Me.LblTxt8)
        Me.Panel1.Controls.Add(Me.Lyil)
        Me.Panel1.Controls.Add(Me.LblTxt7)
        Me.Panel1.Controls.Add(Me.VsonLic)
        Me.Panel1.Controls.Add(Me.SvLicExt)
        Me.Panel1.Controls.Add(Me.LblTxt6)
        Me.Panel1.Controls.Add(Me.LictypeCb)
        Me.Panel1.Controls.Add(Me.LblTxt5)
        Me.Panel1.Controls.Add(Me.LblTxt4)
        Me.Panel1.Controls.Add(Me.SimpleButton6)
        Me.Panel1.Controls.Add(Me.SimpleButton5)
        Me.Panel1.Controls.Add(Me.SimpleButton4)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.TxtDbPass)
        Me.Panel1.Controls.Add(Me.SmtpPrt)
        Me.Panel1.Controls.Add(Me.SimpleButton3)
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.PictureEdit1)
        Me.Panel1.Controls.Add(Me.CrmFirmId)
        Me.Panel1.Controls.Add(Me.LblCrmFirmId)
        Me.Panel1.Controls.Add(Me.CmbApplicationLayer)
        Me.Panel1.Controls.Add(Me.LblTxt13)
        Me.Panel1.Controls.Add(Me.CmbDatabaseLayer)
        Me.Panel1.Controls.Add(Me.LblTxt12)
        Me.Panel1.Controls.Add(Me.TxtCrmId)
        Me.Panel1.Controls.Add(Me.LblTxt11)
        Me.Panel1.Controls.Add(Me.TxtFirma)
        Me.Panel1.Controls.Add(Me.LblTxt10)
        Me.Panel1.Controls.Add(Me.TxtSqlServer)
        Me.Panel1.Controls.Add(Me.LblSqlServer)
        Me.Panel1.Controls.Add(Me.TxtSqlPassword)
        Me.Panel1.Controls.Add(Me.LblSqlPassword)
        Me.Panel1.Controls.Add(Me.TxtCrmNotification)
        Me.Panel1.Controls.Add(Me.LblCrmNotification)
        Me.Panel1.Controls.Add(Me.TxtLicenseNo)
        Me.Panel1.Controls.Add(Me.LblTxt24)
        Me.Panel1.Location = New System.Drawing.Point(3, 5)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(804, 745)
        Me.Panel1.TabIndex = 7
        Me.Panel1.Text = "Lisans Bilgileri"
        '
        'SvLicKeyBuy
        '
        Me.SvLicKeyBuy.Location = New System.Drawing.Point(199, 480)
        Me.SvLicKeyBuy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SvLicKeyBuy.Name = "SvLicKeyBuy"
        Me.SvLicKeyBuy.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SvLicKeyBuy.Properties.Appearance.Options.UseFont = True
        Me.SvLicKeyBuy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SvLicKeyBuy.Properties.DropDownRows = 8
        Me.SvLicKeyBuy.Properties.NullText = ""
        Me.SvLicKeyBuy.Size = New System.Drawing.Size(360, 36)
        Me.SvLicKeyBuy.TabIndex = 11
        '
        'LblTxt18
        '
        Me.LblTxt18.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt18.Appearance.Options.UseFont = True
        Me.LblTxt18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt18.Location = New System.Drawing.Point(14, 483)
        Me.LblTxt18.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt18.Name = "LblTxt18"
        Me.LblTxt18.Size = New System.Drawing.Size(167, 29)
        Me.LblTxt18.TabIndex = 579
        Me.LblTxt18.Text = "Lisans Anahtarı :"
        '
        'SvRemoteDBKey
        '
        Me.SvRemoteDBKey.Location = New System.Drawing.Point(419, 170)
        Me.SvRemoteDBKey.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SvRemoteDBKey.Name = "SvRemoteDBKey"
        Me.SvRemoteDBKey.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SvRemoteDBKey.Properties.Appearance.Options.UseFont = True
        Me.SvRemoteDBKey.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SvRemoteDBKey.Properties.MaxLength = 20
        Me.SvRemoteDBKey.Size = New System.Drawing.Size(208, 36)
        Me.SvRemoteDBKey.TabIndex = 5
        '
        'LblTxt9
        '
        Me.LblTxt9.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt9.Appearance.Options.UseFont = True
        Me.LblTxt9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt9.Location = New System.Drawing.Point(632, 311)
        Me.LblTxt9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt9.Name = "LblTxt9"
        Me.LblTxt9.Size = New System.Drawing.Size(169, 29)
        Me.LblTxt9.TabIndex = 577
        Me.LblTxt9.Text = "Lisans Anahtarı :"
        '
        'SirketKodu
        '
        Me.SirketKodu.Location = New System.Drawing.Point(614, 347)
        Me.SirketKodu.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SirketKodu.Name = "SirketKodu"
        Me.SirketKodu.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SirketKodu.Properties.Appearance.Options.UseFont = True
        Me.SirketKodu.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SirketKodu.Properties.MaxLength = 20
        Me.SirketKodu.Size = New System.Drawing.Size(178, 36)
        Me.SirketKodu.TabIndex = 576
        '
        'LblTxt8
        '
        Me.LblTxt8.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt8.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblTxt8.Appearance.Options.UseFont = True
        Me.LblTxt8.Appearance.Options.UseForeColor = True
        Me.LblTxt8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt8.Location = New System.Drawing.Point(624, 565)
        Me.LblTxt8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt8.Name = "LblTxt8"
        Me.LblTxt8.Size = New System.Drawing.Size(89, 29)
        Me.LblTxt8.TabIndex = 574
        Me.LblTxt8.Text = "Yılda Bir Kez"
        '
        'Lyil
        '
        Me.Lyil.Location = New System.Drawing.Point(624, 606)
        Me.Lyil.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Lyil.Name = "Lyil"
        Me.Lyil.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Lyil.Properties.Appearance.Options.UseFont = True
        Me.Lyil.Properties.BestFitRowCount = 100
        Me.Lyil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Lyil.Properties.DropDownRows = 9
        Me.Lyil.Properties.NullText = ""
        Me.Lyil.Properties.ValidateOnEnterKey = True
        Me.Lyil.Size = New System.Drawing.Size(163, 36)
        Me.Lyil.TabIndex = 575
        '
        'LblTxt7
        '
        Me.LblTxt7.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt7.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LblTxt7.Appearance.Options.UseFont = True
        Me.LblTxt7.Appearance.Options.UseForeColor = True
        Me.LblTxt7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt7.Location = New System.Drawing.Point(624, 480)
        Me.LblTxt7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt7.Name = "LblTxt7"
        Me.LblTxt7.Size = New System.Drawing.Size(57, 29)
        Me.LblTxt7.TabIndex = 572
        Me.LblTxt7.Text = "Süresiz"
        '
        'VsonLic
        '
        Me.VsonLic.Location = New System.Drawing.Point(624, 517)
        Me.VsonLic.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VsonLic.Name = "VsonLic"
        Me.VsonLic.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VsonLic.Properties.Appearance.Options.UseFont = True
        Me.VsonLic.Properties.BestFitRowCount = 100
        Me.VsonLic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VsonLic.Properties.DropDownRows = 9
        Me.VsonLic.Properties.NullText = ""
        Me.VsonLic.Properties.ValidateOnEnterKey = True
        Me.VsonLic.Size = New System.Drawing.Size(163, 36)
        Me.VsonLic.TabIndex = 573
        '
        'SvLicExt
        '
        Me.SvLicExt.Location = New System.Drawing.Point(570, 436)
        Me.SvLicExt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SvLicExt.Name = "SvLicExt"
        Me.SvLicExt.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SvLicExt.Properties.Appearance.Options.UseFont = True
        Me.SvLicExt.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SvLicExt.Properties.NullText = ""
        Me.SvLicExt.Size = New System.Drawing.Size(217, 36)
        Me.SvLicExt.TabIndex = 571
        Me.SvLicExt.ToolTip = "Ek lisans listesindeki kayıtlari silmek için seçili olarak kaydedin"
        '
        'LblTxt6
        '
        Me.LblTxt6.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt6.Appearance.Options.UseFont = True
        Me.LblTxt6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt6.Location = New System.Drawing.Point(614, 395)
        Me.LblTxt6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt6.Name = "LblTxt6"
        Me.LblTxt6.Size = New System.Drawing.Size(187, 29)
        Me.LblTxt6.TabIndex = 570
        Me.LblTxt6.Text = "Lisans Süresi Bitiş :"
        '
        'LictypeCb
        '
        Me.LictypeCb.EditValue = "Sunucu Lisansı"
        Me.LictypeCb.Location = New System.Drawing.Point(660, 214)
        Me.LictypeCb.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LictypeCb.Name = "LictypeCb"
        Me.LictypeCb.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LictypeCb.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LictypeCb.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LictypeCb.Properties.Appearance.Options.UseFont = True
        Me.LictypeCb.Properties.Appearance.Options.UseForeColor = True
        Me.LictypeCb.Properties.Appearance.Options.UseTextOptions = True
        Me.LictypeCb.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LictypeCb.Properties.Mask.BeepOnError = True
        Me.LictypeCb.Properties.Mask.EditMask = "Sunucu Lisansı|İstemci Lisansı"
        Me.LictypeCb.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.LictypeCb.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.LictypeCb.Properties.NullText = "Sunucu Lisansı"
        Me.LictypeCb.Properties.ReadOnly = True
        Me.LictypeCb.Properties.ValidateOnEnterKey = True
        Me.LictypeCb.Size = New System.Drawing.Size(127, 36)
        Me.LictypeCb.TabIndex = 568
        Me.LictypeCb.TabStop = False
        '
        'LblTxt5
        '
        Me.LblTxt5.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LblTxt5.Appearance.Options.UseFont = True
        Me.LblTxt5.Appearance.Options.UseForeColor = True
        Me.LblTxt5.Appearance.Options.UseTextOptions = True
        Me.LblTxt5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblTxt5.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LblTxt5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblTxt5.Location = New System.Drawing.Point(660, 135)
        Me.LblTxt5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt5.Name = "LblTxt5"
        Me.LblTxt5.Size = New System.Drawing.Size(127, 71)
        ToolTipTitleItem1.Text = "Sunucu Lisansı : Bu lisans, lisansın oluşturulduğu sunucuya bağlıdır. Değiştirilme" &
    "si halinde aşağıdaki lisans anahtarının yenilenmesi gerekir."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "İstemci Lisansı : Bu lisans, bilgisayarın ağda paylaşılan bir depolama alanına bağl" &
    "andığı şirketlerin lisanslandırılması içindir."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LblTxt5.SuperTip = SuperToolTip1
        Me.LblTxt5.TabIndex = 569
        Me.LblTxt5.Text = "Lisans Türü"
        '
        'LblTxt4
        '
        Me.LblTxt4.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt4.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LblTxt4.Appearance.Options.UseFont = True
        Me.LblTxt4.Appearance.Options.UseForeColor = True
        Me.LblTxt4.Appearance.Options.UseTextOptions = True
        Me.LblTxt4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LblTxt4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LblTxt4.Location = New System.Drawing.Point(570, 41)
        Me.LblTxt4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt4.Name = "LblTxt4"
        Me.LblTxt4.Size = New System.Drawing.Size(197, 26)
        Me.LblTxt4.TabIndex = 567
        Me.LblTxt4.Text = "Hizmetin Muhatap Uyeleri"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.Appearance.Options.UseForeColor = True
        Me.SimpleButton6.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.SimpleButton6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(500, 303)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(117, 37)
        ToolTipTitleItem2.Text = "Sunucu Lisansı : Bu lisans, lisansın oluşturulduğu sunucuya bağlıdır. Değiştirilme" &
    "si halinde aşağıdaki lisans anahtarının yenilenmesi gerekir."
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "-Müşteri Temsilci : Hesabı ile ilgili bilgilendirmelerin yapılacağı her şirket çal" &
    "ışanı aşağıya müşteri temsilcisi olarak eklenebilir.-"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SimpleButton6.SuperTip = SuperToolTip2
        Me.SimpleButton6.TabIndex = 566
        Me.SimpleButton6.TabStop = False
        Me.SimpleButton6.Text = "Liste Düzenle"
        '
        'SimpleButton5
        '
        Me.SimpleButton5.ImageOptions.Image = ImageResources.GetBitmap62()
        Me.SimpleButton5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton5.Location = New System.Drawing.Point(500, 37)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(41, 37)
        Me.SimpleButton5.TabIndex = 476
        Me.SimpleButton5.TabStop = False
        Me.SimpleButton5.ToolTip = "Hesaplama Yap"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.ImageOptions.Image = ImageResources.GetBitmap1010()
        Me.SimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton4.Location = New System.Drawing.Point(500, 213)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(41, 38)
        ToolTipTitleItem3.Text = "Sunucu Lisansı : Bu lisans, lisansın oluşturulduğu sunucuya bağlıdır. Değiştirilme" &
    "si halinde aşağıdaki lisans anahtarının yenilenmesi gerekir."
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Lisans anahtarını panoya kopyalar."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "-Seçilen lisans türüne göre oluşturulan lisans anahtarını panoya kopyalar."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.SimpleButton4.SuperTip = SuperToolTip3
        Me.SimpleButton4.TabIndex = 475
        Me.SimpleButton4.TabStop = False
        Me.SimpleButton4.Text = "SimpleButton4"
        '
        'Panel2
        '
        Me.Panel2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Panel2.Appearance.Options.UseFont = True
        Me.Panel2.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Panel2.AppearanceCaption.Options.UseFont = True
        Me.Panel2.Controls.Add(Me.KolonAdı2)
        Me.Panel2.Controls.Add(Me.LblTxt3)
        Me.Panel2.Controls.Add(Me.BtnCompanyCodeList)
        Me.Panel2.Controls.Add(Me.LookUpEdit1)
        Me.Panel2.Controls.Add(Me.KolonAdı9)
        Me.Panel2.Controls.Add(Me.TxtDbSize)
        Me.Panel2.Controls.Add(Me.KolonAdı8)
        Me.Panel2.Controls.Add(Me.LblTxt1)
        Me.Panel2.Controls.Add(Me.TxtCrmCompanyId)
        Me.Panel2.Controls.Add(Me.TxtDbSrv)
        Me.Panel2.Location = New System.Drawing.Point(14, 524)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(603, 210)
        Me.Panel2.TabIndex = 473
        Me.Panel2.Text = "Talep"
        '
        'LblTxt3
        '
        Me.LblTxt3.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt3.Appearance.Options.UseFont = True
        Me.LblTxt3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt3.Location = New System.Drawing.Point(13, 174)
        Me.LblTxt3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt3.Name = "LblTxt3"
        Me.LblTxt3.Size = New System.Drawing.Size(36, 29)
        Me.LblTxt3.TabIndex = 476
        Me.LblTxt3.Text = "Adet"
        '
        'GroupControl3
        '
        Me.BtnCompanyCodeList.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.BtnCompanyCodeList.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BtnCompanyCodeList.Location = New System.Drawing.Point(553, 126)
        Me.BtnCompanyCodeList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnCompanyCodeList.Name = "GroupControl3"
        Me.BtnCompanyCodeList.Size = New System.Drawing.Size(38, 37)
        Me.BtnCompanyCodeList.TabIndex = 475
        Me.BtnCompanyCodeList.TabStop = False
        Me.BtnCompanyCodeList.Text = "GroupControl3"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(185, 126)
        Me.LookUpEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LookUpEdit1.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.DropDownRows = 14
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Size = New System.Drawing.Size(360, 36)
        Me.LookUpEdit1.TabIndex = 4
        '
        'KolonAdı9
        '
        Me.KolonAdı9.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KolonAdı9.Appearance.Options.UseFont = True
        Me.KolonAdı9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.KolonAdı9.Location = New System.Drawing.Point(13, 129)
        Me.KolonAdı9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.KolonAdı9.Name = "KolonAdı9"
        Me.KolonAdı9.Size = New System.Drawing.Size(83, 29)
        Me.KolonAdı9.TabIndex = 474
        Me.KolonAdı9.Text = "ŞirketKodu :"
        '
        'TxtDbSize
        '
        Me.TxtDbSize.Location = New System.Drawing.Point(185, 170)
        Me.TxtDbSize.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDbSize.Name = "TxtDbSize"
        Me.TxtDbSize.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtDbSize.Properties.Appearance.Options.UseFont = True
        Me.TxtDbSize.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtDbSize.Properties.MaxLength = 10
        Me.TxtDbSize.Size = New System.Drawing.Size(152, 36)
        Me.TxtDbSize.TabIndex = 5
        '
        'KolonAdı8
        '
        Me.KolonAdı8.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KolonAdı8.Appearance.Options.UseFont = True
        Me.KolonAdı8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.KolonAdı8.Location = New System.Drawing.Point(13, 41)
        Me.KolonAdı8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.KolonAdı8.Name = "KolonAdı8"
        Me.KolonAdı8.Size = New System.Drawing.Size(132, 29)
        Me.KolonAdı8.TabIndex = 468
        Me.KolonAdı8.Text = "Firma Kodu :"
        '
        'LblTxt1
        '
        Me.LblTxt1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt1.Appearance.Options.UseFont = True
        Me.LblTxt1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt1.Location = New System.Drawing.Point(13, 85)
        Me.LblTxt1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt1.Name = "LblTxt1"
        Me.LblTxt1.Size = New System.Drawing.Size(127, 29)
        Me.LblTxt1.TabIndex = 470
        Me.LblTxt1.Text = "Talep"
        '
        'TxtCrmCompanyId
        '
        Me.TxtCrmCompanyId.Location = New System.Drawing.Point(185, 81)
        Me.TxtCrmCompanyId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCrmCompanyId.Name = "TxtCrmCompanyId"
        Me.TxtCrmCompanyId.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtCrmCompanyId.Properties.Appearance.Options.UseFont = True
        Me.TxtCrmCompanyId.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtCrmCompanyId.Properties.MaxLength = 50
        Me.TxtCrmCompanyId.Size = New System.Drawing.Size(360, 36)
        Me.TxtCrmCompanyId.TabIndex = 2
        '
        'TxtDbSrv
        '
        Me.TxtDbSrv.Location = New System.Drawing.Point(185, 37)
        Me.TxtDbSrv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDbSrv.Name = "TxtDbSrv"
        Me.TxtDbSrv.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtDbSrv.Properties.Appearance.Options.UseFont = True
        Me.TxtDbSrv.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TxtDbSrv.Properties.Items.AddRange(New Object() {"Sql Kurulu", "Sql Kurulu Değil"})
        Me.TxtDbSrv.Properties.MaxLength = 50
        Me.TxtDbSrv.Size = New System.Drawing.Size(360, 36)
        Me.TxtDbSrv.TabIndex = 1
        '
        'TxtDbPass
        '
        Me.TxtDbPass.Location = New System.Drawing.Point(199, 127)
        Me.TxtDbPass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtDbPass.Name = "TxtDbPass"
        Me.TxtDbPass.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtDbPass.Properties.Appearance.Options.UseFont = True
        Me.TxtDbPass.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtDbPass.Properties.MaxLength = 20
        Me.TxtDbPass.Size = New System.Drawing.Size(294, 36)
        Me.TxtDbPass.TabIndex = 3
        '
        'SmtpPrt
        '
        Me.SmtpPrt.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SmtpPrt.Appearance.Options.UseFont = True
        Me.SmtpPrt.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SmtpPrt.Location = New System.Drawing.Point(14, 130)
        Me.SmtpPrt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SmtpPrt.Name = "SmtpPrt"
        Me.SmtpPrt.Size = New System.Drawing.Size(68, 29)
        Me.SmtpPrt.TabIndex = 466
        Me.SmtpPrt.Text = "Şifre  :"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SimpleButton3.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton3.Location = New System.Drawing.Point(567, 391)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(38, 37)
        Me.SimpleButton3.TabIndex = 464
        Me.SimpleButton3.TabStop = False
        Me.SimpleButton3.Text = "SimpleButton3"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SimpleButton1.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SimpleButton1.Location = New System.Drawing.Point(567, 347)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(38, 37)
        Me.SimpleButton1.TabIndex = 463
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "SimpleButton1"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = ImageResources.BitmapResource004()
        Me.PictureEdit1.Location = New System.Drawing.Point(453, 303)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(41, 37)
        Me.PictureEdit1.TabIndex = 462
        '
        'CrmFirmId
        '
        Me.CrmFirmId.Location = New System.Drawing.Point(199, 347)
        Me.CrmFirmId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CrmFirmId.Name = "CrmFirmId"
        Me.CrmFirmId.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CrmFirmId.Properties.Appearance.Options.UseFont = True
        Me.CrmFirmId.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CrmFirmId.Properties.DropDownRows = 14
        Me.CrmFirmId.Properties.NullText = ""
        Me.CrmFirmId.Size = New System.Drawing.Size(360, 36)
        Me.CrmFirmId.TabIndex = 8
        '
        'GroupControl4
        '
        Me.LblCrmFirmId.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblCrmFirmId.Appearance.Options.UseFont = True
        Me.LblCrmFirmId.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblCrmFirmId.Location = New System.Drawing.Point(14, 351)
        Me.LblCrmFirmId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCrmFirmId.Name = "GroupControl4"
        Me.LblCrmFirmId.Size = New System.Drawing.Size(60, 29)
        Me.LblCrmFirmId.TabIndex = 106
        Me.LblCrmFirmId.Text = "Crm Id :"
        '
        'Layout
        '
        Me.CmbApplicationLayer.Location = New System.Drawing.Point(199, 436)
        Me.CmbApplicationLayer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbApplicationLayer.Name = "Layout"
        Me.CmbApplicationLayer.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CmbApplicationLayer.Properties.Appearance.Options.UseFont = True
        Me.CmbApplicationLayer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbApplicationLayer.Properties.DropDownRows = 8
        Me.CmbApplicationLayer.Properties.NullText = ""
        Me.CmbApplicationLayer.Size = New System.Drawing.Size(360, 36)
        ToolTipTitleItem5.Text = "Sunucu Lisansı : Bu lisans, lisansın oluşturulduğu sunucuya bağlıdır. Değiştirilme" &
    "si halinde aşağıdaki lisans anahtarının yenilenmesi gerekir."
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Self host ERP Sistemi kullanıyorsanız Standart seçiniz."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.CmbApplicationLayer.SuperTip = SuperToolTip4
        Me.CmbApplicationLayer.TabIndex = 10
        '
        'LblTxt13
        '
        Me.LblTxt13.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt13.Appearance.Options.UseFont = True
        Me.LblTxt13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt13.Location = New System.Drawing.Point(14, 439)
        Me.LblTxt13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt13.Name = "LblTxt13"
        Me.LblTxt13.Size = New System.Drawing.Size(188, 29)
        Me.LblTxt13.TabIndex = 104
        Me.LblTxt13.Text = "Uygulama Katmanı :"
        '
        'GrpBox1
        '
        Me.CmbDatabaseLayer.Location = New System.Drawing.Point(199, 391)
        Me.CmbDatabaseLayer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbDatabaseLayer.Name = "GrpBox1"
        Me.CmbDatabaseLayer.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CmbDatabaseLayer.Properties.Appearance.Options.UseFont = True
        Me.CmbDatabaseLayer.Properties.BestFitRowCount = 100
        Me.CmbDatabaseLayer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(Global.DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CmbDatabaseLayer.Properties.DropDownRows = 14
        Me.CmbDatabaseLayer.Properties.NullText = ""
        Me.CmbDatabaseLayer.Properties.ValidateOnEnterKey = True
        Me.CmbDatabaseLayer.Size = New System.Drawing.Size(360, 36)
        Me.CmbDatabaseLayer.TabIndex = 9
        '
        'LblTxt12
        '
        Me.LblTxt12.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt12.Appearance.Options.UseFont = True
        Me.LblTxt12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt12.Location = New System.Drawing.Point(14, 395)
        Me.LblTxt12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt12.Name = "LblTxt12"
        Me.LblTxt12.Size = New System.Drawing.Size(132, 29)
        Me.LblTxt12.TabIndex = 102
        Me.LblTxt12.Text = "Veritabanı Katmanı :"
        '
        'TxtCrmId
        '
        Me.TxtCrmId.Location = New System.Drawing.Point(199, 303)
        Me.TxtCrmId.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCrmId.Name = "TxtCrmId"
        Me.TxtCrmId.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtCrmId.Properties.Appearance.Options.UseFont = True
        Me.TxtCrmId.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtCrmId.Properties.MaxLength = 12
        Me.TxtCrmId.Size = New System.Drawing.Size(251, 36)
        Me.TxtCrmId.TabIndex = 7
        '
        'LblTxt11
        '
        Me.LblTxt11.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt11.Appearance.Options.UseFont = True
        Me.LblTxt11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt11.Location = New System.Drawing.Point(14, 306)
        Me.LblTxt11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt11.Name = "LblTxt11"
        Me.LblTxt11.Size = New System.Drawing.Size(51, 29)
        Me.LblTxt11.TabIndex = 101
        Me.LblTxt11.Text = "Crm ID :"
        '
        'TxtFirma
        '
        Me.TxtFirma.Location = New System.Drawing.Point(199, 258)
        Me.TxtFirma.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtFirma.Name = "Firma :"
        Me.TxtFirma.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtFirma.Properties.Appearance.Options.UseFont = True
        Me.TxtFirma.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtFirma.Properties.MaxLength = 60
        Me.TxtFirma.Size = New System.Drawing.Size(496, 36)
        Me.TxtFirma.TabIndex = 6
        '
        'LblTxt10
        '
        Me.LblTxt10.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblTxt10.Appearance.Options.UseFont = True
        Me.LblTxt10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblTxt10.Location = New System.Drawing.Point(14, 262)
        Me.LblTxt10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblTxt10.Name = "LblTxt10"
        Me.LblTxt10.Size = New System.Drawing.Size(56, 29)
        Me.LblTxt10.TabIndex = 99
        Me.LblTxt10.Text = "Firma :"
        '
        'SimpleButton8
        '
        Me.TxtSqlServer.Location = New System.Drawing.Point(199, 170)
        Me.TxtSqlServer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtSqlServer.Name = "SimpleButton8"
        Me.TxtSqlServer.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtSqlServer.Properties.Appearance.Options.UseFont = True
        Me.TxtSqlServer.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtSqlServer.Properties.MaxLength = 20
        Me.TxtSqlServer.Size = New System.Drawing.Size(212, 36)
        Me.TxtSqlServer.TabIndex = 4
        '
        'LblSqlServer
        '
        Me.LblSqlServer.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblSqlServer.Appearance.Options.UseFont = True
        Me.LblSqlServer.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSqlServer.Location = New System.Drawing.Point(14, 174)
        Me.LblSqlServer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSqlServer.Name = "LblSqlServer"
        Me.LblSqlServer.Size = New System.Drawing.Size(182, 24)
        Me.LblSqlServer.TabIndex = 97
        Me.LblSqlServer.Text = "MsSql Server Adı :"
        '
        'SimpleButton9
        '
        Me.TxtSqlPassword.Location = New System.Drawing.Point(199, 214)
        Me.TxtSqlPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtSqlPassword.Name = "SimpleButton9"
        Me.TxtSqlPassword.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtSqlPassword.Properties.Appearance.Options.UseFont = True
        Me.TxtSqlPassword.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtSqlPassword.Properties.MaxLength = 16
        Me.TxtSqlPassword.Size = New System.Drawing.Size(294, 36)
        Me.TxtSqlPassword.TabIndex = 5
        '
        'LblSqlPassword
        '
        Me.LblSqlPassword.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblSqlPassword.Appearance.Options.UseFont = True
        Me.LblSqlPassword.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblSqlPassword.Location = New System.Drawing.Point(14, 218)
        Me.LblSqlPassword.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblSqlPassword.Name = "LblSqlPassword"
        Me.LblSqlPassword.Size = New System.Drawing.Size(146, 29)
        Me.LblSqlPassword.TabIndex = 95
        Me.LblSqlPassword.Text = "MsSql Şifresi :"
        '
        'SimpleButton10
        '
        Me.TxtCrmNotification.Location = New System.Drawing.Point(199, 81)
        Me.TxtCrmNotification.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCrmNotification.Name = "SimpleButton10"
        Me.TxtCrmNotification.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TxtCrmNotification.Properties.Appearance.Options.UseFont = True
        Me.TxtCrmNotification.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TxtCrmNotification.Properties.MaxLength = 50
        Me.TxtCrmNotification.Size = New System.Drawing.Size(496, 36)
        Me.TxtCrmNotification.TabIndex = 2
        '
        'LblCrmNotification
        '
        Me.LblCrmNotification.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblCrmNotification.Appearance.Options.UseFont = True
        Me.LblCrmNotification.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LblCrmNotification.Location = New System.Drawing.Point(14, 85)
        Me.LblCrmNotification.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblCrmNotification.Name = "LblCrmNotification"
        Me.LblCrmNotification.Size = New System.Drawing.Size(117, 29)
        Me.LblCrmNotification.TabIndex = 2
        Me.LblCrmNotification.Text = "Crm Bildirimi :"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'KolonAdı2
        '
        Me.KolonAdı2.Location = New System.Drawing.Point(551, 82)
        Me.KolonAdı2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.KolonAdı2.Name = "KolonAdı2"
        Me.KolonAdı2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KolonAdı2.Properties.Appearance.Options.UseFont = True
        Me.KolonAdı2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.KolonAdı2.Properties.MaxLength = 10
        Me.KolonAdı2.Size = New System.Drawing.Size(47, 36)
        Me.KolonAdı2.TabIndex = 3
        '
        'FrmAddWin_lic
        '
        Me.AcceptButton = Me.sbyeni
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(808, 844)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.IconOptions.Icon = CType(resources.GetObject("FrmAddWin_lic.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "FrmAddWin_lic"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisans Ekle"
        CType(Me.TxtLicenseNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.SvLicKeyBuy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvRemoteDBKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SirketKodu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Lyil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VsonLic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SvLicExt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LictypeCb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDbSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCrmCompanyId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDbSrv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDbPass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CrmFirmId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbApplicationLayer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CmbDatabaseLayer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCrmId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFirma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSqlServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSqlPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCrmNotification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KolonAdı2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CategoryLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AccountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OvertimeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ScheduleLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ShiftLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.EmployeeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.SixthLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.SeventhLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.TaxNumberTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ParentLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.FifthLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.TaxNumberStatusIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrintDescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IncentiveLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.Detail1TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Detail2TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Detail3TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Detail4TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.TaxOfficeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.RemarksMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.ValueTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.NoteMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActiveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Detail5TextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SubNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SubDescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SubCodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SubNotesTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TypeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.OpeningDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.OpeningNoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DefaultTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NumberTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.NumberTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.ActionButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.tePrefix = New DevExpress.XtraEditors.TextEdit()
        Me.teStoreCode = New DevExpress.XtraEditors.LookUpEdit()
        Me.leOwner = New DevExpress.XtraEditors.LookUpEdit()
        Me.DeliveryContact = New DevExpress.XtraEditors.TextEdit()
        Me.DeliveryContactCode = New DevExpress.XtraEditors.TextEdit()
        Me.CompanyCode1 = New DevExpress.XtraEditors.TextEdit()
        Me.DeliveryAddress = New DevExpress.XtraEditors.TextEdit()
        Me.deliveryCompanyName = New DevExpress.XtraEditors.LookUpEdit()
        Me.Controls.Add(DockedPanel(Me.CodeTextEdit, Me.CategoryLookUpEdit, Me.CodeEdit, Me.AccountEdit, Me.OvertimeLookUpEdit, Me.ScheduleLookUpEdit,
            Me.ShiftLookUpEdit, Me.EmployeeLookUpEdit, Me.SixthLookUpEdit, Me.SeventhLookUpEdit, Me.TaxNumberTextEdit, Me.StatusLookUpEdit, Me.NameTextEdit,
            Me.ParentLookUpEdit, Me.FirstLookUpEdit, Me.SecondLookUpEdit, Me.ThirdLookUpEdit, Me.FourthLookUpEdit, Me.FifthLookUpEdit, Me.TaxNumberStatusIcon,
            Me.NameEdit, Me.DescriptionTextEdit, Me.PrintDescriptionTextEdit, Me.IncentiveLookUpEdit, Me.Detail1TextEdit, Me.Detail2TextEdit,
            Me.Detail3TextEdit, Me.Detail4TextEdit, Me.DetailLookUpEdit, Me.TaxOfficeLookUpEdit, Me.InfoTextEdit, Me.DescriptionMemoEdit, Me.RemarksMemoEdit,
            Me.ValueTextEdit1, Me.ValueTextEdit2, Me.NoteMemoEdit, Me.GroupLookUpEdit, Me.SaveButton, Me.ActiveCheckEdit, Me.Detail5TextEdit,
            Me.SubNameTextEdit, Me.SubDescriptionTextEdit, Me.SubCodeTextEdit, Me.SubNotesTextEdit, Me.TypeLookUpEdit, Me.OpeningDateEdit,
            Me.OpeningNoteTextEdit, Me.DefaultTextEdit, Me.NumberTextEdit1, Me.NumberTextEdit2, Me.StatusLabel, Me.OptionsGroupControl, Me.ActionButton1,
            Me.ActionButton2, Me.ActionButton3, Me.tePrefix, Me.teStoreCode, Me.leOwner, Me.DeliveryContact, Me.DeliveryContactCode, Me.CompanyCode1,
            Me.DeliveryAddress, Me.deliveryCompanyName))
    End Sub
End Class
