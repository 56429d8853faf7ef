<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm10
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
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm10))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DashLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RangeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.InfoGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowInfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CheckButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BatchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CheckSecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UpdateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BottomGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BatchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AutoArrangeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.EndValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoGroup.SuspendLayout()
        CType(Me.BatchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BatchGroup.SuspendLayout()
        CType(Me.ResetGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResetGroup.SuspendLayout()
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionsGroup.SuspendLayout()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.RunButton)
        Me.HeaderGroup.Location = New System.Drawing.Point(2, 3)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(590, 63)
        Me.HeaderGroup.TabIndex = 0
        Me.HeaderGroup.Text = "Xuất excel"
        '
        'RunButton
        '
        Me.RunButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.RunButton.Location = New System.Drawing.Point(467, 24)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(116, 32)
        Me.RunButton.TabIndex = 87
        Me.RunButton.Text = "Thực hiện"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 486)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(590, 25)
        Me.ProgressBar.TabIndex = 116
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.OpenButton)
        Me.SettingsGroup.Controls.Add(Me.DashLabel)
        Me.SettingsGroup.Controls.Add(Me.EndValueEdit)
        Me.SettingsGroup.Controls.Add(Me.StartLabel)
        Me.SettingsGroup.Controls.Add(Me.StartValueEdit)
        Me.SettingsGroup.Controls.Add(Me.RangeButton)
        Me.SettingsGroup.Location = New System.Drawing.Point(2, 72)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(590, 63)
        Me.SettingsGroup.TabIndex = 121
        Me.SettingsGroup.Text = "Đồng bộ tự động hóa"
        '
        'DashLabel
        '
        Me.DashLabel.Location = New System.Drawing.Point(328, 41)
        Me.DashLabel.Name = "DashLabel"
        Me.DashLabel.Size = New System.Drawing.Size(21, 13)
        Me.DashLabel.TabIndex = 91
        Me.DashLabel.Text = "Đến"
        '
        'EndValueEdit
        '
        Me.EndValueEdit.Location = New System.Drawing.Point(366, 38)
        Me.EndValueEdit.Name = "EndValueEdit"
        Me.EndValueEdit.Size = New System.Drawing.Size(72, 20)
        Me.EndValueEdit.TabIndex = 90
        '
        'StartLabel
        '
        Me.StartLabel.Location = New System.Drawing.Point(205, 41)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartLabel.TabIndex = 89
        Me.StartLabel.Text = "Từ :"
        '
        'StartValueEdit
        '
        Me.StartValueEdit.Location = New System.Drawing.Point(243, 38)
        Me.StartValueEdit.Name = "StartValueEdit"
        Me.StartValueEdit.Size = New System.Drawing.Size(72, 20)
        Me.StartValueEdit.TabIndex = 88
        '
        'RangeButton
        '
        Me.RangeButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.RangeButton.Location = New System.Drawing.Point(467, 26)
        Me.RangeButton.Name = "RangeButton"
        Me.RangeButton.Size = New System.Drawing.Size(116, 32)
        Me.RangeButton.TabIndex = 87
        Me.RangeButton.Text = "Thực hiện"
        '
        'InfoGroup
        '
        Me.InfoGroup.Controls.Add(Me.ShowInfoButton)
        Me.InfoGroup.Controls.Add(Me.CheckButton)
        Me.InfoGroup.Location = New System.Drawing.Point(2, 141)
        Me.InfoGroup.Name = "InfoGroup"
        Me.InfoGroup.Size = New System.Drawing.Size(590, 63)
        Me.InfoGroup.TabIndex = 122
        Me.InfoGroup.Text = "Thực hiện view"
        '
        'ShowInfoButton
        '
        Me.ShowInfoButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ShowInfoButton.Location = New System.Drawing.Point(5, 26)
        Me.ShowInfoButton.Name = "ShowInfoButton"
        Me.ShowInfoButton.Size = New System.Drawing.Size(233, 32)
        Me.ShowInfoButton.TabIndex = 88
        Me.ShowInfoButton.Text = "Chạy thử"
        Me.ShowInfoButton.Visible = False
        '
        'CheckButton
        '
        Me.CheckButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.CheckButton.Location = New System.Drawing.Point(467, 24)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New System.Drawing.Size(116, 32)
        Me.CheckButton.TabIndex = 87
        Me.CheckButton.Text = "Thực hiện"
        '
        'BatchGroup
        '
        Me.BatchGroup.Controls.Add(Me.CheckSecondButton)
        Me.BatchGroup.Location = New System.Drawing.Point(3, 210)
        Me.BatchGroup.Name = "BatchGroup"
        Me.BatchGroup.Size = New System.Drawing.Size(590, 63)
        Me.BatchGroup.TabIndex = 123
        Me.BatchGroup.Text = "Xếp khay 5s"
        '
        'CheckSecondButton
        '
        Me.CheckSecondButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.CheckSecondButton.Location = New System.Drawing.Point(467, 24)
        Me.CheckSecondButton.Name = "CheckSecondButton"
        Me.CheckSecondButton.Size = New System.Drawing.Size(116, 32)
        Me.CheckSecondButton.TabIndex = 87
        Me.CheckSecondButton.Text = "Thực hiện"
        '
        'ResetGroup
        '
        Me.ResetGroup.Controls.Add(Me.ResetButton)
        Me.ResetGroup.Location = New System.Drawing.Point(2, 279)
        Me.ResetGroup.Name = "ResetGroup"
        Me.ResetGroup.Size = New System.Drawing.Size(590, 63)
        Me.ResetGroup.TabIndex = 124
        Me.ResetGroup.Text = "Xếp khay 6s"
        '
        'ResetButton
        '
        Me.ResetButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.ResetButton.Location = New System.Drawing.Point(467, 24)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(116, 32)
        Me.ResetButton.TabIndex = 87
        Me.ResetButton.Text = "Thực hiện"
        '
        'ActionsGroup
        '
        Me.ActionsGroup.Controls.Add(Me.RefreshButton)
        Me.ActionsGroup.Controls.Add(Me.UpdateButton)
        Me.ActionsGroup.Location = New System.Drawing.Point(3, 348)
        Me.ActionsGroup.Name = "ActionsGroup"
        Me.ActionsGroup.Size = New System.Drawing.Size(590, 63)
        Me.ActionsGroup.TabIndex = 125
        Me.ActionsGroup.Text = "Xếp khay 7s"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.RefreshButton.Location = New System.Drawing.Point(9, 26)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(214, 32)
        ToolTipTitleItem3.Text = "Tuỳ chọn"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Chỉ xếp các item mới chưa có hàng"
        SuperToolTip1.Items.Add(ToolTipTitleItem3)
        SuperToolTip1.Items.Add(ToolTipItem4)
        Me.RefreshButton.SuperTip = SuperToolTip1
        Me.RefreshButton.TabIndex = 90
        Me.RefreshButton.Text = "Chỉ item mới"
        '
        'UpdateButton
        '
        Me.UpdateButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.UpdateButton.Location = New System.Drawing.Point(467, 24)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(116, 32)
        Me.UpdateButton.TabIndex = 87
        Me.UpdateButton.Text = "Thực hiện"
        '
        'BottomGroup
        '
        Me.BottomGroup.Controls.Add(Me.BatchButton)
        Me.BottomGroup.Controls.Add(Me.AutoArrangeButton)
        Me.BottomGroup.Location = New System.Drawing.Point(2, 417)
        Me.BottomGroup.Name = "BottomGroup"
        Me.BottomGroup.Size = New System.Drawing.Size(590, 63)
        Me.BottomGroup.TabIndex = 126
        Me.BottomGroup.Text = "Xếp tự động"
        '
        'BatchButton
        '
        Me.BatchButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.BatchButton.Location = New System.Drawing.Point(10, 26)
        Me.BatchButton.Name = "BatchButton"
        Me.BatchButton.Size = New System.Drawing.Size(214, 32)
        ToolTipTitleItem5.Text = "Tuỳ chọn"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Chỉ xếp các item mới chưa có hàng"
        SuperToolTip2.Items.Add(ToolTipTitleItem5)
        SuperToolTip2.Items.Add(ToolTipItem6)
        Me.BatchButton.SuperTip = SuperToolTip2
        Me.BatchButton.TabIndex = 88
        Me.BatchButton.Text = "Chỉ item mới"
        '
        'AutoArrangeButton
        '
        Me.AutoArrangeButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.AutoArrangeButton.Location = New System.Drawing.Point(467, 24)
        Me.AutoArrangeButton.Name = "AutoArrangeButton"
        Me.AutoArrangeButton.Size = New System.Drawing.Size(116, 32)
        Me.AutoArrangeButton.TabIndex = 87
        Me.AutoArrangeButton.Text = "Thực hiện"
        '
        'OpenButton
        '
        Me.OpenButton.ImageOptions.Image = ImageResources.GetBitmap033()
        Me.OpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.OpenButton.Location = New System.Drawing.Point(59, 29)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(101, 29)
        ToolTipTitleItem1.Text = "Tuỳ chọn"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipItem3.Text = "Phần tự động hóa này chỉ khả dụng khi sử dụng file AlnoLin"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem2)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OpenButton.SuperTip = SuperToolTip3
        Me.OpenButton.TabIndex = 538
        Me.OpenButton.Text = "Chi tiết"
        '
        'MainForm10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 513)
        Me.Controls.Add(Me.BottomGroup)
        Me.Controls.Add(Me.ActionsGroup)
        Me.Controls.Add(Me.ResetGroup)
        Me.Controls.Add(Me.BatchGroup)
        Me.Controls.Add(Me.InfoGroup)
        Me.Controls.Add(Me.SettingsGroup)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.HeaderGroup)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "MainForm10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kết nố - Đồng bộ"
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.EndValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoGroup.ResumeLayout(False)
        CType(Me.BatchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BatchGroup.ResumeLayout(False)
        CType(Me.ResetGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResetGroup.ResumeLayout(False)
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionsGroup.ResumeLayout(False)
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RangeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DashLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BatchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CheckSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowInfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BottomGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AutoArrangeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BatchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
End Class
