<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm3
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
        Me.FirstChoiceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondChoiceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PeriodEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PeriodGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PeriodEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PeriodGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportGroup.SuspendLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FirstChoiceButton
        '
        Me.FirstChoiceButton.Image = ImageResources.GetBitmap42()
        Me.FirstChoiceButton.Location = New System.Drawing.Point(5, 24)
        Me.FirstChoiceButton.Name = "FirstChoiceButton"
        Me.FirstChoiceButton.Size = New System.Drawing.Size(263, 34)
        Me.FirstChoiceButton.TabIndex = 100
        Me.FirstChoiceButton.TabStop = False
        Me.FirstChoiceButton.Text = "Yükleme Listesi Notları"
        Me.FirstChoiceButton.ToolTip = "Yükleme Listesi Notları"
        '
        'SecondChoiceButton
        '
        Me.SecondChoiceButton.Image = ImageResources.GetBitmap42()
        Me.SecondChoiceButton.Location = New System.Drawing.Point(5, 64)
        Me.SecondChoiceButton.Name = "SecondChoiceButton"
        Me.SecondChoiceButton.Size = New System.Drawing.Size(263, 34)
        Me.SecondChoiceButton.TabIndex = 101
        Me.SecondChoiceButton.TabStop = False
        Me.SecondChoiceButton.Text = "Palet Etiketi Notları"
        Me.SecondChoiceButton.ToolTip = "Palet Etiketi Notları"
        '
        'RunButton
        '
        Me.RunButton.Image = ImageResources.GetBitmap303()
        Me.RunButton.Location = New System.Drawing.Point(168, 155)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(139, 31)
        Me.RunButton.TabIndex = 102
        Me.RunButton.Text = "Rapor Önizleme"
        '
        'PeriodLabel
        '
        Me.PeriodLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PeriodLabel.Location = New System.Drawing.Point(168, 121)
        Me.PeriodLabel.Name = "PeriodLabel"
        Me.PeriodLabel.Size = New System.Drawing.Size(59, 13)
        Me.PeriodLabel.TabIndex = 542
        Me.PeriodLabel.Text = "Paletler Top. :"
        '
        'PeriodEdit
        '
        Me.PeriodEdit.EditValue = "YÜKLEME"
        Me.PeriodEdit.Location = New System.Drawing.Point(245, 118)
        Me.PeriodEdit.Name = "PeriodEdit"
        Me.PeriodEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PeriodEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PeriodEdit.Properties.Mask.EditMask = "n0"
        Me.PeriodEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PeriodEdit.Size = New System.Drawing.Size(62, 20)
        Me.PeriodEdit.TabIndex = 543
        '
        'PeriodGroup
        '
        Me.PeriodGroup.Controls.Add(Me.ExportButton)
        Me.PeriodGroup.Controls.Add(Me.HelpButton)
        Me.PeriodGroup.Controls.Add(Me.RefreshButton)
        Me.PeriodGroup.Controls.Add(Me.StatusButton)
        Me.PeriodGroup.Controls.Add(Me.FirstChoiceButton)
        Me.PeriodGroup.Controls.Add(Me.PeriodEdit)
        Me.PeriodGroup.Controls.Add(Me.SecondChoiceButton)
        Me.PeriodGroup.Controls.Add(Me.PeriodLabel)
        Me.PeriodGroup.Controls.Add(Me.RunButton)
        Me.PeriodGroup.Location = New System.Drawing.Point(61, 12)
        Me.PeriodGroup.Name = "PeriodGroup"
        Me.PeriodGroup.Size = New System.Drawing.Size(317, 194)
        Me.PeriodGroup.TabIndex = 544
        Me.PeriodGroup.Text = "Palet Raporu ve Etiket"
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.GetBitmap090()
        Me.ExportButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ExportButton.Location = New System.Drawing.Point(274, 64)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(33, 34)
        Me.ExportButton.TabIndex = 547
        Me.ExportButton.TabStop = False
        Me.ExportButton.Text = "ExportButton"
        '
        'HelpButton
        '
        Me.HelpButton.Image = ImageResources.GetBitmap090()
        Me.HelpButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.HelpButton.Location = New System.Drawing.Point(274, 24)
        Me.HelpButton.Name = "HelpButton"
        Me.HelpButton.Size = New System.Drawing.Size(33, 34)
        Me.HelpButton.TabIndex = 546
        Me.HelpButton.TabStop = False
        Me.HelpButton.Text = "HelpButton"
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.GetBitmap0062()
        Me.RefreshButton.Location = New System.Drawing.Point(5, 107)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(139, 31)
        Me.RefreshButton.TabIndex = 545
        Me.RefreshButton.Text = "Versiyon Güncelle"
        '
        'StatusButton
        '
        Me.StatusButton.Image = ImageResources.GetBitmap092()
        Me.StatusButton.Location = New System.Drawing.Point(5, 155)
        Me.StatusButton.Name = "StatusButton"
        Me.StatusButton.Size = New System.Drawing.Size(139, 31)
        Me.StatusButton.TabIndex = 544
        Me.StatusButton.Text = "Yazıcı Ayarlarını Uygula"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(12, 212)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(407, 25)
        Me.ProgressBar.TabIndex = 545
        '
        'OkButton
        '
        Me.OkButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OkButton.Appearance.Options.UseFont = True
        Me.OkButton.Image = ImageResources.LoadBitmap049()
        Me.OkButton.Location = New System.Drawing.Point(154, 318)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(125, 31)
        Me.OkButton.TabIndex = 546
        Me.OkButton.Text = "Ok"
        '
        'ReportGroup
        '
        Me.ReportGroup.Controls.Add(Me.ReportLabel)
        Me.ReportGroup.Controls.Add(Me.ReportNameEdit)
        Me.ReportGroup.Controls.Add(Me.BrowseButton)
        Me.ReportGroup.Location = New System.Drawing.Point(12, 242)
        Me.ReportGroup.Name = "ReportGroup"
        Me.ReportGroup.Size = New System.Drawing.Size(408, 70)
        Me.ReportGroup.TabIndex = 547
        Me.ReportGroup.Text = "Excel Aktarımı"
        '
        'ReportLabel
        '
        Me.ReportLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReportLabel.Location = New System.Drawing.Point(15, 25)
        Me.ReportLabel.Name = "ReportLabel"
        Me.ReportLabel.Size = New System.Drawing.Size(124, 13)
        Me.ReportLabel.TabIndex = 269
        Me.ReportLabel.Text = "Excel Aktarılacak Dosya Adı :"
        '
        'ReportNameEdit
        '
        Me.ReportNameEdit.Location = New System.Drawing.Point(15, 44)
        Me.ReportNameEdit.Name = "ReportNameEdit"
        Me.ReportNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReportNameEdit.Size = New System.Drawing.Size(361, 20)
        Me.ReportNameEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(376, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ReportForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 355)
        Me.Controls.Add(Me.ReportGroup)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.PeriodGroup)
        Me.MaximizeBox = False
        Me.Name = "ReportForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Palet Raporu Menu"
        CType(Me.PeriodEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PeriodGroup.ResumeLayout(False)
        Me.PeriodGroup.PerformLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportGroup.ResumeLayout(False)
        Me.ReportGroup.PerformLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FirstChoiceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondChoiceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PeriodGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StatusButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HelpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
End Class
