<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataImportForm2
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
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.SubmitButton)
        Me.GroupControl1.Controls.Add(Me.SecondLookUp)
        Me.GroupControl1.Controls.Add(Me.FirstLabel)
        Me.GroupControl1.Controls.Add(Me.FirstLookUp)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Location = New System.Drawing.Point(2, 21)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(370, 148)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = ""
        '
        'SubmitButton
        '
        Me.SubmitButton.Image = CType(ImageResources.GetBitmap0992(), System.Drawing.Image)
        Me.SubmitButton.Location = New System.Drawing.Point(248, 117)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(102, 28)
        Me.SubmitButton.TabIndex = 101
        Me.SubmitButton.Text = ""
        '
        'SecondLookUp
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(18, 46)
        Me.SecondLookUp.Name = "SecondLookUp"
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.DropDownRows = 10
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Size = New System.Drawing.Size(332, 20)
        Me.SecondLookUp.TabIndex = 100
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstLabel.Location = New System.Drawing.Point(18, 28)
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstLabel.Size = New System.Drawing.Size(63, 13)
        Me.FirstLabel.TabIndex = 99
        Me.FirstLabel.Text = "Leave Type"
        '
        'FirstLookUp
        '
        Me.FirstLookUp.Location = New System.Drawing.Point(18, 91)
        Me.FirstLookUp.Name = "FirstLookUp"
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.DropDownRows = 10
        Me.FirstLookUp.Properties.NullText = ""
        Me.FirstLookUp.Size = New System.Drawing.Size(332, 20)
        Me.FirstLookUp.TabIndex = 26
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Location = New System.Drawing.Point(18, 72)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl2.TabIndex = 25
        Me.LabelControl2.Text = "Reason"
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Location = New System.Drawing.Point(34, 2)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.Size = New System.Drawing.Size(288, 13)
        Me.ErrorLabel.TabIndex = 1
        Me.ErrorLabel.Text = "NOT COLLEAQUES  ! YOU ARE UPLOADING TO sERVER   !!!!!!!!!"
        '
        'DataImportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(377, 178)
        Me.Controls.Add(Me.ErrorLabel)
        Me.Controls.Add(Me.GroupControl1)
        Me.MaximizeBox = False
        Me.Name = "DataImportForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Online Leave Application"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorLabel As DevExpress.XtraEditors.LabelControl
End Class
