<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TransferForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransferForm))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.btnSEF = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DownloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UploadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileGrid = New DevExpress.XtraGrid.GridControl()
        Me.FileView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogList = New DevExpress.XtraEditors.ListBoxControl()
        Me.TransferProgress = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogGroup.SuspendLayout()
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransferProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroup.Controls.Add(Me.btnSEF)
        Me.MainGroup.Controls.Add(Me.OpenFolderButton)
        Me.MainGroup.Controls.Add(Me.DownloadButton)
        Me.MainGroup.Controls.Add(Me.UploadButton)
        Me.MainGroup.Controls.Add(Me.RefreshButton)
        Me.MainGroup.Controls.Add(Me.StatusLabel)
        Me.MainGroup.Controls.Add(Me.ItemNameLabel)
        Me.MainGroup.Controls.Add(Me.CaptionLabel)
        Me.MainGroup.Controls.Add(Me.FileGrid)
        Me.MainGroup.Location = New System.Drawing.Point(8, 15)
        Me.MainGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGroup.Name = "GroupControl1"
        Me.MainGroup.Size = New System.Drawing.Size(870, 400)
        Me.MainGroup.TabIndex = 121
        Me.MainGroup.Text = "Định dạng đơn hiện tại"
        '
        'btnSEF
        '
        Me.btnSEF.ImageOptions.Image = Global.ImageResources.GetBitmap34
        Me.btnSEF.Location = New System.Drawing.Point(665, 183)
        Me.btnSEF.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnSEF.Name = "btnSEF"
        Me.btnSEF.Size = New System.Drawing.Size(197, 34)
        ToolTipTitleItem1.Text = "Phiên bản chạy mẫu"
        ToolTipItem1.Text = "ấn để xem phiên bản chạy mẫu của form mẫu"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnSEF.SuperTip = SuperToolTip1
        Me.btnSEF.TabIndex = 694
        Me.btnSEF.Text = "SEF"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.ImageOptions.Image = Global.ImageResources.BitmapResource083
        Me.OpenFolderButton.Location = New System.Drawing.Point(665, 225)
        Me.OpenFolderButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.OpenFolderButton.Name = "XtraOpenFile_btnPri"
        Me.OpenFolderButton.Size = New System.Drawing.Size(197, 34)
        ToolTipTitleItem2.Text = "Phiên bản chạy mẫu"
        ToolTipItem2.Text = "ấn để xem phiên bản chạy mẫu của form mẫu"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.OpenFolderButton.SuperTip = SuperToolTip2
        Me.OpenFolderButton.TabIndex = 692
        Me.OpenFolderButton.Text = "Phiên bản"
        '
        'DownloadButton
        '
        Me.DownloadButton.ImageOptions.Image = Global.ImageResources.GetBitmap001
        Me.DownloadButton.Location = New System.Drawing.Point(665, 142)
        Me.DownloadButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DownloadButton.Name = "btnCopy"
        Me.DownloadButton.Size = New System.Drawing.Size(197, 34)
        ToolTipTitleItem3.Text = "Copy đơn"
        ToolTipItem3.Text = "Copy đơn"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.DownloadButton.SuperTip = SuperToolTip3
        Me.DownloadButton.TabIndex = 691
        Me.DownloadButton.Text = "Copy mẫu"
        '
        'UploadButton
        '
        Me.UploadButton.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UploadButton.Appearance.Options.UseForeColor = True
        Me.UploadButton.ImageOptions.Image = Global.ImageResources.GetBitmap462
        Me.UploadButton.Location = New System.Drawing.Point(666, 100)
        Me.UploadButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UploadButton.Name = "btnDel"
        Me.UploadButton.Size = New System.Drawing.Size(197, 34)
        ToolTipTitleItem4.Text = "Xóa phiên bản"
        ToolTipItem4.Text = "Xóa phiên bản đã chọn"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.UploadButton.SuperTip = SuperToolTip4
        Me.UploadButton.TabIndex = 624
        Me.UploadButton.Text = "Xóa"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = Global.ImageResources.LoadBitmap080
        Me.RefreshButton.Location = New System.Drawing.Point(666, 58)
        Me.RefreshButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RefreshButton.Name = "btnGetAll"
        Me.RefreshButton.Size = New System.Drawing.Size(197, 34)
        Me.RefreshButton.TabIndex = 623
        Me.RefreshButton.Text = "Lấy danh sách"
        Me.RefreshButton.ToolTip = "Lấy danh sách phiên checkin"
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Location = New System.Drawing.Point(279, 34)
        Me.StatusLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusLabel.Name = "LabelControl1"
        Me.StatusLabel.Size = New System.Drawing.Size(56, 16)
        Me.StatusLabel.TabIndex = 622
        Me.StatusLabel.Text = "LabelControl1"
        Me.StatusLabel.Visible = False
        '
        'ItemNameLabel
        '
        Me.ItemNameLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ItemNameLabel.Appearance.Options.UseForeColor = True
        Me.ItemNameLabel.Location = New System.Drawing.Point(111, 34)
        Me.ItemNameLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ItemNameLabel.Name = "lbl_so"
        Me.ItemNameLabel.Size = New System.Drawing.Size(7, 16)
        Me.ItemNameLabel.TabIndex = 621
        Me.ItemNameLabel.Text = "0"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Location = New System.Drawing.Point(6, 34)
        Me.CaptionLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CaptionLabel.Name = "LabelControl33"
        Me.CaptionLabel.Size = New System.Drawing.Size(101, 16)
        Me.CaptionLabel.TabIndex = 620
        Me.CaptionLabel.Text = "Số lượng hiện tại:"
        '
        'FileGrid
        '
        Me.FileGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FileGrid.EmbeddedNavigator.Buttons.[Remove].Visible = False
        Me.FileGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FileGrid.Location = New System.Drawing.Point(6, 58)
        Me.FileGrid.MainView = Me.FileView
        Me.FileGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FileGrid.Name = "GridControl1"
        Me.FileGrid.Size = New System.Drawing.Size(653, 336)
        Me.FileGrid.TabIndex = 619
        Me.FileGrid.UseEmbeddedNavigator = True
        Me.FileGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FileView})
        '
        'FileView
        '
        Me.FileView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FileView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FileView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FileView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FileView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FileView.ColumnPanelRowHeight = 31
        Me.FileView.DetailHeight = 431
        Me.FileView.GridControl = Me.FileGrid
        Me.FileView.Name = "gridViewEasyInvoice"
        Me.FileView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileView.OptionsBehavior.Editable = False
        Me.FileView.OptionsBehavior.ReadOnly = True
        Me.FileView.OptionsView.RowAutoHeight = True
        Me.FileView.OptionsView.ShowGroupPanel = False
        '
        'LogGroup
        '
        Me.LogGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogGroup.Controls.Add(Me.LogList)
        Me.LogGroup.Location = New System.Drawing.Point(5, 460)
        Me.LogGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LogGroup.Name = "GroupControl2"
        Me.LogGroup.Size = New System.Drawing.Size(874, 324)
        Me.LogGroup.TabIndex = 270
        Me.LogGroup.Text = "Nhật ký quá trình"
        '
        'LogList
        '
        Me.LogList.Appearance.Options.UseTextOptions = True
        Me.LogList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogList.ItemAutoHeight = True
        Me.LogList.Location = New System.Drawing.Point(2, 28)
        Me.LogList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LogList.Name = "lstMess"
        Me.LogList.Size = New System.Drawing.Size(870, 294)
        Me.LogList.TabIndex = 0
        '
        'TransferProgress
        '
        Me.TransferProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TransferProgress.Location = New System.Drawing.Point(8, 422)
        Me.TransferProgress.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TransferProgress.Name = "prbEasyInvoice"
        Me.TransferProgress.Properties.ShowTitle = True
        Me.TransferProgress.Properties.Step = 1
        Me.TransferProgress.Size = New System.Drawing.Size(871, 31)
        Me.TransferProgress.TabIndex = 271
        '
        'TransferForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(885, 791)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.LogGroup)
        Me.Controls.Add(Me.TransferProgress)
        Me.IconOptions.Icon = CType(resources.GetObject("ou.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = Global.ImageResources.LoadBitmap004
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "ou"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GUI Quản lý ứng dụng Version RalroTia"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogGroup.ResumeLayout(False)
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransferProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents TransferProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FileGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FileView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UploadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DownloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSEF As DevExpress.XtraEditors.SimpleButton
End Class
