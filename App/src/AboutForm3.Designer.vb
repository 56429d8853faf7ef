<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm3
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
    Me.ProductInfoGroup = New DevExpress.XtraEditors.GroupControl()
    Me.ProductNameLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ProductVersionLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ProductDateLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ProductAuthorLabel = New DevExpress.XtraEditors.LabelControl()
    Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
    Me.SummaryTitleLabel = New DevExpress.XtraEditors.LabelControl()
    Me.SummaryTotalLabel = New DevExpress.XtraEditors.LabelControl()
    Me.SummaryStatusLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ContactGroup = New DevExpress.XtraEditors.GroupControl()
    Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ContactEmailLink = New DevExpress.XtraEditors.HyperLinkEdit()
    Me.WebsiteLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ContactNameLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ContactPhoneLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ContactEmailLabel = New DevExpress.XtraEditors.LabelControl()
    Me.CopyrightLabel = New DevExpress.XtraEditors.LabelControl()
    Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
    Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
    Me.DetailsTitleLabel = New DevExpress.XtraEditors.LabelControl()
    Me.DetailsWebLink = New DevExpress.XtraEditors.HyperLinkEdit()
    Me.DetailsDateLabel = New DevExpress.XtraEditors.LabelControl()
    Me.DetailsSupportLink = New DevExpress.XtraEditors.HyperLinkEdit()
    Me.DetailsNoteLabel = New DevExpress.XtraEditors.LabelControl()
    Me.DetailsSourceLink = New DevExpress.XtraEditors.HyperLinkEdit()
    Me.DetailsSocialLabel = New DevExpress.XtraEditors.LabelControl()
    Me.LicenseLink = New DevExpress.XtraEditors.HyperLinkEdit()
    Me.ChangelogLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ChangelogLink = New DevExpress.XtraEditors.HyperLinkEdit()
    Me.ReleaseLabel = New DevExpress.XtraEditors.LabelControl()
    Me.ReleaseLink = New DevExpress.XtraEditors.HyperLinkEdit()
    Me.BuildLabel = New DevExpress.XtraEditors.LabelControl()
    Me.BuildLink = New DevExpress.XtraEditors.HyperLinkEdit()
    CType(Me.ProductInfoGroup, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ProductInfoGroup.SuspendLayout()
    CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SummaryGroup.SuspendLayout()
    CType(Me.ContactGroup, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.ContactGroup.SuspendLayout()
    CType(Me.ContactEmailLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.HeaderGroup.SuspendLayout()
    CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.DetailsGroup.SuspendLayout()
    CType(Me.DetailsWebLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DetailsSupportLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DetailsSourceLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LicenseLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChangelogLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ReleaseLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BuildLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'ProductInfoGroup
    '
    Me.ProductInfoGroup.Controls.Add(Me.ProductNameLabel)
    Me.ProductInfoGroup.Controls.Add(Me.ProductVersionLabel)
    Me.ProductInfoGroup.Controls.Add(Me.ProductDateLabel)
    Me.ProductInfoGroup.Controls.Add(Me.ProductAuthorLabel)
    Me.ProductInfoGroup.Location = New System.Drawing.Point(158, 12)
    Me.ProductInfoGroup.Name = "GroupControl1"
    Me.ProductInfoGroup.Size = New System.Drawing.Size(305, 123)
    Me.ProductInfoGroup.TabIndex = 0
    Me.ProductInfoGroup.Text = "Hizmet"
    '
    'ProductNameLabel
    '
    Me.ProductNameLabel.Location = New System.Drawing.Point(14, 75)
    Me.ProductNameLabel.Name = "LabelControl7"
    Me.ProductNameLabel.Size = New System.Drawing.Size(84, 13)
    Me.ProductNameLabel.TabIndex = 4
    Me.ProductNameLabel.Text = "IP: xxx.xxx.xxx.xxx"
    '
    'ProductVersionLabel
    '
    Me.ProductVersionLabel.Location = New System.Drawing.Point(14, 94)
    Me.ProductVersionLabel.Name = "LabelControl18"
    Me.ProductVersionLabel.Size = New System.Drawing.Size(270, 13)
    Me.ProductVersionLabel.TabIndex = 3
    Me.ProductVersionLabel.Text = "E-Mail: info@ornekyazilim.example"
    '
    'ProductDateLabel
    '
    Me.ProductDateLabel.Location = New System.Drawing.Point(14, 56)
    Me.ProductDateLabel.Name = "LabelControl12"
    Me.ProductDateLabel.Size = New System.Drawing.Size(61, 13)
    Me.ProductDateLabel.TabIndex = 2
    Me.ProductDateLabel.Text = "Sunucu: 1.0"
    '
    'ProductAuthorLabel
    '
    Me.ProductAuthorLabel.Location = New System.Drawing.Point(14, 37)
    Me.ProductAuthorLabel.Name = "LabelControl3"
    Me.ProductAuthorLabel.Size = New System.Drawing.Size(55, 13)
    Me.ProductAuthorLabel.TabIndex = 1
    Me.ProductAuthorLabel.Text = "Version: 5.0"
    '
    'SummaryGroup
    '
    Me.SummaryGroup.Controls.Add(Me.SummaryTitleLabel)
    Me.SummaryGroup.Controls.Add(Me.SummaryTotalLabel)
    Me.SummaryGroup.Controls.Add(Me.SummaryStatusLabel)
    Me.SummaryGroup.Location = New System.Drawing.Point(12, 12)
    Me.SummaryGroup.Name = "GroupControl2"
    Me.SummaryGroup.Size = New System.Drawing.Size(140, 123)
    Me.SummaryGroup.TabIndex = 1
    Me.SummaryGroup.Text = "Örnek Yazılım"
    '
    'SummaryTitleLabel
    '
    Me.SummaryTitleLabel.Location = New System.Drawing.Point(15, 75)
    Me.SummaryTitleLabel.Name = "LabelControl6"
    Me.SummaryTitleLabel.Size = New System.Drawing.Size(62, 13)
    Me.SummaryTitleLabel.TabIndex = 2
    Me.SummaryTitleLabel.Text = "Örnekkent/Txt"
    '
    'SummaryTotalLabel
    '
    Me.SummaryTotalLabel.Location = New System.Drawing.Point(15, 56)
    Me.SummaryTotalLabel.Name = "LabelControl5"
    Me.SummaryTotalLabel.Size = New System.Drawing.Size(75, 13)
    Me.SummaryTotalLabel.TabIndex = 1
    Me.SummaryTotalLabel.Text = "www.ornekyazilim.example"
    '
    'SummaryStatusLabel
    '
    Me.SummaryStatusLabel.Location = New System.Drawing.Point(15, 37)
    Me.SummaryStatusLabel.Name = "LabelControl2"
    Me.SummaryStatusLabel.Size = New System.Drawing.Size(64, 13)
    Me.SummaryStatusLabel.TabIndex = 0
    Me.SummaryStatusLabel.Text = "Ticari Belge"
    '
    'ContactGroup
    '
    Me.ContactGroup.Controls.Add(Me.DescriptionLabel)
    Me.ContactGroup.Controls.Add(Me.ContactEmailLink)
    Me.ContactGroup.Controls.Add(Me.WebsiteLabel)
    Me.ContactGroup.Controls.Add(Me.ContactNameLabel)
    Me.ContactGroup.Controls.Add(Me.ContactPhoneLabel)
    Me.ContactGroup.Controls.Add(Me.ContactEmailLabel)
    Me.ContactGroup.Location = New System.Drawing.Point(12, 141)
    Me.ContactGroup.Name = "GroupControl3"
    Me.ContactGroup.Size = New System.Drawing.Size(619, 159)
    Me.ContactGroup.TabIndex = 2
    Me.ContactGroup.Text = "Geliştirici ve En cok bilinenler"
    '
    'DescriptionLabel
    '
    Me.DescriptionLabel.Location = New System.Drawing.Point(15, 114)
    Me.DescriptionLabel.Name = "LabelControl13"
    Me.DescriptionLabel.Size = New System.Drawing.Size(324, 13)
    Me.DescriptionLabel.TabIndex = 5
    Me.DescriptionLabel.Text = "windows, linux ve mac için ücretsiz kullanılabilir lisanssız kurulum uygulanabili" & _
    "r."
    '
    'ContactEmailLink
    '
    Me.ContactEmailLink.EditValue = "https://www.php.net/"
    Me.ContactEmailLink.Location = New System.Drawing.Point(15, 133)
    Me.ContactEmailLink.Name = "HyperLinkEdit4"
    Me.ContactEmailLink.Size = New System.Drawing.Size(406, 20)
    Me.ContactEmailLink.TabIndex = 4
    '
    'WebsiteLabel
    '
    Me.WebsiteLabel.Location = New System.Drawing.Point(15, 56)
    Me.WebsiteLabel.Name = "LabelControl10"
    Me.WebsiteLabel.Size = New System.Drawing.Size(512, 13)
    Me.WebsiteLabel.TabIndex = 3
    Me.WebsiteLabel.Text = "Sunucu tarafında çalışan, HTML içinde gömülü yapılabilen betik dili. jQuery, Word" & _
    "press, Drupal, phpBB ve MediaWiki uygulamaları PHP ile yazılmış en popüler uygul" & _
    "amalardandır."
    '
    'ContactNameLabel
    '
    Me.ContactNameLabel.Location = New System.Drawing.Point(15, 94)
    Me.ContactNameLabel.Name = "LabelControl9"
    Me.ContactNameLabel.Size = New System.Drawing.Size(236, 13)
    Me.ContactNameLabel.TabIndex = 2
    Me.ContactNameLabel.Text = "Netbeans(Java, Python, js, Ruby, PHP)"
    '
    'ContactPhoneLabel
    '
    Me.ContactPhoneLabel.Location = New System.Drawing.Point(15, 75)
    Me.ContactPhoneLabel.Name = "LabelControl11"
    Me.ContactPhoneLabel.Size = New System.Drawing.Size(157, 13)
    Me.ContactPhoneLabel.TabIndex = 1
    Me.ContactPhoneLabel.Text = "PHP (Hypertext Prosessert)"
    '
    'ContactEmailLabel
    '
    Me.ContactEmailLabel.Location = New System.Drawing.Point(15, 37)
    Me.ContactEmailLabel.Name = "LabelControl14"
    Me.ContactEmailLabel.Size = New System.Drawing.Size(288, 13)
    Me.ContactEmailLabel.TabIndex = 0
    Me.ContactEmailLabel.Text = "AppServ(Linux, Mysql, Influx, mongodb, Nginx ve Nodejs)"
    '
    'CopyrightLabel
    '
    Me.CopyrightLabel.Location = New System.Drawing.Point(5, 35)
    Me.CopyrightLabel.Name = "LabelControl15"
    Me.CopyrightLabel.Size = New System.Drawing.Size(137, 13)
    Me.CopyrightLabel.TabIndex = 3
    Me.CopyrightLabel.Text = "Yazılım ve Geliştirme"
    '
    'HeaderGroup
    '
    Me.HeaderGroup.Controls.Add(Me.CopyrightLabel)
    Me.HeaderGroup.Location = New System.Drawing.Point(469, 14)
    Me.HeaderGroup.Name = "GroupControl5"
    Me.HeaderGroup.Size = New System.Drawing.Size(162, 120)
    Me.HeaderGroup.TabIndex = 4
    Me.HeaderGroup.Text = "Satış"
    '
    'DetailsGroup
    '
    Me.DetailsGroup.Controls.Add(Me.BuildLabel)
    Me.DetailsGroup.Controls.Add(Me.BuildLink)
    Me.DetailsGroup.Controls.Add(Me.DetailsTitleLabel)
    Me.DetailsGroup.Controls.Add(Me.DetailsWebLink)
    Me.DetailsGroup.Controls.Add(Me.DetailsDateLabel)
    Me.DetailsGroup.Controls.Add(Me.DetailsSupportLink)
    Me.DetailsGroup.Controls.Add(Me.DetailsNoteLabel)
    Me.DetailsGroup.Controls.Add(Me.DetailsSourceLink)
    Me.DetailsGroup.Controls.Add(Me.DetailsSocialLabel)
    Me.DetailsGroup.Controls.Add(Me.LicenseLink)
    Me.DetailsGroup.Controls.Add(Me.ChangelogLabel)
    Me.DetailsGroup.Controls.Add(Me.ChangelogLink)
    Me.DetailsGroup.Controls.Add(Me.ReleaseLabel)
    Me.DetailsGroup.Controls.Add(Me.ReleaseLink)
    Me.DetailsGroup.Location = New System.Drawing.Point(12, 308)
    Me.DetailsGroup.Name = "GroupControl4"
    Me.DetailsGroup.Size = New System.Drawing.Size(619, 337)
    Me.DetailsGroup.TabIndex = 5
    Me.DetailsGroup.Text = "Örnek Yazılım"
    '
    'DetailsTitleLabel
    '
    Me.DetailsTitleLabel.Location = New System.Drawing.Point(15, 248)
    Me.DetailsTitleLabel.Name = "LabelControl23"
    Me.DetailsTitleLabel.Size = New System.Drawing.Size(147, 13)
    Me.DetailsTitleLabel.TabIndex = 17
    Me.DetailsTitleLabel.Text = "Whatsapp Iletisim Numarası"
    '
    'DetailsWebLink
    '
    Me.DetailsWebLink.EditValue = "https://wa.me/905550000000"
    Me.DetailsWebLink.Location = New System.Drawing.Point(15, 267)
    Me.DetailsWebLink.Name = "HyperLinkEdit8"
    Me.DetailsWebLink.Size = New System.Drawing.Size(406, 20)
    Me.DetailsWebLink.TabIndex = 16
    '
    'DetailsDateLabel
    '
    Me.DetailsDateLabel.Location = New System.Drawing.Point(15, 204)
    Me.DetailsDateLabel.Name = "LabelControl22"
    Me.DetailsDateLabel.Size = New System.Drawing.Size(170, 13)
    Me.DetailsDateLabel.TabIndex = 15
    Me.DetailsDateLabel.Text = "Whatsapp sayfa ve Profil"
    '
    'DetailsSupportLink
    '
    Me.DetailsSupportLink.EditValue = "https://wa.me/"
    Me.DetailsSupportLink.Location = New System.Drawing.Point(15, 223)
    Me.DetailsSupportLink.Name = "HyperLinkEdit7"
    Me.DetailsSupportLink.Size = New System.Drawing.Size(406, 20)
    Me.DetailsSupportLink.TabIndex = 14
    '
    'DetailsNoteLabel
    '
    Me.DetailsNoteLabel.Location = New System.Drawing.Point(15, 159)
    Me.DetailsNoteLabel.Name = "LabelControl21"
    Me.DetailsNoteLabel.Size = New System.Drawing.Size(103, 13)
    Me.DetailsNoteLabel.TabIndex = 13
    Me.DetailsNoteLabel.Text = "Skype Profil Adresi"
    '
    'DetailsSourceLink
    '
    Me.DetailsSourceLink.EditValue = "https://www.skype.com/en/"
    Me.DetailsSourceLink.Location = New System.Drawing.Point(15, 178)
    Me.DetailsSourceLink.Name = "HyperLinkEdit6"
    Me.DetailsSourceLink.Size = New System.Drawing.Size(406, 20)
    Me.DetailsSourceLink.TabIndex = 12
    '
    'DetailsSocialLabel
    '
    Me.DetailsSocialLabel.Location = New System.Drawing.Point(15, 114)
    Me.DetailsSocialLabel.Name = "LabelControl20"
    Me.DetailsSocialLabel.Size = New System.Drawing.Size(67, 13)
    Me.DetailsSocialLabel.TabIndex = 11
    Me.DetailsSocialLabel.Text = "Instagram"
    '
    'LicenseLink
    '
    Me.LicenseLink.EditValue = "https://www.instagram.com"
    Me.LicenseLink.Location = New System.Drawing.Point(15, 133)
    Me.LicenseLink.Name = "HyperLinkEdit5"
    Me.LicenseLink.Size = New System.Drawing.Size(406, 20)
    Me.LicenseLink.TabIndex = 10
    '
    'ChangelogLabel
    '
    Me.ChangelogLabel.Location = New System.Drawing.Point(15, 69)
    Me.ChangelogLabel.Name = "LabelControl19"
    Me.ChangelogLabel.Size = New System.Drawing.Size(174, 13)
    Me.ChangelogLabel.TabIndex = 9
    Me.ChangelogLabel.Text = "Hesap Numaraları/Bakiyeler"
    '
    'ChangelogLink
    '
    Me.ChangelogLink.EditValue = "https://web.microsoftstream.com"
    Me.ChangelogLink.Location = New System.Drawing.Point(15, 88)
    Me.ChangelogLink.Name = "HyperLinkEdit3"
    Me.ChangelogLink.Size = New System.Drawing.Size(406, 20)
    Me.ChangelogLink.TabIndex = 8
    '
    'ReleaseLabel
    '
    Me.ReleaseLabel.Location = New System.Drawing.Point(15, 24)
    Me.ReleaseLabel.Name = "LabelControl17"
    Me.ReleaseLabel.Size = New System.Drawing.Size(402, 13)
    Me.ReleaseLabel.TabIndex = 7
    Me.ReleaseLabel.Text = "Firmanın Websiteleri, Mail ve Mobil Uygulamalar Herkesin bilmesi gerekir."
    '
    'ReleaseLink
    '
    Me.ReleaseLink.EditValue = "https://www.linkedin.com/"
    Me.ReleaseLink.Location = New System.Drawing.Point(15, 43)
    Me.ReleaseLink.Name = "HyperLinkEdit2"
    Me.ReleaseLink.Size = New System.Drawing.Size(406, 20)
    Me.ReleaseLink.TabIndex = 6
    '
    'BuildLabel
    '
    Me.BuildLabel.Location = New System.Drawing.Point(15, 293)
    Me.BuildLabel.Name = "LabelControl8"
    Me.BuildLabel.Size = New System.Drawing.Size(114, 13)
    Me.BuildLabel.TabIndex = 19
    Me.BuildLabel.Text = "Microsoft Forms, Hesaplar"
    '
    'BuildLink
    '
    Me.BuildLink.EditValue = "https://www.ornekyazilim.example/kapak"
    Me.BuildLink.Location = New System.Drawing.Point(15, 312)
    Me.BuildLink.Name = "HyperLinkEdit1"
    Me.BuildLink.Size = New System.Drawing.Size(406, 20)
    Me.BuildLink.TabIndex = 18
    '
    'AboutForm3
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(643, 649)
    Me.Controls.Add(Me.DetailsGroup)
    Me.Controls.Add(Me.HeaderGroup)
    Me.Controls.Add(Me.ContactGroup)
    Me.Controls.Add(Me.SummaryGroup)
    Me.Controls.Add(Me.ProductInfoGroup)
    Me.Name = "AboutForm3"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "AboutForm3"
    CType(Me.ProductInfoGroup, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ProductInfoGroup.ResumeLayout(False)
    Me.ProductInfoGroup.PerformLayout()
    CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SummaryGroup.ResumeLayout(False)
    Me.SummaryGroup.PerformLayout()
    CType(Me.ContactGroup, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ContactGroup.ResumeLayout(False)
    Me.ContactGroup.PerformLayout()
    CType(Me.ContactEmailLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
    Me.HeaderGroup.ResumeLayout(False)
    Me.HeaderGroup.PerformLayout()
    CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
    Me.DetailsGroup.ResumeLayout(False)
    Me.DetailsGroup.PerformLayout()
    CType(Me.DetailsWebLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DetailsSupportLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DetailsSourceLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LicenseLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChangelogLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ReleaseLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BuildLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents ProductInfoGroup As DevExpress.XtraEditors.GroupControl
  Friend WithEvents ProductNameLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ProductVersionLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ProductDateLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ProductAuthorLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents SummaryGroup As DevExpress.XtraEditors.GroupControl
  Friend WithEvents SummaryTitleLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents SummaryTotalLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents SummaryStatusLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ContactGroup As DevExpress.XtraEditors.GroupControl
  Friend WithEvents ContactNameLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ContactPhoneLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ContactEmailLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ContactEmailLink As DevExpress.XtraEditors.HyperLinkEdit
  Friend WithEvents WebsiteLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents CopyrightLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
  Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
  Friend WithEvents DetailsTitleLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents DetailsWebLink As DevExpress.XtraEditors.HyperLinkEdit
  Friend WithEvents DetailsDateLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents DetailsSupportLink As DevExpress.XtraEditors.HyperLinkEdit
  Friend WithEvents DetailsNoteLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents DetailsSourceLink As DevExpress.XtraEditors.HyperLinkEdit
  Friend WithEvents DetailsSocialLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LicenseLink As DevExpress.XtraEditors.HyperLinkEdit
  Friend WithEvents ChangelogLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ChangelogLink As DevExpress.XtraEditors.HyperLinkEdit
  Friend WithEvents ReleaseLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents ReleaseLink As DevExpress.XtraEditors.HyperLinkEdit
  Friend WithEvents BuildLabel As DevExpress.XtraEditors.LabelControl
  Friend WithEvents BuildLink As DevExpress.XtraEditors.HyperLinkEdit
End Class
