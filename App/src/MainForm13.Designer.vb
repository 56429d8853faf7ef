<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm13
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
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StartGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RunGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StartGroup.SuspendLayout()
        CType(Me.RunGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RunGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'StartButton
        '
        Me.StartButton.ImageOptions.Image = ImageResources.GetBitmap001
        Me.StartButton.Location = New System.Drawing.Point(467, 24)
        Me.StartButton.Name = "SimpleButton1"
        Me.StartButton.Size = New System.Drawing.Size(116, 32)
        Me.StartButton.TabIndex = 88
        Me.StartButton.Text = "Initialize DB"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(11, 149)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(590, 25)
        Me.ProgressBar.TabIndex = 116
        '
        'StartGroup
        '
        Me.StartGroup.Controls.Add(Me.StartButton)
        Me.StartGroup.Location = New System.Drawing.Point(11, 12)
        Me.StartGroup.Name = "GroupControl1"
        Me.StartGroup.Size = New System.Drawing.Size(590, 63)
        Me.StartGroup.TabIndex = 124
        Me.StartGroup.Text = "Database management & Initialization"
        '
        'RunGroup
        '
        Me.RunGroup.Controls.Add(Me.RunButton)
        Me.RunGroup.Location = New System.Drawing.Point(11, 80)
        Me.RunGroup.Name = "GroupControl2"
        Me.RunGroup.Size = New System.Drawing.Size(590, 63)
        Me.RunGroup.TabIndex = 125
        Me.RunGroup.Text = "Back-end Initialization"
        '
        'RunButton
        '
        Me.RunButton.ImageOptions.Image = ImageResources.BitmapResource008
        Me.RunButton.Location = New System.Drawing.Point(399, 24)
        Me.RunButton.Name = "SimpleButton2"
        Me.RunButton.Size = New System.Drawing.Size(184, 32)
        Me.RunButton.TabIndex = 88
        Me.RunButton.Text = "Import Default Back-end data"
        '
        'MainForm13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(613, 175)
        Me.Controls.Add(Me.RunGroup)
        Me.Controls.Add(Me.StartGroup)
        Me.Controls.Add(Me.ProgressBar)
        Me.MaximizeBox = False
        Me.Name = "sn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Database needed Initialization"
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StartGroup.ResumeLayout(False)
        CType(Me.RunGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RunGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
End Class
