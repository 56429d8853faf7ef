<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemEditForm5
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
        Me.ItemLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RequiredLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EmployeeCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemLabel
        '
        Me.ItemLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ItemLabel.Location = New System.Drawing.Point(124, 77)
        Me.ItemLabel.Name = "LabelControl1"
        Me.ItemLabel.Size = New System.Drawing.Size(43, 13)
        Me.ItemLabel.TabIndex = 41
        Me.ItemLabel.Text = "Karyawan"
        '
        'ItemLookup
        '
        Me.ItemLookup.Location = New System.Drawing.Point(124, 96)
        Me.ItemLookup.Name = "LookUpEdit1"
        Me.ItemLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.ItemLookup.Properties.NullText = String.Empty
        Me.ItemLookup.Size = New System.Drawing.Size(103, 20)
        Me.ItemLookup.TabIndex = 40
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.GetBitmap1155()
        Me.ApplyButton.Location = New System.Drawing.Point(124, 122)
        Me.ApplyButton.Name = "SimpleButton1"
        Me.ApplyButton.Size = New System.Drawing.Size(103, 30)
        Me.ApplyButton.TabIndex = 42
        Me.ApplyButton.Text = "Simpan"
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.WarningLabel.Location = New System.Drawing.Point(73, 47)
        Me.WarningLabel.Name = "LabelControl2"
        Me.WarningLabel.Size = New System.Drawing.Size(6, 13)
        Me.WarningLabel.TabIndex = 43
        Me.WarningLabel.Text = "*"
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ErrorLabel.Location = New System.Drawing.Point(47, 12)
        Me.ErrorLabel.Name = "LabelControl3"
        Me.ErrorLabel.Size = New System.Drawing.Size(25, 13)
        Me.ErrorLabel.TabIndex = 44
        Me.ErrorLabel.Text = "Greed"
        '
        'RequiredLabel
        '
        Me.RequiredLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RequiredLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RequiredLabel.Location = New System.Drawing.Point(12, 12)
        Me.RequiredLabel.Name = "LabelControl4"
        Me.RequiredLabel.Size = New System.Drawing.Size(29, 13)
        Me.RequiredLabel.TabIndex = 45
        Me.RequiredLabel.Text = "Cuti -"
        '
        'EmployeeCaptionLabel
        '
        Me.EmployeeCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.EmployeeCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EmployeeCaptionLabel.Location = New System.Drawing.Point(12, 47)
        Me.EmployeeCaptionLabel.Name = "LabelControl5"
        Me.EmployeeCaptionLabel.Size = New System.Drawing.Size(56, 13)
        Me.EmployeeCaptionLabel.TabIndex = 46
        Me.EmployeeCaptionLabel.Text = "Karyawan :"
        '
        'ItemEditForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 162)
        Me.Controls.Add(Me.EmployeeCaptionLabel)
        Me.Controls.Add(Me.RequiredLabel)
        Me.Controls.Add(Me.ErrorLabel)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.ItemLabel)
        Me.Controls.Add(Me.ItemLookup)
        Me.MaximizeBox = False
        Me.Name = "ItemEditForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Penggantian Karyawan Saat Cuti"
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ItemLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RequiredLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EmployeeCaptionLabel As DevExpress.XtraEditors.LabelControl
End Class
