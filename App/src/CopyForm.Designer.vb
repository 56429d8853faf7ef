<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CopyForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CopyForm))
        Me.GroupBox = New DevExpress.XtraEditors.GroupControl()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FormatButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox
        '
        Me.GroupBox.Controls.Add(Me.CaptionLabel)
        Me.GroupBox.Controls.Add(Me.PathEdit)
        Me.GroupBox.Controls.Add(Me.FormatButton)
        Me.GroupBox.Location = New System.Drawing.Point(4, 8)
        Me.GroupBox.Name = "GroupControl1"
        Me.GroupBox.Size = New System.Drawing.Size(625, 76)
        Me.GroupBox.TabIndex = 0
        Me.GroupBox.Text = "Dati necessari"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CaptionLabel.Location = New System.Drawing.Point(8, 40)
        Me.CaptionLabel.Name = "LabelControl1"
        Me.CaptionLabel.Size = New System.Drawing.Size(63, 13)
        Me.CaptionLabel.TabIndex = 265
        Me.CaptionLabel.Text = "Cartella PDF"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(112, 37)
        Me.PathEdit.Name = "TextEdit1"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(479, 20)
        Me.PathEdit.TabIndex = 263
        '
        'FormatButton
        '
        Me.FormatButton.Location = New System.Drawing.Point(591, 37)
        Me.FormatButton.Name = "SimpleButton1"
        Me.FormatButton.Size = New System.Drawing.Size(23, 19)
        Me.FormatButton.TabIndex = 264
        Me.FormatButton.Text = "..."
        '
        'CopyButton
        '
        Me.CopyButton.Image = ImageResources.BitmapResource078
        Me.CopyButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CopyButton.Location = New System.Drawing.Point(462, 90)
        Me.CopyButton.Name = "SimpleButton2"
        Me.CopyButton.Size = New System.Drawing.Size(156, 27)
        Me.CopyButton.TabIndex = 283
        Me.CopyButton.TabStop = False
        Me.CopyButton.Text = "Genera PDF"
        '
        'CopyForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 127)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.GroupBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "CopyForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cerca"
        CType(Me.GroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox.ResumeLayout(False)
        Me.GroupBox.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FormatButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton

End Class
