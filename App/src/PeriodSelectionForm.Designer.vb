<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PeriodSelectionForm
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
        Me.MessageLabel = New DevExpress.XtraEditors.LabelControl
        Me.CodeEditor = New DevExpress.XtraEditors.LookUpEdit
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl
        CType(Me.CodeEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MessageLabel
        '
        Me.MessageLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MessageLabel.Appearance.Options.UseFont = True
        Me.MessageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MessageLabel.Location = New System.Drawing.Point(102, 70)
        Me.MessageLabel.Name = "MessageLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(71, 13)
        Me.MessageLabel.TabIndex = 602
        Me.MessageLabel.Text = "Discount Code"
        '
        'CodeEditor
        '
        Me.CodeEditor.Location = New System.Drawing.Point(102, 89)
        Me.CodeEditor.Name = "CodeEditor"
        Me.CodeEditor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeEditor.Properties.MaxLength = 12
        Me.CodeEditor.Properties.NullText = ""
        Me.CodeEditor.Size = New System.Drawing.Size(141, 20)
        Me.CodeEditor.TabIndex = 603
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ConfirmButton.Appearance.Options.UseFont = True
        Me.ConfirmButton.ImageOptions.Image = ImageResources._120
        Me.ConfirmButton.Location = New System.Drawing.Point(102, 124)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(141, 34)
        Me.ConfirmButton.TabIndex = 604
        Me.ConfirmButton.Text = "Save"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.Appearance.Options.UseForeColor = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartDateLabel.Location = New System.Drawing.Point(35, 27)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(5, 13)
        Me.StartDateLabel.TabIndex = 605
        Me.StartDateLabel.Text = ":"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.Appearance.Options.UseForeColor = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndDateLabel.Location = New System.Drawing.Point(35, 46)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(5, 13)
        Me.EndDateLabel.TabIndex = 606
        Me.EndDateLabel.Text = ":"
        '
        'PeriodSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(342, 202)
        Me.Controls.Add(Me.EndDateLabel)
        Me.Controls.Add(Me.StartDateLabel)
        Me.Controls.Add(Me.ConfirmButton)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.CodeEditor)
        Me.Name = "PeriodSelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DISCOUNT CODE"
        CType(Me.CodeEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MessageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEditor As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
End Class
