<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FolderCreateForm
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
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CreateButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.PathEdit)
        Me.PathGroup.Controls.Add(Me.BrowseButton)
        Me.PathGroup.Location = New System.Drawing.Point(4, 8)
        Me.PathGroup.Name = "GroupControl7"
        Me.PathGroup.Size = New System.Drawing.Size(625, 76)
        Me.PathGroup.TabIndex = 0
        Me.PathGroup.Text = "TQBRKCBTTE9UIFBBVEggRk9SIEVBQ0ggRklMRSBHUk9VUCBVU0lORyBHUk9VUCBOQU1FIEJZIEZPT" &
    "EVSDQoNCg=="
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabel.Location = New System.Drawing.Point(8, 40)
        Me.PathLabel.Name = "LabelControl8"
        Me.PathLabel.Size = New System.Drawing.Size(63, 13)
        Me.PathLabel.TabIndex = 265
        Me.PathLabel.Text = "Select Path"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(112, 37)
        Me.PathEdit.Name = "txt_path"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(479, 20)
        Me.PathEdit.TabIndex = 263
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(591, 37)
        Me.BrowseButton.Name = "SimpleButton11"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 264
        Me.BrowseButton.Text = "..."
        '
        'CreateButton
        '
        Me.CreateButton.Image = ImageResources.BitmapResource078()
        Me.CreateButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.CreateButton.Location = New System.Drawing.Point(462, 90)
        Me.CreateButton.Name = "SimpleButton12"
        Me.CreateButton.Size = New System.Drawing.Size(156, 27)
        Me.CreateButton.TabIndex = 283
        Me.CreateButton.TabStop = False
        Me.CreateButton.Text = "QwBSAEUAQQBUAEUAIABEAE8AQwBVAE0ARQBOAFQAcwA="
        '
        'FolderCreateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 127)
        Me.Controls.Add(Me.CreateButton)
        Me.Controls.Add(Me.PathGroup)
        Me.MaximizeBox = False
        Me.Name = "FolderCreateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QwBSAEUAQQBUAEUAIABBAFAAUABPAEkATgBUAE0ARQBOAFQA"
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CreateButton As DevExpress.XtraEditors.SimpleButton
End Class
