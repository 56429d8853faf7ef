<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CountdownForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents OpenFormButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountdownLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondHintLabel As DevExpress.XtraEditors.LabelControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CountdownForm))
        Me.OpenFormButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CountdownLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        '
        'OpenFormButton
        '
        Me.OpenFormButton.Image = ImageResources.GetBitmap65()
        Me.OpenFormButton.Location = New System.Drawing.Point(344, 113)
        Me.OpenFormButton.Name = "SimpleButton3"
        Me.OpenFormButton.Size = New System.Drawing.Size(202, 26)
        Me.OpenFormButton.TabIndex = 4
        Me.OpenFormButton.Text = "Non, Ne pas tester maintenant"
        '
        'CloseButton
        '
        Me.CloseButton.Image = ImageResources.GetBitmap0142()
        Me.CloseButton.Location = New System.Drawing.Point(24, 114)
        Me.CloseButton.Name = "btok"
        Me.CloseButton.Size = New System.Drawing.Size(150, 26)
        Me.CloseButton.TabIndex = 5
        Me.CloseButton.Text = "Essayer maintenant"
        '
        'CountdownLabel
        '
        Me.CountdownLabel.Appearance.Font = New System.Drawing.Font("Times New Roman", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountdownLabel.Location = New System.Drawing.Point(309, 59)
        Me.CountdownLabel.Name = "LabelControl24"
        Me.CountdownLabel.Size = New System.Drawing.Size(34, 39)
        Me.CountdownLabel.TabIndex = 6
        Me.CountdownLabel.Text = "###"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Location = New System.Drawing.Point(24, 24)
        Me.WarningLabel.Name = "LabelControl3"
        Me.WarningLabel.Size = New System.Drawing.Size(523, 16)
        Me.WarningLabel.TabIndex = 7
        Me.WarningLabel.Text = "Vous balayez actuellement avec la version GRATUITE. Cliquez ici pour acheter la ve" &
    "rsion complete" &
    ""
        '
        'HintLabel
        '
        Me.HintLabel.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HintLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HintLabel.Location = New System.Drawing.Point(24, 69)
        Me.HintLabel.Name = "LabelControl1"
        Me.HintLabel.Size = New System.Drawing.Size(237, 16)
        Me.HintLabel.TabIndex = 8
        Me.HintLabel.Text = "Nombre d'analyses effectuées avec succès"
        '
        'SecondHintLabel
        '
        Me.SecondHintLabel.Appearance.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondHintLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondHintLabel.Location = New System.Drawing.Point(367, 69)
        Me.SecondHintLabel.Name = "LabelControl2"
        Me.SecondHintLabel.Size = New System.Drawing.Size(36, 16)
        Me.SecondHintLabel.TabIndex = 9
        Me.SecondHintLabel.Text = "suite..."
        '
        'CountdownForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 151)
        Me.Controls.Add(Me.SecondHintLabel)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.CountdownLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.OpenFormButton)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CountdownForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CountdownForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
