<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemPickerForm5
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
        Me.cmbSource = New DevExpress.XtraEditors.LookUpEdit()
        Me.KindLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbSource
        '
        Me.cmbSource.Location = New System.Drawing.Point(130, 12)
        Me.cmbSource.Name = "cmbSource"
        Me.cmbSource.Properties.BestFitRowCount = 100
        Me.cmbSource.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSource.Properties.DropDownRows = 10
        Me.cmbSource.Properties.NullText = String.Empty
        Me.cmbSource.Properties.ValidateOnEnterKey = True
        Me.cmbSource.Size = New System.Drawing.Size(255, 20)
        Me.cmbSource.TabIndex = 300
        Me.cmbSource.TabStop = False
        '
        'KindLabel
        '
        Me.KindLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.KindLabel.Location = New System.Drawing.Point(10, 15)
        Me.KindLabel.Name = "KindLabel"
        Me.KindLabel.Size = New System.Drawing.Size(87, 13)
        Me.KindLabel.TabIndex = 299
        Me.KindLabel.Text = "Πηγή Προορισμός"
        '
        'NameEdit
        '
        Me.NameEdit.EditValue = String.Empty
        Me.NameEdit.Location = New System.Drawing.Point(130, 38)
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.NameEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NameEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NameEdit.Properties.Appearance.Image = ImageResources.GetBitmap893()
        Me.NameEdit.Properties.Appearance.Options.UseBackColor = True
        Me.NameEdit.Properties.Appearance.Options.UseFont = True
        Me.NameEdit.Properties.Appearance.Options.UseImage = True
        Me.NameEdit.Properties.AutoHeight = False
        Me.NameEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NameEdit.Properties.NullText = "Λογιστικό Γραφείο ή Λογαριασμός"
        Me.NameEdit.Properties.NullValuePrompt = "Λογιστικό Γραφείο ή Λογαριασμός"
        Me.NameEdit.Size = New System.Drawing.Size(255, 26)
        Me.NameEdit.TabIndex = 301
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(10, 46)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(99, 13)
        Me.NameLabel.TabIndex = 302
        Me.NameLabel.Text = "Κωδικός Οντότητας"
        '
        'SubmitButton
        '
        Me.SubmitButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SubmitButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SubmitButton.Location = New System.Drawing.Point(391, 38)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(33, 26)
        Me.SubmitButton.TabIndex = 303
        Me.SubmitButton.TabStop = False
        Me.SubmitButton.Text = "SubmitButton"
        '
        'ItemPickerForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 79)
        Me.Controls.Add(Me.SubmitButton)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.NameEdit)
        Me.Controls.Add(Me.cmbSource)
        Me.Controls.Add(Me.KindLabel)
        Me.Name = "ItemPickerForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εισαγωγή Βάσης Πελάτη"
        CType(Me.cmbSource.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbSource As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents KindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
End Class
