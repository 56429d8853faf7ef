<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridLayoutForm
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
        Me.FileComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FileComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileComboBox
        '
        Me.FileComboBox.Location = New System.Drawing.Point(68, 12)
        Me.FileComboBox.Name = "FileComboBox"
        Me.FileComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FileComboBox.Properties.PopupSizeable = True
        Me.FileComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.FileComboBox.Size = New System.Drawing.Size(315, 20)
        Me.FileComboBox.TabIndex = 282
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(11, 15)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(32, 13)
        Me.CountLabel.TabIndex = 281
        Me.CountLabel.Text = "Όνομα"
        '
        'SaveButton
        '
        Me.SaveButton.Image = ImageResources.GetBitmap303()
        Me.SaveButton.Location = New System.Drawing.Point(68, 38)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(101, 29)
        Me.SaveButton.TabIndex = 283
        Me.SaveButton.Text = "Αποθήκευση"
        '
        'LoadButton
        '
        Me.LoadButton.Image = ImageResources.LoadBitmap094()
        Me.LoadButton.Location = New System.Drawing.Point(175, 38)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(101, 29)
        Me.LoadButton.TabIndex = 284
        Me.LoadButton.Text = TranslationModule.Translate("Προεπισκόπηση")
        '
        'DeleteButton
        '
        Me.DeleteButton.Image = ImageResources.BitmapResource008()
        Me.DeleteButton.Location = New System.Drawing.Point(282, 38)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(101, 29)
        Me.DeleteButton.TabIndex = 285
        Me.DeleteButton.Text = "Διαγραφή"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap410()
        Me.PreviewButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PreviewButton.Location = New System.Drawing.Point(385, 12)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(25, 20)
        Me.PreviewButton.TabIndex = 286
        Me.PreviewButton.TabStop = False
        Me.PreviewButton.Text = "PreviewButton"
        Me.PreviewButton.ToolTip = "Εμφάνιση Προεπιλογής"
        '
        'GridLayoutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 79)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.DeleteButton)
        Me.Controls.Add(Me.LoadButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.FileComboBox)
        Me.Controls.Add(Me.CountLabel)
        Me.MaximizeBox = False
        Me.Name = "GridLayoutForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Αποθήκευση / Φόρτωση Προεπιλογής"
        CType(Me.FileComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FileComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
End Class
