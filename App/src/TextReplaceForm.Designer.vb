<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TextReplaceForm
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
        Dim SuperTooltip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TextReplaceForm))
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilePathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NormalizePathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilePathText = New DevExpress.XtraEditors.TextEdit()
        Me.ReplacementsMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OpenInputButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveCopyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OpenOutputButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilePathText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReplacementsMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveCopyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(7, 39)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl6.TabIndex = 353
        Me.LabelControl6.Text = "Nomi:"
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.LoadBitmap087()
        Me.ApplyButton.Location = New System.Drawing.Point(427, 138)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(122, 30)
        Me.ApplyButton.TabIndex = 357
        Me.ApplyButton.Text = "Şərtlər"
        '
        'FilePathLabel
        '
        Me.FilePathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FilePathLabel.Location = New System.Drawing.Point(7, 15)
        Me.FilePathLabel.Name = "FilePathLabel"
        Me.FilePathLabel.Size = New System.Drawing.Size(32, 13)
        Me.FilePathLabel.TabIndex = 360
        Me.FilePathLabel.Text = "Faylı:"
        '
        'NormalizePathButton
        '
        Me.NormalizePathButton.Location = New System.Drawing.Point(498, 12)
        Me.NormalizePathButton.Name = "NormalizePathButton"
        Me.NormalizePathButton.Size = New System.Drawing.Size(23, 19)
        Me.NormalizePathButton.TabIndex = 359
        Me.NormalizePathButton.Text = "..."
        '
        'FilePathText
        '
        Me.FilePathText.AllowDrop = True
        Me.FilePathText.Location = New System.Drawing.Point(73, 12)
        Me.FilePathText.Name = "FilePathText"
        Me.FilePathText.Size = New System.Drawing.Size(425, 20)
        Me.FilePathText.TabIndex = 358
        '
        'ReplacementsMemo
        '
        Me.ReplacementsMemo.Location = New System.Drawing.Point(73, 37)
        Me.ReplacementsMemo.Name = "ReplacementsMemo"
        Me.ReplacementsMemo.Properties.NullText = "Mətni bu pəncərəyə sürüşdürün..."
        Me.ReplacementsMemo.Size = New System.Drawing.Size(476, 95)
        Me.ReplacementsMemo.TabIndex = 351
        '
        'OpenInputButton
        '
        Me.OpenInputButton.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.OpenInputButton.Location = New System.Drawing.Point(524, 12)
        Me.OpenInputButton.Name = "OpenInputButton"
        Me.OpenInputButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenInputButton.TabIndex = 361
        Me.OpenInputButton.Text = "Faylı göstər"
        Me.OpenInputButton.ToolTip = "Faylı burədən seçin"
        '
        'SaveCopyCheck
        '
        Me.SaveCopyCheck.EditValue = True
        Me.SaveCopyCheck.Location = New System.Drawing.Point(325, 143)
        Me.SaveCopyCheck.Name = "SaveCopyCheck"
        Me.SaveCopyCheck.Properties.Caption = "Yeni ad ilə yaradılsın"
        Me.SaveCopyCheck.Size = New System.Drawing.Size(83, 20)
        ToolTipTitleItem1.Text = "Qeyd:"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Önceki ad ilə təlimatda yenilənir"
        SuperTooltip1.Items.Add(ToolTipTitleItem1)
        SuperTooltip1.Items.Add(ToolTipItem1)
        Me.SaveCopyCheck.SuperTip = SuperTooltip1
        Me.SaveCopyCheck.TabIndex = 537
        '
        'OpenOutputButton
        '
        Me.OpenOutputButton.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.OpenOutputButton.Location = New System.Drawing.Point(191, 140)
        Me.OpenOutputButton.Name = "OpenOutputButton"
        Me.OpenOutputButton.Size = New System.Drawing.Size(128, 25)
        Me.OpenOutputButton.TabIndex = 538
        Me.OpenOutputButton.Text = "Faylı göstər"
        Me.OpenOutputButton.ToolTip = "Faylı göstər"
        '
        'TextReplaceForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(558, 178)
        Me.Controls.Add(Me.OpenOutputButton)
        Me.Controls.Add(Me.SaveCopyCheck)
        Me.Controls.Add(Me.OpenInputButton)
        Me.Controls.Add(Me.FilePathLabel)
        Me.Controls.Add(Me.NormalizePathButton)
        Me.Controls.Add(Me.FilePathText)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.ReplacementsMemo)
        Me.IconOptions.Icon = CType(resources.GetObject("TextReplaceForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.LoadBitmap087()
        Me.Name = "TextReplaceForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Məlumat sürüşdür"
        CType(Me.FilePathText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReplacementsMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveCopyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilePathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NormalizePathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilePathText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReplacementsMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OpenInputButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveCopyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OpenOutputButton As DevExpress.XtraEditors.SimpleButton
End Class
