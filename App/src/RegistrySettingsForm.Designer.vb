<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistrySettingsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SettingGroup As DevExpress.XtraEditors.GroupControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SettingGroup = New DevExpress.XtraEditors.GroupControl()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Location = New System.Drawing.Point(177, 89)
        Me.SaveButton.Name = "SimpleButton1"
        Me.SaveButton.Size = New System.Drawing.Size(109, 26)
        Me.SaveButton.TabIndex = 469
        Me.SaveButton.Text = "Modifier".Translate
        '
        'ValueLabel
        '
        Me.ValueLabel.Location = New System.Drawing.Point(80, 36)
        Me.ValueLabel.Name = "LabelControl1"
        Me.ValueLabel.Size = New System.Drawing.Size(78, 13)
        Me.ValueLabel.TabIndex = 470
        Me.ValueLabel.Text = "Name Server ?"
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(173, 33)
        Me.ValueEdit.Name = "TextEdit1"
        Me.ValueEdit.Size = New System.Drawing.Size(60, 20)
        Me.ValueEdit.TabIndex = 471
        '
        'SettingGroup
        '
        Me.SettingGroup.Controls.Add(Me.ValueLabel)
        Me.SettingGroup.Controls.Add(Me.ValueEdit)
        Me.SettingGroup.Location = New System.Drawing.Point(12, 12)
        Me.SettingGroup.Name = "GroupControl1"
        Me.SettingGroup.Size = New System.Drawing.Size(272, 71)
        Me.SettingGroup.TabIndex = 472
        Me.SettingGroup.Text = "Res time sur la machine"
        '
        'RegistrySettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 121)
        Me.Controls.Add(Me.SettingGroup)
        Me.Controls.Add(Me.SaveButton)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegistrySettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier le ResTime"
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingGroup.ResumeLayout(False)
        Me.SettingGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
