<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class InfoForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoForm))
        Me.MessageMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VersionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.IdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoginTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusPicture = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.MessageMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoginTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessageMemo
        '
        Me.MessageMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessageMemo.Location = New System.Drawing.Point(3, 113)
        Me.MessageMemo.Name = CallerVerifier.GetString2(-1144340245)
        Me.MessageMemo.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MessageMemo.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.MessageMemo.Properties.Appearance.Options.UseFont = True
        Me.MessageMemo.Properties.Appearance.Options.UseForeColor = True
        Me.MessageMemo.Properties.ReadOnly = True
        Me.MessageMemo.Size = New System.Drawing.Size(659, 134)
        Me.MessageMemo.TabIndex = 0
        Me.MessageMemo.TabStop = False
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.GetBitmap233()
        Me.OkButton.Location = New System.Drawing.Point(213, 255)
        Me.OkButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.OkButton.Size = New System.Drawing.Size(237, 66)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = CallerVerifier.GetString2(-1143480638)
        '
        'VersionLabel
        '
        Me.VersionLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VersionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.VersionLabel.Location = New System.Drawing.Point(176, 84)
        Me.VersionLabel.Name = CallerVerifier.GetString2(-1144167488)
        Me.VersionLabel.Size = New System.Drawing.Size(10, 23)
        Me.VersionLabel.TabIndex = 34
        Me.VersionLabel.Text = CallerVerifier.GetString2(-1144099316)
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameLabel.Location = New System.Drawing.Point(13, 84)
        Me.NameLabel.Name = CallerVerifier.GetString2(-1144226547)
        Me.NameLabel.Size = New System.Drawing.Size(144, 23)
        Me.NameLabel.TabIndex = 33
        Me.NameLabel.Text = CallerVerifier.GetString2(-1144167509)
        '
        'IdLabel
        '
        Me.IdLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.IdLabel.Location = New System.Drawing.Point(13, 15)
        Me.IdLabel.Name = CallerVerifier.GetString2(-1144218197)
        Me.IdLabel.Size = New System.Drawing.Size(148, 23)
        Me.IdLabel.TabIndex = 31
        Me.IdLabel.Text = CallerVerifier.GetString2(-1144218178)
        '
        'UserTextEdit
        '
        Me.UserTextEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UserTextEdit.Location = New System.Drawing.Point(176, 48)
        Me.UserTextEdit.Name = CallerVerifier.GetString2(-1144167931)
        Me.UserTextEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UserTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UserTextEdit.Properties.Appearance.Options.UseFont = True
        Me.UserTextEdit.Properties.Appearance.Options.UseForeColor = True
        Me.UserTextEdit.Properties.ReadOnly = True
        Me.UserTextEdit.Size = New System.Drawing.Size(486, 30)
        Me.UserTextEdit.TabIndex = 36
        '
        'UnitLabel
        '
        Me.UnitLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UnitLabel.Location = New System.Drawing.Point(122, 51)
        Me.UnitLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.UnitLabel.Size = New System.Drawing.Size(39, 23)
        Me.UnitLabel.TabIndex = 35
        Me.UnitLabel.Text = CallerVerifier.GetString2(-1144167914)
        '
        'LoginTextEdit
        '
        Me.LoginTextEdit.Location = New System.Drawing.Point(176, 12)
        Me.LoginTextEdit.Name = CallerVerifier.GetString2(-1143480659)
        Me.LoginTextEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LoginTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LoginTextEdit.Properties.Appearance.Options.UseFont = True
        Me.LoginTextEdit.Properties.Appearance.Options.UseForeColor = True
        Me.LoginTextEdit.Properties.ReadOnly = True
        Me.LoginTextEdit.Size = New System.Drawing.Size(151, 30)
        Me.LoginTextEdit.TabIndex = 37
        '
        'StatusPicture
        '
        Me.StatusPicture.Location = New System.Drawing.Point(3, 255)
        Me.StatusPicture.Name = CallerVerifier.GetString2(-1144167832)
        Me.StatusPicture.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.StatusPicture.Size = New System.Drawing.Size(59, 52)
        Me.StatusPicture.TabIndex = 688
        Me.StatusPicture.ToolTip = CallerVerifier.GetString2(-1144168259)
        Me.StatusPicture.Visible = False
        '
        'InfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(669, 327)
        Me.Controls.Add(Me.StatusPicture)
        Me.Controls.Add(Me.LoginTextEdit)
        Me.Controls.Add(Me.UserTextEdit)
        Me.Controls.Add(Me.UnitLabel)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.IdLabel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.MessageMemo)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = CallerVerifier.GetString2(-1143480653)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143480704)
        CType(Me.MessageMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoginTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MessageMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VersionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoginTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusPicture As DevExpress.XtraEditors.PictureEdit
End Class
