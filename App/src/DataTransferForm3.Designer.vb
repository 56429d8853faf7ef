<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataTransferForm3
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
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StatusGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RepairButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExpectedEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExpectedLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActualEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActualLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ViewLogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrepareButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BackupButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusGroup.SuspendLayout()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ExpectedEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportGroup.SuspendLayout()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'RunButton
        '
        Me.RunButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.RunButton.Location = New System.Drawing.Point(10, 24)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(169, 32)
        Me.RunButton.TabIndex = 87
        Me.RunButton.Text = "Dữ liệu terminal"
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.CopyButton)
        Me.ActionGroup.Controls.Add(Me.ResetButton)
        Me.ActionGroup.Location = New System.Drawing.Point(6, 242)
        Me.ActionGroup.Name = "ActionGroup"
        Me.ActionGroup.Size = New System.Drawing.Size(708, 63)
        Me.ActionGroup.TabIndex = 2
        Me.ActionGroup.Text = "Sao lưu/ Sao chép MODE/ Menu"
        '
        'CopyButton
        '
        Me.CopyButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.CopyButton.Location = New System.Drawing.Point(10, 24)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(182, 32)
        Me.CopyButton.TabIndex = 90
        Me.CopyButton.Text = "Sao lưu/ Sao chép Menu"
        '
        'ResetButton
        '
        Me.ResetButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ResetButton.Location = New System.Drawing.Point(573, 26)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(116, 32)
        Me.ResetButton.TabIndex = 87
        Me.ResetButton.Text = "Cập nhật"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 447)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(709, 25)
        Me.ProgressBar.TabIndex = 116
        '
        'StatusGroup
        '
        Me.StatusGroup.Controls.Add(Me.StatusLabel)
        Me.StatusGroup.Controls.Add(Me.ProcessButton)
        Me.StatusGroup.Location = New System.Drawing.Point(6, 311)
        Me.StatusGroup.Name = "StatusGroup"
        Me.StatusGroup.Size = New System.Drawing.Size(708, 63)
        Me.StatusGroup.TabIndex = 117
        Me.StatusGroup.Text = "Ảnh bài tập"
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(10, 26)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(451, 13)
        Me.StatusLabel.TabIndex = 88
        Me.StatusLabel.Text = "Hàng tuần cập nhật ảnh khuôn mặt bài tập giải lao"
        '
        'ProcessButton
        '
        Me.ProcessButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ProcessButton.Location = New System.Drawing.Point(573, 26)
        Me.ProcessButton.Name = "ProcessButton"
        Me.ProcessButton.Size = New System.Drawing.Size(116, 32)
        Me.ProcessButton.TabIndex = 87
        Me.ProcessButton.Text = "Cập nhật"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.RunButton)
        Me.FilterGroup.Controls.Add(Me.ApplyButton)
        Me.FilterGroup.Location = New System.Drawing.Point(6, 3)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(708, 63)
        Me.FilterGroup.TabIndex = 514
        Me.FilterGroup.Text = "Mode"
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ApplyButton.Location = New System.Drawing.Point(455, 24)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(234, 32)
        Me.ApplyButton.TabIndex = 87
        Me.ApplyButton.Text = "Kiểm tra/ Ghi nhận Mode"
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.RepairButton)
        Me.MainGroup.Controls.Add(Me.RefreshButton)
        Me.MainGroup.Controls.Add(Me.QuantityLabel)
        Me.MainGroup.Controls.Add(Me.ExpectedEdit)
        Me.MainGroup.Controls.Add(Me.ExpectedLabel)
        Me.MainGroup.Controls.Add(Me.ActualEdit)
        Me.MainGroup.Controls.Add(Me.ActualLabel)
        Me.MainGroup.Controls.Add(Me.PriceEdit)
        Me.MainGroup.Controls.Add(Me.SourceLabel)
        Me.MainGroup.Controls.Add(Me.QuantityEdit)
        Me.MainGroup.Controls.Add(Me.ExportButton)
        Me.MainGroup.Location = New System.Drawing.Point(6, 141)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(708, 95)
        Me.MainGroup.TabIndex = 515
        Me.MainGroup.Text = "Lịch sử"
        '
        'RepairButton
        '
        Me.RepairButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.RepairButton.Location = New System.Drawing.Point(391, 24)
        Me.RepairButton.Name = "RepairButton"
        Me.RepairButton.Size = New System.Drawing.Size(176, 32)
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RepairButton.SuperTip = SuperToolTip1
        Me.RepairButton.TabIndex = 96
        Me.RepairButton.Text = "Lấy sau thời gian từ"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.RefreshButton.Location = New System.Drawing.Point(573, 58)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(116, 32)
        ToolTipTitleItem2.Text = ""
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RefreshButton.SuperTip = SuperToolTip2
        Me.RefreshButton.TabIndex = 91
        Me.RefreshButton.Text = "Cập nhật"
        Me.RefreshButton.Visible = False
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Location = New System.Drawing.Point(161, 65)
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityLabel.Size = New System.Drawing.Size(80, 13)
        Me.QuantityLabel.TabIndex = 95
        Me.QuantityLabel.Text = "Số lượng phải có"
        '
        'ExpectedEdit
        '
        Me.ExpectedEdit.Location = New System.Drawing.Point(262, 62)
        Me.ExpectedEdit.Name = "ExpectedEdit"
        Me.ExpectedEdit.Properties.ReadOnly = True
        Me.ExpectedEdit.Size = New System.Drawing.Size(64, 20)
        Me.ExpectedEdit.TabIndex = 94
        '
        'ExpectedLabel
        '
        Me.ExpectedLabel.Location = New System.Drawing.Point(239, 39)
        Me.ExpectedLabel.Name = "ExpectedLabel"
        Me.ExpectedLabel.Size = New System.Drawing.Size(8, 13)
        Me.ExpectedLabel.TabIndex = 93
        Me.ExpectedLabel.Text = "*"
        '
        'ActualEdit
        '
        Me.ActualEdit.Location = New System.Drawing.Point(262, 36)
        Me.ActualEdit.Name = "ActualEdit"
        Me.ActualEdit.Properties.ReadOnly = True
        Me.ActualEdit.Size = New System.Drawing.Size(64, 20)
        Me.ActualEdit.TabIndex = 92
        '
        'ActualLabel
        '
        Me.ActualLabel.Location = New System.Drawing.Point(116, 39)
        Me.ActualLabel.Name = "ActualLabel"
        Me.ActualLabel.Size = New System.Drawing.Size(35, 13)
        Me.ActualLabel.TabIndex = 91
        Me.ActualLabel.Text = "Giờ ra"
        '
        'PriceEdit
        '
        Me.PriceEdit.Location = New System.Drawing.Point(161, 36)
        Me.PriceEdit.Name = "PriceEdit"
        Me.PriceEdit.Properties.ReadOnly = True
        Me.PriceEdit.Size = New System.Drawing.Size(64, 20)
        Me.PriceEdit.TabIndex = 90
        '
        'SourceLabel
        '
        Me.SourceLabel.Location = New System.Drawing.Point(19, 39)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(47, 13)
        Me.SourceLabel.TabIndex = 89
        Me.SourceLabel.Text = "Giờ vào"
        '
        'QuantityEdit
        '
        Me.QuantityEdit.Location = New System.Drawing.Point(72, 36)
        Me.QuantityEdit.Name = "QuantityEdit"
        Me.QuantityEdit.Properties.ReadOnly = True
        Me.QuantityEdit.Size = New System.Drawing.Size(32, 20)
        Me.QuantityEdit.TabIndex = 88
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ExportButton.Location = New System.Drawing.Point(573, 24)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(116, 32)
        Me.ExportButton.TabIndex = 87
        Me.ExportButton.Text = "Cập nhật"
        '
        'ExportGroup
        '
        Me.ExportGroup.Controls.Add(Me.ViewLogButton)
        Me.ExportGroup.Controls.Add(Me.PrepareButton)
        Me.ExportGroup.Location = New System.Drawing.Point(7, 72)
        Me.ExportGroup.Name = "ExportGroup"
        Me.ExportGroup.Size = New System.Drawing.Size(708, 63)
        Me.ExportGroup.TabIndex = 516
        Me.ExportGroup.Text = "Ảnh nhân viên"
        '
        'ViewLogButton
        '
        Me.ViewLogButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ViewLogButton.Location = New System.Drawing.Point(18, 24)
        Me.ViewLogButton.Name = "ViewLogButton"
        Me.ViewLogButton.Size = New System.Drawing.Size(298, 32)
        Me.ViewLogButton.TabIndex = 88
        Me.ViewLogButton.Text = "Hàng tuần cập nhật ảnh khuôn mặt nhân viên"
        '
        'PrepareButton
        '
        Me.PrepareButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.PrepareButton.Location = New System.Drawing.Point(532, 26)
        Me.PrepareButton.Name = "PrepareButton"
        Me.PrepareButton.Size = New System.Drawing.Size(156, 32)
        Me.PrepareButton.TabIndex = 87
        Me.PrepareButton.Text = "Chuẩn bị Update ảnh"
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.BackupButton)
        Me.FooterGroup.Location = New System.Drawing.Point(6, 380)
        Me.FooterGroup.Name = "FooterGroup"
        Me.FooterGroup.Size = New System.Drawing.Size(708, 63)
        Me.FooterGroup.TabIndex = 517
        Me.FooterGroup.Text = "Update"
        '
        'BackupButton
        '
        Me.BackupButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.BackupButton.Location = New System.Drawing.Point(573, 26)
        Me.BackupButton.Name = "BackupButton"
        Me.BackupButton.Size = New System.Drawing.Size(116, 32)
        ToolTipTitleItem3.Text = ""
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BackupButton.SuperTip = SuperToolTip3
        Me.BackupButton.TabIndex = 87
        Me.BackupButton.Text = "Cập nhật"
        '
        'DataTransferForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 473)
        Me.Controls.Add(Me.FooterGroup)
        Me.Controls.Add(Me.ExportGroup)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.StatusGroup)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ActionGroup)
        Me.MaximizeBox = False
        Me.Name = "DataTransferForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tags"
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusGroup.ResumeLayout(False)
        Me.StatusGroup.PerformLayout()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ExpectedEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportGroup.ResumeLayout(False)
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StatusGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProcessButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrepareButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewLogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExpectedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExpectedLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ActualEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActualLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BackupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepairButton As DevExpress.XtraEditors.SimpleButton
End Class
