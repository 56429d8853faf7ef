<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ProgressForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RightPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.LeftPicture = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RightPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LeftPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 105)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(458, 25)
        Me.ProgressBar.TabIndex = 611
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(3, 80)
        Me.TitleLabel.Name = "LabelControl2"
        Me.TitleLabel.Size = New System.Drawing.Size(63, 19)
        Me.TitleLabel.TabIndex = 612
        Me.TitleLabel.Text = "WINMANAGE"
        '
        'WarningLabel
        '
        Me.WarningLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WarningLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseFont = True
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.Appearance.Options.UseTextOptions = True
        Me.WarningLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(12, 0)
        Me.WarningLabel.Name = "LabelNon"
        Me.WarningLabel.Size = New System.Drawing.Size(440, 19)
        Me.WarningLabel.TabIndex = 614
        Me.WarningLabel.Text = "Sistema Gestionale"
        '
        'RightPicture
        '
        Me.RightPicture.EditValue = ImageResources.GetBitmap018()
        Me.RightPicture.Location = New System.Drawing.Point(398, 25)
        Me.RightPicture.Name = "PictureEdit1"
        Me.RightPicture.Size = New System.Drawing.Size(63, 52)
        Me.RightPicture.TabIndex = 617
        '
        'LeftPicture
        '
        Me.LeftPicture.EditValue = ImageResources.LoadBitmap025()
        Me.LeftPicture.Location = New System.Drawing.Point(3, 25)
        Me.LeftPicture.Name = "PictureEdit2"
        Me.LeftPicture.Size = New System.Drawing.Size(63, 52)
        Me.LeftPicture.TabIndex = 618
        '
        'ProgressForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 131)
        Me.Controls.Add(Me.LeftPicture)
        Me.Controls.Add(Me.RightPicture)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ProgressBar)
        Me.MaximizeBox = False
        Me.Name = "pv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "InfoBox"
        Me.TopMost = True
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RightPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LeftPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RightPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LeftPicture As DevExpress.XtraEditors.PictureEdit

End Class
