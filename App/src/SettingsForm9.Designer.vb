<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class SettingsForm9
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm9))
        Me.FirstPasswordBox = New DevExpress.XtraEditors.TextEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondPasswordBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdPasswordBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthPasswordBox = New DevExpress.XtraEditors.TextEdit()
        Me.TestConnectionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.RevealFourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RevealThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ChangePasswordButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RevealFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RevealSecondButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FirstPasswordBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondPasswordBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdPasswordBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthPasswordBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirstPasswordBox
        '
        Me.FirstPasswordBox.Location = New System.Drawing.Point(99, 24)
        Me.FirstPasswordBox.Name = "txt_ftp_server"
        Me.FirstPasswordBox.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.FirstPasswordBox.Size = New System.Drawing.Size(285, 20)
        Me.FirstPasswordBox.TabIndex = 0
        '
        'FirstLabel
        '
        Me.FirstLabel.Location = New System.Drawing.Point(13, 27)
        Me.FirstLabel.Name = "LabelControl8"
        Me.FirstLabel.Size = New System.Drawing.Size(68, 13)
        Me.FirstLabel.TabIndex = 1
        Me.FirstLabel.Text = "FTP Adresi (*)"
        '
        'SecondLabel
        '
        Me.SecondLabel.Location = New System.Drawing.Point(13, 53)
        Me.SecondLabel.Name = "LabelControl2"
        Me.SecondLabel.Size = New System.Drawing.Size(81, 13)
        Me.SecondLabel.TabIndex = 3
        Me.SecondLabel.Text = "Kullanıcı Adı (*)"
        '
        'SecondPasswordBox
        '
        Me.SecondPasswordBox.Location = New System.Drawing.Point(99, 50)
        Me.SecondPasswordBox.Name = "txt_ftp_username"
        Me.SecondPasswordBox.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.SecondPasswordBox.Size = New System.Drawing.Size(285, 20)
        Me.SecondPasswordBox.TabIndex = 2
        '
        'ThirdLabel
        '
        Me.ThirdLabel.Enabled = False
        Me.ThirdLabel.Location = New System.Drawing.Point(13, 79)
        Me.ThirdLabel.Name = "LabelControl3"
        Me.ThirdLabel.Size = New System.Drawing.Size(71, 13)
        Me.ThirdLabel.TabIndex = 5
        Me.ThirdLabel.Text = "Şifre (Opsiyonel)"
        '
        'ThirdPasswordBox
        '
        Me.ThirdPasswordBox.Enabled = False
        Me.ThirdPasswordBox.Location = New System.Drawing.Point(99, 76)
        Me.ThirdPasswordBox.Name = "txt_ftp_password"
        Me.ThirdPasswordBox.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ThirdPasswordBox.Size = New System.Drawing.Size(285, 20)
        Me.ThirdPasswordBox.TabIndex = 4
        '
        'FourthLabel
        '
        Me.FourthLabel.Enabled = False
        Me.FourthLabel.Location = New System.Drawing.Point(13, 105)
        Me.FourthLabel.Name = "LabelControl4"
        Me.FourthLabel.Size = New System.Drawing.Size(61, 13)
        Me.FourthLabel.TabIndex = 7
        Me.FourthLabel.Text = "Port (Manuel)"
        '
        'FourthPasswordBox
        '
        Me.FourthPasswordBox.Enabled = False
        Me.FourthPasswordBox.Location = New System.Drawing.Point(99, 102)
        Me.FourthPasswordBox.Name = "txt_ftp_port"
        Me.FourthPasswordBox.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.FourthPasswordBox.Size = New System.Drawing.Size(285, 20)
        Me.FourthPasswordBox.TabIndex = 6
        '
        'TestConnectionButton
        '
        Me.TestConnectionButton.Image = ImageResources.GetBitmap1215()
        Me.TestConnectionButton.Location = New System.Drawing.Point(111, 152)
        Me.TestConnectionButton.Name = "btn_gonder"
        Me.TestConnectionButton.Size = New System.Drawing.Size(88, 34)
        ToolTipTitleItem1.Text = "Bilgilendirme"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Girmiş olduğunuz bilgileri ve varsa yeni eklediğiniz FTP Sunucu bilgilerini kayde" & _
    "der."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TestConnectionButton.SuperTip = SuperToolTip1
        Me.TestConnectionButton.TabIndex = 8
        Me.TestConnectionButton.Text = "Kaydet"
        '
        'SubmitButton
        '
        Me.SubmitButton.Image = ImageResources.LoadBitmap094()
        Me.SubmitButton.Location = New System.Drawing.Point(312, 152)
        Me.SubmitButton.Name = "cancelButtonMasterPage2"
        Me.SubmitButton.Size = New System.Drawing.Size(118, 34)
        Me.SubmitButton.TabIndex = 12
        Me.SubmitButton.Text = "İptal"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.RevealSecondButton)
        Me.GroupControl1.Controls.Add(Me.RevealFirstButton)
        Me.GroupControl1.Controls.Add(Me.RevealFourthButton)
        Me.GroupControl1.Controls.Add(Me.RevealThirdButton)
        Me.GroupControl1.Controls.Add(Me.FirstPasswordBox)
        Me.GroupControl1.Controls.Add(Me.FirstLabel)
        Me.GroupControl1.Controls.Add(Me.SecondPasswordBox)
        Me.GroupControl1.Controls.Add(Me.SecondLabel)
        Me.GroupControl1.Controls.Add(Me.ThirdPasswordBox)
        Me.GroupControl1.Controls.Add(Me.ThirdLabel)
        Me.GroupControl1.Controls.Add(Me.FourthLabel)
        Me.GroupControl1.Controls.Add(Me.FourthPasswordBox)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(423, 134)
        Me.GroupControl1.TabIndex = 13
        Me.GroupControl1.Text = "FTP Kurulum"
        '
        'RevealFourthButton
        '
        Me.RevealFourthButton.Image = ImageResources.BitmapResource053()
        Me.RevealFourthButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RevealFourthButton.Location = New System.Drawing.Point(390, 102)
        Me.RevealFourthButton.Name = "ShowOrHidePasswordButtonMasterPage5"
        Me.RevealFourthButton.Size = New System.Drawing.Size(25, 20)
        Me.RevealFourthButton.TabIndex = 549
        Me.RevealFourthButton.TabStop = False
        Me.RevealFourthButton.Text = "SimpleButton1"
        '
        'RevealThirdButton
        '
        Me.RevealThirdButton.Image = ImageResources.BitmapResource053()
        Me.RevealThirdButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RevealThirdButton.Location = New System.Drawing.Point(390, 76)
        Me.RevealThirdButton.Name = "SimpleButton2"
        Me.RevealThirdButton.Size = New System.Drawing.Size(25, 20)
        Me.RevealThirdButton.TabIndex = 548
        Me.RevealThirdButton.TabStop = False
        Me.RevealThirdButton.Text = "SimpleButton1"
        '
        'ChangePasswordButton
        '
        Me.ChangePasswordButton.Image = ImageResources.LoadBitmap113()
        Me.ChangePasswordButton.Location = New System.Drawing.Point(205, 152)
        Me.ChangePasswordButton.Name = "SimpleButton1"
        Me.ChangePasswordButton.Size = New System.Drawing.Size(101, 34)
        ToolTipTitleItem2.Text = "Bilgilendirme"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Girdiğiniz bilgilerin doğruluğunu kontrol eder."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ChangePasswordButton.SuperTip = SuperToolTip2
        Me.ChangePasswordButton.TabIndex = 14
        Me.ChangePasswordButton.Text = "Kontrol Et"
        '
        'RevealFirstButton
        '
        Me.RevealFirstButton.Image = ImageResources.BitmapResource053()
        Me.RevealFirstButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RevealFirstButton.Location = New System.Drawing.Point(390, 24)
        Me.RevealFirstButton.Name = "btn_sonradan"
        Me.RevealFirstButton.Size = New System.Drawing.Size(25, 20)
        Me.RevealFirstButton.TabIndex = 550
        Me.RevealFirstButton.TabStop = False
        Me.RevealFirstButton.Text = "SimpleButton1"
        '
        'RevealSecondButton
        '
        Me.RevealSecondButton.Image = ImageResources.BitmapResource053()
        Me.RevealSecondButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.RevealSecondButton.Location = New System.Drawing.Point(390, 50)
        Me.RevealSecondButton.Name = "btn_kontrol_et"
        Me.RevealSecondButton.Size = New System.Drawing.Size(25, 20)
        Me.RevealSecondButton.TabIndex = 551
        Me.RevealSecondButton.TabStop = False
        Me.RevealSecondButton.Text = "SimpleButton1"
        '
        'SettingsForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 191)
        Me.Controls.Add(Me.ChangePasswordButton)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.TestConnectionButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "SettingsForm9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FTP Kurulum"
        CType(Me.FirstPasswordBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondPasswordBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdPasswordBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthPasswordBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FirstPasswordBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondPasswordBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdPasswordBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FourthLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthPasswordBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TestConnectionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ChangePasswordButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevealFourthButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevealThirdButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevealSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RevealFirstButton As DevExpress.XtraEditors.SimpleButton
End Class
