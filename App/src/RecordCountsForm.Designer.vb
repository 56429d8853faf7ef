<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordCountsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordCountsForm))
        Me.FirstGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MiddleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SixthCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SixthCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FourthCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LastGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TenthCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TenthCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EighthCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EighthCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NinthCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NinthCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeventhCountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventhCountLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FirstGroup.SuspendLayout()
        CType(Me.MiddleGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MiddleGroup.SuspendLayout()
        CType(Me.LastGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LastGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirstGroup
        '
        Me.FirstGroup.Controls.Add(Me.SecondCountButton)
        Me.FirstGroup.Controls.Add(Me.SecondCountLabel)
        Me.FirstGroup.Controls.Add(Me.FirstCountButton)
        Me.FirstGroup.Controls.Add(Me.FirstCountLabel)
        Me.FirstGroup.Location = New System.Drawing.Point(12, 12)
        Me.FirstGroup.Name = "GroupControl1"
        Me.FirstGroup.Size = New System.Drawing.Size(192, 87)
        Me.FirstGroup.TabIndex = 594
        Me.FirstGroup.Text = "l_k_t_x3_l"
        '
        'SecondCountButton
        '
        Me.SecondCountButton.Image = ImageResources.GetBitmap410()
        Me.SecondCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SecondCountButton.Location = New System.Drawing.Point(150, 59)
        Me.SecondCountButton.Name = "SimpleButton1"
        Me.SecondCountButton.Size = New System.Drawing.Size(25, 20)
        Me.SecondCountButton.TabIndex = 593
        Me.SecondCountButton.TabStop = False
        Me.SecondCountButton.Text = "u_rla_d_x3_"
        '
        'SecondCountLabel
        '
        Me.SecondCountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondCountLabel.Location = New System.Drawing.Point(16, 59)
        Me.SecondCountLabel.Name = "LabelControl1"
        Me.SecondCountLabel.Size = New System.Drawing.Size(111, 13)
        Me.SecondCountLabel.TabIndex = 594
        Me.SecondCountLabel.Text = "x3_xarij edile_n  sena"
        '
        'FirstCountButton
        '
        Me.FirstCountButton.Image = ImageResources.GetBitmap410()
        Me.FirstCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FirstCountButton.Location = New System.Drawing.Point(150, 31)
        Me.FirstCountButton.Name = "SimpleButton2"
        Me.FirstCountButton.Size = New System.Drawing.Size(25, 20)
        Me.FirstCountButton.TabIndex = 591
        Me.FirstCountButton.TabStop = False
        Me.FirstCountButton.Text = "u_rla_d_x3_"
        '
        'FirstCountLabel
        '
        Me.FirstCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstCountLabel.Location = New System.Drawing.Point(16, 31)
        Me.FirstCountLabel.Name = "LabelControl2"
        Me.FirstCountLabel.Size = New System.Drawing.Size(106, 13)
        Me.FirstCountLabel.TabIndex = 592
        Me.FirstCountLabel.Text = "xam ma_l x3_xarij et"
        '
        'MiddleGroup
        '
        Me.MiddleGroup.Controls.Add(Me.SixthCountButton)
        Me.MiddleGroup.Controls.Add(Me.SixthCountLabel)
        Me.MiddleGroup.Controls.Add(Me.FourthCountButton)
        Me.MiddleGroup.Controls.Add(Me.FourthCountLabel)
        Me.MiddleGroup.Controls.Add(Me.FifthCountButton)
        Me.MiddleGroup.Controls.Add(Me.FifthCountLabel)
        Me.MiddleGroup.Controls.Add(Me.ThirdCountButton)
        Me.MiddleGroup.Controls.Add(Me.ThirdCountLabel)
        Me.MiddleGroup.Location = New System.Drawing.Point(210, 12)
        Me.MiddleGroup.Name = "GroupControl2"
        Me.MiddleGroup.Size = New System.Drawing.Size(357, 87)
        Me.MiddleGroup.TabIndex = 595
        Me.MiddleGroup.Text = "Xari_c"
        '
        'SixthCountButton
        '
        Me.SixthCountButton.Image = ImageResources.GetBitmap410()
        Me.SixthCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SixthCountButton.Location = New System.Drawing.Point(316, 59)
        Me.SixthCountButton.Name = "SimpleButton3"
        Me.SixthCountButton.Size = New System.Drawing.Size(25, 20)
        Me.SixthCountButton.TabIndex = 597
        Me.SixthCountButton.TabStop = False
        Me.SixthCountButton.Text = "u_rla_du'ju"
        '
        'SixthCountLabel
        '
        Me.SixthCountLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SixthCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SixthCountLabel.Location = New System.Drawing.Point(192, 59)
        Me.SixthCountLabel.Name = "LabelControl3"
        Me.SixthCountLabel.Size = New System.Drawing.Size(117, 13)
        Me.SixthCountLabel.TabIndex = 598
        Me.SixthCountLabel.Text = "Am_a_liye x3_xarici"
        '
        'FourthCountButton
        '
        Me.FourthCountButton.Image = ImageResources.GetBitmap410()
        Me.FourthCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FourthCountButton.Location = New System.Drawing.Point(316, 31)
        Me.FourthCountButton.Name = "SimpleButton12"
        Me.FourthCountButton.Size = New System.Drawing.Size(25, 20)
        Me.FourthCountButton.TabIndex = 595
        Me.FourthCountButton.TabStop = False
        Me.FourthCountButton.Text = "u_rla_du'ju"
        '
        'FourthCountLabel
        '
        Me.FourthCountLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.FourthCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FourthCountLabel.Location = New System.Drawing.Point(192, 31)
        Me.FourthCountLabel.Name = "LabelControl5"
        Me.FourthCountLabel.Size = New System.Drawing.Size(108, 13)
        Me.FourthCountLabel.TabIndex = 596
        Me.FourthCountLabel.Text = "Rie_voyl x3_xarici"
        '
        'FifthCountButton
        '
        Me.FifthCountButton.Image = ImageResources.GetBitmap410()
        Me.FifthCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FifthCountButton.Location = New System.Drawing.Point(143, 59)
        Me.FifthCountButton.Name = "SimpleButton4"
        Me.FifthCountButton.Size = New System.Drawing.Size(25, 20)
        Me.FifthCountButton.TabIndex = 593
        Me.FifthCountButton.TabStop = False
        Me.FifthCountButton.Text = "u_rla_d_x3_"
        '
        'FifthCountLabel
        '
        Me.FifthCountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FifthCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FifthCountLabel.Location = New System.Drawing.Point(16, 59)
        Me.FifthCountLabel.Name = "LabelControl4"
        Me.FifthCountLabel.Size = New System.Drawing.Size(111, 13)
        Me.FifthCountLabel.TabIndex = 594
        Me.FifthCountLabel.Text = "x3_xarij edile_n  sena"
        '
        'ThirdCountButton
        '
        Me.ThirdCountButton.Image = ImageResources.GetBitmap410()
        Me.ThirdCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ThirdCountButton.Location = New System.Drawing.Point(143, 31)
        Me.ThirdCountButton.Name = "SimpleButton10"
        Me.ThirdCountButton.Size = New System.Drawing.Size(25, 20)
        Me.ThirdCountButton.TabIndex = 591
        Me.ThirdCountButton.TabStop = False
        Me.ThirdCountButton.Text = "u_rla_d_x3_"
        '
        'ThirdCountLabel
        '
        Me.ThirdCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ThirdCountLabel.Location = New System.Drawing.Point(16, 31)
        Me.ThirdCountLabel.Name = "LabelControl13"
        Me.ThirdCountLabel.Size = New System.Drawing.Size(106, 13)
        Me.ThirdCountLabel.TabIndex = 592
        Me.ThirdCountLabel.Text = "xam ma_l x3_xarij et"
        '
        'LastGroup
        '
        Me.LastGroup.Controls.Add(Me.TenthCountButton)
        Me.LastGroup.Controls.Add(Me.TenthCountLabel)
        Me.LastGroup.Controls.Add(Me.EighthCountButton)
        Me.LastGroup.Controls.Add(Me.EighthCountLabel)
        Me.LastGroup.Controls.Add(Me.NinthCountButton)
        Me.LastGroup.Controls.Add(Me.NinthCountLabel)
        Me.LastGroup.Controls.Add(Me.SeventhCountButton)
        Me.LastGroup.Controls.Add(Me.SeventhCountLabel)
        Me.LastGroup.Location = New System.Drawing.Point(210, 105)
        Me.LastGroup.Name = "GroupControl4"
        Me.LastGroup.Size = New System.Drawing.Size(357, 87)
        Me.LastGroup.TabIndex = 596
        Me.LastGroup.Text = "Xari_c"
        '
        'TenthCountButton
        '
        Me.TenthCountButton.Image = ImageResources.GetBitmap410()
        Me.TenthCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.TenthCountButton.Location = New System.Drawing.Point(316, 59)
        Me.TenthCountButton.Name = "SimpleButton8"
        Me.TenthCountButton.Size = New System.Drawing.Size(25, 20)
        Me.TenthCountButton.TabIndex = 597
        Me.TenthCountButton.TabStop = False
        Me.TenthCountButton.Text = "u_rla_du'ju"
        '
        'TenthCountLabel
        '
        Me.TenthCountLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TenthCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TenthCountLabel.Location = New System.Drawing.Point(192, 59)
        Me.TenthCountLabel.Name = "LabelControl10"
        Me.TenthCountLabel.Size = New System.Drawing.Size(117, 13)
        Me.TenthCountLabel.TabIndex = 598
        Me.TenthCountLabel.Text = "Am_a_liye x3_xarici"
        '
        'EighthCountButton
        '
        Me.EighthCountButton.Image = ImageResources.GetBitmap410()
        Me.EighthCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.EighthCountButton.Location = New System.Drawing.Point(316, 31)
        Me.EighthCountButton.Name = "SimpleButton7"
        Me.EighthCountButton.Size = New System.Drawing.Size(25, 20)
        Me.EighthCountButton.TabIndex = 595
        Me.EighthCountButton.TabStop = False
        Me.EighthCountButton.Text = "u_rla_du'ju"
        '
        'EighthCountLabel
        '
        Me.EighthCountLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.EighthCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EighthCountLabel.Location = New System.Drawing.Point(192, 31)
        Me.EighthCountLabel.Name = "EighthCountLabel"
        Me.EighthCountLabel.Size = New System.Drawing.Size(108, 13)
        Me.EighthCountLabel.TabIndex = 596
        Me.EighthCountLabel.Text = "Rie_voyl x3_xarici"
        '
        'NinthCountButton
        '
        Me.NinthCountButton.Image = ImageResources.GetBitmap410()
        Me.NinthCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.NinthCountButton.Location = New System.Drawing.Point(143, 59)
        Me.NinthCountButton.Name = "SimpleButton6"
        Me.NinthCountButton.Size = New System.Drawing.Size(25, 20)
        Me.NinthCountButton.TabIndex = 593
        Me.NinthCountButton.TabStop = False
        Me.NinthCountButton.Text = "u_rla_d_x3_"
        '
        'NinthCountLabel
        '
        Me.NinthCountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NinthCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NinthCountLabel.Location = New System.Drawing.Point(16, 59)
        Me.NinthCountLabel.Name = "NinthCountLabel"
        Me.NinthCountLabel.Size = New System.Drawing.Size(111, 13)
        Me.NinthCountLabel.TabIndex = 594
        Me.NinthCountLabel.Text = "x3_xarij edile_n  sena"
        '
        'SeventhCountButton
        '
        Me.SeventhCountButton.Image = ImageResources.GetBitmap410()
        Me.SeventhCountButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SeventhCountButton.Location = New System.Drawing.Point(143, 31)
        Me.SeventhCountButton.Name = "SimpleButton5"
        Me.SeventhCountButton.Size = New System.Drawing.Size(25, 20)
        Me.SeventhCountButton.TabIndex = 591
        Me.SeventhCountButton.TabStop = False
        Me.SeventhCountButton.Text = "u_rla_d_x3_"
        '
        'SeventhCountLabel
        '
        Me.SeventhCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SeventhCountLabel.Location = New System.Drawing.Point(16, 31)
        Me.SeventhCountLabel.Name = "LabelControl6"
        Me.SeventhCountLabel.Size = New System.Drawing.Size(106, 13)
        Me.SeventhCountLabel.TabIndex = 592
        Me.SeventhCountLabel.Text = "xam ma_l x3_xarij et"
        '
        'RecordCountsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 198)
        Me.Controls.Add(Me.LastGroup)
        Me.Controls.Add(Me.MiddleGroup)
        Me.Controls.Add(Me.FirstGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RecordCountsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "li_x3_at et"
        CType(Me.FirstGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FirstGroup.ResumeLayout(False)
        Me.FirstGroup.PerformLayout()
        CType(Me.MiddleGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MiddleGroup.ResumeLayout(False)
        Me.MiddleGroup.PerformLayout()
        CType(Me.LastGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LastGroup.ResumeLayout(False)
        Me.LastGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FirstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MiddleGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FifthCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FifthCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ThirdCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SixthCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SixthCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FourthCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FourthCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LastGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TenthCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TenthCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EighthCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EighthCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NinthCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NinthCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeventhCountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeventhCountLabel As DevExpress.XtraEditors.LabelControl
End Class
