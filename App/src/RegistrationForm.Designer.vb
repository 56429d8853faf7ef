<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistrationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationForm))
        Me.StatusPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReloadButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusPicture
        '
        Me.StatusPicture.EditValue = ImageResources.GetBitmap0142()
        Me.StatusPicture.Location = New System.Drawing.Point(425, 123)
        Me.StatusPicture.Name = "txtImageXBtn"
        Me.StatusPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.StatusPicture.Size = New System.Drawing.Size(22, 20)
        Me.StatusPicture.TabIndex = 465
        Me.StatusPicture.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StatusLabel.Location = New System.Drawing.Point(15, 123)
        Me.StatusLabel.Name = "lb1"
        Me.StatusLabel.Size = New System.Drawing.Size(48, 13)
        Me.StatusLabel.TabIndex = 464
        Me.StatusLabel.Text = "No Xrm : "
        '
        'CodeEdit
        '
        Me.CodeEdit.EditValue = String.Empty
        Me.CodeEdit.Location = New System.Drawing.Point(125, 120)
        Me.CodeEdit.Name = "txtNoLisensi"
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CodeEdit.Properties.Mask.EditMask = "[~a-zA-Z0-9]{2}.[\d]{3}+$"
        Me.CodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.CodeEdit.Properties.Mask.SaveLiteral = False
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.MaxLength = 20
        Me.CodeEdit.Size = New System.Drawing.Size(296, 26)
        Me.CodeEdit.TabIndex = 1
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.NameEdit)
        Me.InputGroup.Controls.Add(Me.NameLabel)
        Me.InputGroup.Controls.Add(Me.SecondCodeEdit)
        Me.InputGroup.Controls.Add(Me.SecondCodeLabel)
        Me.InputGroup.Controls.Add(Me.CodeEdit)
        Me.InputGroup.Controls.Add(Me.StatusPicture)
        Me.InputGroup.Controls.Add(Me.StatusLabel)
        Me.InputGroup.Location = New System.Drawing.Point(12, 12)
        Me.InputGroup.Name = "GroupControl1"
        Me.InputGroup.Size = New System.Drawing.Size(456, 164)
        Me.InputGroup.TabIndex = 466
        Me.InputGroup.Text = "Informasi Aplikasi"
        '
        'NameEdit
        '
        Me.NameEdit.EditValue = String.Empty
        Me.NameEdit.Location = New System.Drawing.Point(125, 38)
        Me.NameEdit.Name = "txtUsername"
        Me.NameEdit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NameEdit.Properties.Appearance.Options.UseFont = True
        Me.NameEdit.Properties.Appearance.Options.UseForeColor = True
        Me.NameEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.NameEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NameEdit.Properties.Mask.EditMask = "[~a-zA-Z0-9]{1}.[\d]{3}+$"
        Me.NameEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.NameEdit.Properties.Mask.SaveLiteral = False
        Me.NameEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NameEdit.Properties.MaxLength = 24
        Me.NameEdit.Size = New System.Drawing.Size(296, 26)
        Me.NameEdit.TabIndex = 470
        Me.NameEdit.TabStop = False
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NameLabel.Appearance.Options.UseForeColor = True
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(15, 41)
        Me.NameLabel.Name = "lb2"
        Me.NameLabel.Size = New System.Drawing.Size(39, 13)
        Me.NameLabel.TabIndex = 469
        Me.NameLabel.Text = "Tuiitor"
        '
        'SecondCodeEdit
        '
        Me.SecondCodeEdit.EditValue = String.Empty
        Me.SecondCodeEdit.Location = New System.Drawing.Point(125, 77)
        Me.SecondCodeEdit.Name = "txtOldPassword"
        Me.SecondCodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondCodeEdit.Properties.Appearance.Options.UseFont = True
        Me.SecondCodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SecondCodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondCodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondCodeEdit.Properties.Mask.EditMask = "[~a-zA-Z0-9]{2}.[\d]{3}+$"
        Me.SecondCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.SecondCodeEdit.Properties.Mask.SaveLiteral = False
        Me.SecondCodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondCodeEdit.Properties.MaxLength = 20
        Me.SecondCodeEdit.Size = New System.Drawing.Size(296, 26)
        Me.SecondCodeEdit.TabIndex = 1
        Me.SecondCodeEdit.TabStop = False
        '
        'SecondCodeLabel
        '
        Me.SecondCodeLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondCodeLabel.Appearance.Options.UseForeColor = True
        Me.SecondCodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondCodeLabel.Location = New System.Drawing.Point(15, 80)
        Me.SecondCodeLabel.Name = "Lb5"
        Me.SecondCodeLabel.Size = New System.Drawing.Size(96, 13)
        Me.SecondCodeLabel.TabIndex = 467
        Me.SecondCodeLabel.Text = "Password Toko Lama"
        '
        'SubmitButton
        '
        Me.SubmitButton.ImageOptions.Image = ImageResources.GetBitmap1115()
        Me.SubmitButton.Location = New System.Drawing.Point(142, 192)
        Me.SubmitButton.Name = "btnchangepass"
        Me.SubmitButton.Size = New System.Drawing.Size(109, 26)
        Me.SubmitButton.TabIndex = 3
        Me.SubmitButton.Text = "Ubah Password"
        '
        'CancelButton
        '
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CancelButton.Location = New System.Drawing.Point(14, 192)
        Me.CancelButton.Name = "btnchecknoxrm"
        Me.CancelButton.Size = New System.Drawing.Size(109, 26)
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Cek Nomor Xrm"
        '
        'ReloadButton
        '
        Me.ReloadButton.ImageOptions.Image = ImageResources.LoadBitmap113()
        Me.ReloadButton.Location = New System.Drawing.Point(289, 192)
        Me.ReloadButton.Name = "BtnOK"
        Me.ReloadButton.Size = New System.Drawing.Size(144, 26)
        Me.ReloadButton.TabIndex = 468
        Me.ReloadButton.Text = "Selesai/Keluar"
        '
        'RegistrationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 230)
        Me.Controls.Add(Me.ReloadButton)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.InputGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("apy.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "apy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informasi Aplikasi"
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        Me.InputGroup.PerformLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents StatusPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SecondCodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReloadButton As DevExpress.XtraEditors.SimpleButton
End Class
