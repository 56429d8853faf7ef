<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExportForm10
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = ImageResources.GetBitmap001()
        Me.ConfirmButton.Location = New System.Drawing.Point(294, 66)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(116, 32)
        Me.ConfirmButton.TabIndex = 322
        Me.ConfirmButton.Text = ""
        '
        'TargetLookUp
        '
        Me.TargetLookUp.Location = New System.Drawing.Point(135, 35)
        Me.TargetLookUp.Name = "TargetLookUp"
        Me.TargetLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLookUp.Properties.DropDownRows = 10
        Me.TargetLookUp.Properties.NullText = ""
        Me.TargetLookUp.Size = New System.Drawing.Size(275, 20)
        Me.TargetLookUp.TabIndex = 324
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.InfoLabel.Location = New System.Drawing.Point(12, 38)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(79, 13)
        Me.InfoLabel.TabIndex = 323
        Me.InfoLabel.Text = ""
        '
        'ExportForm10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 110)
        Me.Controls.Add(Me.TargetLookUp)
        Me.Controls.Add(Me.InfoLabel)
        Me.Controls.Add(Me.ConfirmButton)
        Me.MaximizeBox = False
        Me.Name = "ExportForm10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = My.Resources.str2409
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
End Class
