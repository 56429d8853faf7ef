<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssignmentDialog
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LookupCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LookupCaptionLabel
        '
        Me.LookupCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LookupCaptionLabel.Location = New System.Drawing.Point(124, 77)
        Me.LookupCaptionLabel.Name = "LookupCaptionLabel"
        Me.LookupCaptionLabel.Size = New System.Drawing.Size(43, 13)
        Me.LookupCaptionLabel.TabIndex = 41
        Me.LookupCaptionLabel.Text = "Titulo"
        '
        'LookupEdit
        '
        Me.LookupEdit.Location = New System.Drawing.Point(124, 96)
        Me.LookupEdit.Name = "LookupEdit"
        Me.LookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit.Properties.NullText = ""
        Me.LookupEdit.Size = New System.Drawing.Size(103, 20)
        Me.LookupEdit.TabIndex = 40
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.GetBitmap1155()
        Me.ApplyButton.Location = New System.Drawing.Point(124, 122)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(103, 30)
        Me.ApplyButton.TabIndex = 42
        Me.ApplyButton.Text = "Aceptar"
        '
        'ValueLabel
        '
        Me.ValueLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ValueLabel.Location = New System.Drawing.Point(73, 47)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(6, 13)
        Me.ValueLabel.TabIndex = 43
        Me.ValueLabel.Text = "*"
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(47, 12)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(25, 13)
        Me.NameLabel.TabIndex = 44
        Me.NameLabel.Text = "Dto :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl1.TabIndex = 45
        Me.LabelControl1.Text = "Cod :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(12, 47)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl6.TabIndex = 46
        Me.LabelControl6.Text = "Centro de :"
        '
        'AssignmentDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 172)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.NameLabel)
        Me.Controls.Add(Me.ValueLabel)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.LookupCaptionLabel)
        Me.Controls.Add(Me.LookupEdit)
        Me.MaximizeBox = False
        Me.Name = "AssignmentDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aviso"
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LookupCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
End Class
