<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectionStringForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ServerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IntegratedSecurityCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TimeoutSpinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClearServerButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ServerEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IntegratedSecurityCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeoutSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ServerEdit
        '
        Me.ServerEdit.Location = New System.Drawing.Point(99, 24)
        Me.ServerEdit.Name = "txtserver"
        Me.ServerEdit.Size = New System.Drawing.Size(319, 20)
        Me.ServerEdit.TabIndex = 0
        '
        'ServerLabel
        '
        Me.ServerLabel.Location = New System.Drawing.Point(13, 27)
        Me.ServerLabel.Name = "LabelControl1"
        Me.ServerLabel.Size = New System.Drawing.Size(68, 13)
        Me.ServerLabel.TabIndex = 1
        Me.ServerLabel.Text = "Server Adres "
        '
        'DatabaseLabel
        '
        Me.DatabaseLabel.Location = New System.Drawing.Point(13, 53)
        Me.DatabaseLabel.Name = "LabelControl2"
        Me.DatabaseLabel.Size = New System.Drawing.Size(82, 13)
        Me.DatabaseLabel.TabIndex = 3
        Me.DatabaseLabel.Text = "Veritabanı Adı  "
        '
        'DatabaseEdit
        '
        Me.DatabaseEdit.Location = New System.Drawing.Point(99, 50)
        Me.DatabaseEdit.Name = "txtdatabasename"
        Me.DatabaseEdit.Size = New System.Drawing.Size(319, 20)
        Me.DatabaseEdit.TabIndex = 2
        '
        'UserLabel
        '
        Me.UserLabel.Location = New System.Drawing.Point(13, 79)
        Me.UserLabel.Name = "LabelControl3"
        Me.UserLabel.Size = New System.Drawing.Size(71, 13)
        Me.UserLabel.TabIndex = 5
        Me.UserLabel.Text = "K.Adı ( sa ) "
        '
        'UserEdit
        '
        Me.UserEdit.Location = New System.Drawing.Point(99, 76)
        Me.UserEdit.Name = "txtserverusername"
        Me.UserEdit.Size = New System.Drawing.Size(319, 20)
        Me.UserEdit.TabIndex = 4
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(13, 105)
        Me.PasswordLabel.Name = "LabelControl4"
        Me.PasswordLabel.Size = New System.Drawing.Size(61, 13)
        Me.PasswordLabel.TabIndex = 7
        Me.PasswordLabel.Text = "Şifre               "
        '
        'PasswordEdit
        '
        Me.PasswordEdit.Location = New System.Drawing.Point(99, 102)
        Me.PasswordEdit.Name = "txtserverpassword"
        Me.PasswordEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PasswordEdit.Size = New System.Drawing.Size(319, 20)
        Me.PasswordEdit.TabIndex = 6
        '
        'TestButton
        '
        Me.TestButton.Image = ImageResources.GetBitmap1215()
        Me.TestButton.Location = New System.Drawing.Point(111, 229)
        Me.TestButton.Name = "btnconnectiontest"
        Me.TestButton.Size = New System.Drawing.Size(88, 25)
        Me.TestButton.TabIndex = 8
        Me.TestButton.Text = "Bağlantı Testi"
        '
        'IntegratedSecurityCheck
        '
        Me.IntegratedSecurityCheck.Location = New System.Drawing.Point(97, 128)
        Me.IntegratedSecurityCheck.Name = "chsispers"
        Me.IntegratedSecurityCheck.Properties.Caption = "( Otomatik )"
        Me.IntegratedSecurityCheck.Size = New System.Drawing.Size(90, 19)
        Me.IntegratedSecurityCheck.TabIndex = 9
        '
        'SecondsLabel
        '
        Me.SecondsLabel.Location = New System.Drawing.Point(324, 131)
        Me.SecondsLabel.Name = "LabelControl7"
        Me.SecondsLabel.Size = New System.Drawing.Size(38, 13)
        Me.SecondsLabel.TabIndex = 11
        Me.SecondsLabel.Text = "Timeout "
        '
        'OkButton
        '
        Me.OkButton.Image = ImageResources.LoadBitmap094()
        Me.OkButton.Location = New System.Drawing.Point(312, 229)
        Me.OkButton.Name = "btntamam"
        Me.OkButton.Size = New System.Drawing.Size(118, 25)
        Me.OkButton.TabIndex = 12
        Me.OkButton.Text = TranslationModule.Translate("Kaydet ve Çık")
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.HintLabel)
        Me.MainGroup.Controls.Add(Me.FilePathEdit)
        Me.MainGroup.Controls.Add(Me.BrowseButton)
        Me.MainGroup.Controls.Add(Me.SecondsLabel)
        Me.MainGroup.Controls.Add(Me.ServerEdit)
        Me.MainGroup.Controls.Add(Me.ServerLabel)
        Me.MainGroup.Controls.Add(Me.DatabaseEdit)
        Me.MainGroup.Controls.Add(Me.DatabaseLabel)
        Me.MainGroup.Controls.Add(Me.IntegratedSecurityCheck)
        Me.MainGroup.Controls.Add(Me.UserEdit)
        Me.MainGroup.Controls.Add(Me.UserLabel)
        Me.MainGroup.Controls.Add(Me.PasswordLabel)
        Me.MainGroup.Controls.Add(Me.PasswordEdit)
        Me.MainGroup.Controls.Add(Me.TimeoutSpinEdit)
        Me.MainGroup.Location = New System.Drawing.Point(12, 35)
        Me.MainGroup.Name = "GroupControl1"
        Me.MainGroup.Size = New System.Drawing.Size(423, 184)
        Me.MainGroup.TabIndex = 13
        Me.MainGroup.Text = "Microsoft SQL Server (Yönetici)  "
        '
        'HintLabel
        '
        Me.HintLabel.Location = New System.Drawing.Point(13, 157)
        Me.HintLabel.Name = "LabelControl6"
        Me.HintLabel.Size = New System.Drawing.Size(40, 13)
        ToolTipTitleItem1.Text = "Yedekleme Dosyasını Oluşturma Limit Saati "
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Otomatik Yedekleme BU SAATTE bitiyor."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.HintLabel.SuperTip = SuperToolTip1
        Me.HintLabel.TabIndex = 271
        Me.HintLabel.Text = "Limit   "
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(99, 154)
        Me.FilePathEdit.Name = "txtyedekleme_limiti"
        Me.FilePathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilePathEdit.Size = New System.Drawing.Size(296, 20)
        Me.FilePathEdit.TabIndex = 269
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(395, 154)
        Me.BrowseButton.Name = "SimpleButton1"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 270
        Me.BrowseButton.Text = "..."
        '
        'TimeoutSpinEdit
        '
        Me.TimeoutSpinEdit.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.TimeoutSpinEdit.Location = New System.Drawing.Point(368, 128)
        Me.TimeoutSpinEdit.Name = "SpinEdit1"
        Me.TimeoutSpinEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeoutSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.TimeoutSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.TimeoutSpinEdit.Size = New System.Drawing.Size(50, 20)
        Me.TimeoutSpinEdit.TabIndex = 10
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(22, 12)
        Me.TitleLabel.Name = "LabelControl5"
        Me.TitleLabel.Size = New System.Drawing.Size(95, 13)
        Me.TitleLabel.TabIndex = 278
        Me.TitleLabel.Text = "( Veritabanı Bağlantı Bilgileri  ) "
        '
        'ClearServerButton
        '
        Me.ClearServerButton.Image = ImageResources.LoadBitmap092()
        Me.ClearServerButton.Location = New System.Drawing.Point(436, 58)
        Me.ClearServerButton.Name = "btnbaglantisilme"
        Me.ClearServerButton.Size = New System.Drawing.Size(19, 21)
        Me.ClearServerButton.TabIndex = 272
        Me.ClearServerButton.ToolTip = " *** TÜMÜNÜ SİL ***"
        '
        'ConnectionStringForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 256)
        Me.Controls.Add(Me.ClearServerButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.TestButton)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ConnectionStringForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Veritabanı Bağlantı Bilgileri"
        CType(Me.ServerEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IntegratedSecurityCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeoutSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ServerEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PasswordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PasswordEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IntegratedSecurityCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TimeoutSpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ClearServerButton As DevExpress.XtraEditors.SimpleButton
End Class
