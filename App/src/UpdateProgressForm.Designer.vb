<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UpdateProgressForm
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
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogList = New DevExpress.XtraEditors.ListBoxControl()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogGroup.SuspendLayout()
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroup.Controls.Add(Me.CloseButton)
        Me.MainGroup.Controls.Add(Me.StartButton)
        Me.MainGroup.Controls.Add(Me.DetailLabel)
        Me.MainGroup.Controls.Add(Me.StatusLabel)
        Me.MainGroup.Controls.Add(Me.ProgressBar)
        Me.MainGroup.Location = New System.Drawing.Point(2, 12)
        Me.MainGroup.Name = "GroupControl2"
        Me.MainGroup.Size = New System.Drawing.Size(615, 136)
        Me.MainGroup.TabIndex = 1
        Me.MainGroup.Text = "进度"
        Me.MainGroup.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap203()
        Me.CloseButton.Location = New System.Drawing.Point(126, 26)
        Me.CloseButton.Name = "btn_ciqikaiqi"
        Me.CloseButton.Size = New System.Drawing.Size(104, 31)
        Me.CloseButton.TabIndex = 532
        Me.CloseButton.Text = "重启软件"
        '
        'StartButton
        '
        Me.StartButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartButton.Appearance.Options.UseFont = True
        Me.StartButton.Enabled = False
        Me.StartButton.ImageOptions.Image = ImageResources.GetBitmap462()
        Me.StartButton.Location = New System.Drawing.Point(5, 26)
        Me.StartButton.Name = "btn_oneKeyPeizhi"
        Me.StartButton.Size = New System.Drawing.Size(115, 31)
        Me.StartButton.TabIndex = 531
        Me.StartButton.Text = "下载更新"
        '
        'DetailLabel
        '
        Me.DetailLabel.Location = New System.Drawing.Point(236, 35)
        Me.DetailLabel.Name = "LabelControl1"
        Me.DetailLabel.Size = New System.Drawing.Size(38, 13)
        Me.DetailLabel.TabIndex = 120
        Me.DetailLabel.Text = "11111111"
        Me.DetailLabel.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(5, 86)
        Me.StatusLabel.Name = "LabelControl2"
        Me.StatusLabel.Size = New System.Drawing.Size(42, 13)
        Me.StatusLabel.TabIndex = 119
        Me.StatusLabel.Text = "4444444"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(0, 105)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(603, 25)
        Me.ProgressBar.TabIndex = 118
        '
        'LogGroup
        '
        Me.LogGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogGroup.Controls.Add(Me.LogList)
        Me.LogGroup.Location = New System.Drawing.Point(2, 154)
        Me.LogGroup.Name = "GroupControl1"
        Me.LogGroup.Size = New System.Drawing.Size(615, 132)
        Me.LogGroup.TabIndex = 270
        Me.LogGroup.Text = "日志"
        '
        'LogList
        '
        Me.LogList.Appearance.Options.UseTextOptions = True
        Me.LogList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogList.ItemAutoHeight = True
        Me.LogList.Location = New System.Drawing.Point(2, 23)
        Me.LogList.Name = "ListBoxControl1"
        Me.LogList.Size = New System.Drawing.Size(611, 107)
        Me.LogList.TabIndex = 0
        '
        'Form_one_key_upgrade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(622, 290)
        Me.Controls.Add(Me.LogGroup)
        Me.Controls.Add(Me.MainGroup)
        Me.Name = "Form_one_key_upgrade"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "一键升级"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogGroup.ResumeLayout(False)
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LogGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogList As DevExpress.XtraEditors.ListBoxControl

    Friend WithEvents StartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
End Class
