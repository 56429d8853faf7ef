<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackupForm))
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        CType(Me.PathTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(412, 33)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(25, 20)
        Me.ClearButton.TabIndex = 117
        Me.ClearButton.Text = "..."
        Me.ClearButton.ToolTip = "Type file name"
        '
        'PathTextEdit
        '
        Me.PathTextEdit.Location = New System.Drawing.Point(84, 33)
        Me.PathTextEdit.Name = "PathTextEdit"
        Me.PathTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathTextEdit.Size = New System.Drawing.Size(328, 20)
        ToolTipTitleItem1.Text = "Type exported file name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Example: D:\Extracted.impkme"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.PathTextEdit.SuperTip = SuperToolTip1
        Me.PathTextEdit.TabIndex = 116
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FileLabel.Location = New System.Drawing.Point(9, 36)
        Me.FileLabel.Name = "FileLabel"
        Me.FileLabel.Size = New System.Drawing.Size(69, 13)
        Me.FileLabel.TabIndex = 118
        Me.FileLabel.Text = "Extracted file"
        '
        'SaveButton
        '
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap1044()
        Me.SaveButton.Location = New System.Drawing.Point(308, 59)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(104, 26)
        Me.SaveButton.TabIndex = 119
        Me.SaveButton.Text = "Extract"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.OpenFolderButton.Location = New System.Drawing.Point(443, 33)
        Me.OpenFolderButton.Name = "OpenFolderButton"
        Me.OpenFolderButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenFolderButton.TabIndex = 120
        Me.OpenFolderButton.ToolTip = "Go to folder"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.PathTextEdit)
        Me.OptionsGroup.Controls.Add(Me.FileLabel)
        Me.OptionsGroup.Controls.Add(Me.SaveButton)
        Me.OptionsGroup.Controls.Add(Me.OpenFolderButton)
        Me.OptionsGroup.Controls.Add(Me.ClearButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 12)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(478, 94)
        Me.OptionsGroup.TabIndex = 122
        Me.OptionsGroup.Text = "Extract SOLBETOR/KMS"
        '
        'BackupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 114)
        Me.Controls.Add(Me.OptionsGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("ama.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "BackupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Extract Solbetor/Kms"
        CType(Me.PathTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
End Class
