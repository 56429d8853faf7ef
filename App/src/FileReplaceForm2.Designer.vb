<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileReplaceForm2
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
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProcessButton
        '
        Me.ProcessButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProcessButton.Image = ImageResources.LoadBitmap094()
        Me.ProcessButton.Location = New System.Drawing.Point(489, 63)
        Me.ProcessButton.Name = "ProcessButton"
        Me.ProcessButton.Size = New System.Drawing.Size(112, 34)
        Me.ProcessButton.TabIndex = 139
        Me.ProcessButton.Text = "&Proses"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.CountEdit)
        Me.OptionsGroup.Controls.Add(Me.HintLabel)
        Me.OptionsGroup.Controls.Add(Me.ProgressBar)
        Me.OptionsGroup.Location = New System.Drawing.Point(9, 103)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(593, 84)
        Me.OptionsGroup.TabIndex = 140
        Me.OptionsGroup.Text = "Progress"
        '
        'CountEdit
        '
        Me.CountEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CountEdit.EditValue = "Maksimal unggah 1 Gambar"
        Me.CountEdit.Location = New System.Drawing.Point(537, 26)
        Me.CountEdit.Name = "CountEdit"
        Me.CountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CountEdit.Properties.Mask.EditMask = "(?:0|[1-9]\d*)"
        Me.CountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CountEdit.Properties.ReadOnly = True
        Me.CountEdit.Properties.ValidateOnEnterKey = True
        Me.CountEdit.Size = New System.Drawing.Size(51, 20)
        Me.CountEdit.TabIndex = 511
        '
        'HintLabel
        '
        Me.HintLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HintLabel.Location = New System.Drawing.Point(489, 29)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(42, 13)
        Me.HintLabel.TabIndex = 116
        Me.HintLabel.Text = "progress:"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(8, 52)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(580, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(9, 40)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(134, 13)
        Me.PathLabel.TabIndex = 269
        Me.PathLabel.Text = "File Gambar Transaksi*"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(149, 37)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(428, 20)
        Me.PathEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(577, 37)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'FileReplaceForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 192)
        Me.Controls.Add(Me.PathLabel)
        Me.Controls.Add(Me.PathEdit)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.ProcessButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.MaximizeBox = False
        Me.Name = "FileReplaceForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload Gambar ke Folder Images"
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
End Class
