<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordEditForm16
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeBox = New DevExpress.XtraEditors.TextEdit()
        Me.ShortNameBox = New DevExpress.XtraEditors.TextEdit()
        Me.ShortNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleBox = New DevExpress.XtraEditors.TextEdit()
        Me.IsDefaultCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MemoBox = New DevExpress.XtraEditors.MemoEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyToAllCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.CodeBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShortNameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IsDefaultCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.ApplyToAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CodeLabel.Location = New System.Drawing.Point(8, 66)
        Me.CodeLabel.Name = "LabelControl7"
        Me.CodeLabel.Size = New System.Drawing.Size(24, 13)
        Me.CodeLabel.TabIndex = 57
        Me.CodeLabel.Text = "Posta"
        '
        'CodeBox
        '
        Me.CodeBox.Location = New System.Drawing.Point(69, 64)
        Me.CodeBox.Name = "Posta"
        Me.CodeBox.Properties.MaxLength = 50
        Me.CodeBox.Properties.ReadOnly = True
        Me.CodeBox.Size = New System.Drawing.Size(217, 20)
        Me.CodeBox.TabIndex = 58
        '
        'ShortNameBox
        '
        Me.ShortNameBox.Location = New System.Drawing.Point(69, 44)
        Me.ShortNameBox.Name = "UserValue"
        Me.ShortNameBox.Properties.MaxLength = 20
        Me.ShortNameBox.Properties.ReadOnly = True
        Me.ShortNameBox.Size = New System.Drawing.Size(161, 20)
        Me.ShortNameBox.TabIndex = 56
        '
        'ShortNameLabel
        '
        Me.ShortNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ShortNameLabel.Location = New System.Drawing.Point(7, 47)
        Me.ShortNameLabel.Name = "LabelControl8"
        Me.ShortNameLabel.Size = New System.Drawing.Size(51, 13)
        Me.ShortNameLabel.TabIndex = 55
        Me.ShortNameLabel.Text = "Gmail adı"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(8, 27)
        Me.TitleLabel.Name = "LabelControl2"
        Me.TitleLabel.Size = New System.Drawing.Size(46, 13)
        Me.TitleLabel.TabIndex = 53
        Me.TitleLabel.Text = "Kullanıcı"
        '
        'TitleBox
        '
        Me.TitleBox.Location = New System.Drawing.Point(69, 24)
        Me.TitleBox.Name = "Address"
        Me.TitleBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleBox.Properties.MaxLength = 50
        Me.TitleBox.Properties.ReadOnly = True
        Me.TitleBox.Size = New System.Drawing.Size(217, 20)
        Me.TitleBox.TabIndex = 54
        '
        'IsDefaultCheck
        '
        Me.IsDefaultCheck.EditValue = True
        Me.IsDefaultCheck.Location = New System.Drawing.Point(70, 219)
        Me.IsDefaultCheck.Name = "UseTypedNameCheckEdit"
        Me.IsDefaultCheck.Properties.Caption = "Kullanıcı eğer imza yoksa, girilen ad soyad kullanılır"
        Me.IsDefaultCheck.Size = New System.Drawing.Size(197, 19)
        Me.IsDefaultCheck.TabIndex = 59
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.Appearance.Options.UseTextOptions = True
        Me.SaveButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SaveButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SaveButton.Image = ImageResources.done_all_32x32
        Me.SaveButton.Location = New System.Drawing.Point(72, 270)
        Me.SaveButton.Name = "ConfirmationNewAccountOkButton"
        Me.SaveButton.Size = New System.Drawing.Size(217, 34)
        Me.SaveButton.TabIndex = 288
        Me.SaveButton.Text = "Onayla"
        '
        'MemoLabel
        '
        Me.MemoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MemoLabel.Location = New System.Drawing.Point(7, 84)
        Me.MemoLabel.Name = "LabelControl1"
        Me.MemoLabel.Size = New System.Drawing.Size(32, 13)
        Me.MemoLabel.TabIndex = 290
        Me.MemoLabel.Text = "İmzası"
        '
        'MemoBox
        '
        Me.MemoBox.Location = New System.Drawing.Point(5, 103)
        Me.MemoBox.Name = "MailHeader"
        Me.MemoBox.Properties.ReadOnly = True
        Me.MemoBox.Size = New System.Drawing.Size(281, 92)
        Me.MemoBox.TabIndex = 289
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.TitleBox)
        Me.DetailsGroup.Controls.Add(Me.MemoLabel)
        Me.DetailsGroup.Controls.Add(Me.TitleLabel)
        Me.DetailsGroup.Controls.Add(Me.MemoBox)
        Me.DetailsGroup.Controls.Add(Me.ShortNameLabel)
        Me.DetailsGroup.Controls.Add(Me.ShortNameBox)
        Me.DetailsGroup.Controls.Add(Me.CodeBox)
        Me.DetailsGroup.Controls.Add(Me.CodeLabel)
        Me.DetailsGroup.Location = New System.Drawing.Point(3, 5)
        Me.DetailsGroup.Name = "GroupControl1"
        Me.DetailsGroup.Size = New System.Drawing.Size(297, 204)
        Me.DetailsGroup.TabIndex = 291
        Me.DetailsGroup.Text = "Bilgileri"
        '
        'ApplyToAllCheck
        '
        Me.ApplyToAllCheck.EditValue = True
        Me.ApplyToAllCheck.Location = New System.Drawing.Point(70, 244)
        Me.ApplyToAllCheck.Name = "FirmTextEdit"
        Me.ApplyToAllCheck.Properties.Caption = "Firmayi Imzayla kullan"
        Me.ApplyToAllCheck.Size = New System.Drawing.Size(129, 19)
        Me.ApplyToAllCheck.TabIndex = 292
        '
        'RecordEditForm16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(307, 316)
        Me.Controls.Add(Me.ApplyToAllCheck)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.IsDefaultCheck)
        Me.MaximizeBox = False
        Me.Name = "ConfirmationNewAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gönderen İmza Bilgisi"
        CType(Me.CodeBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShortNameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IsDefaultCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.ApplyToAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShortNameBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ShortNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IsDefaultCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MemoBox As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyToAllCheck As DevExpress.XtraEditors.CheckEdit
End Class
