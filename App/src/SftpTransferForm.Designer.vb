<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SftpTransferForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SftpTransferForm))
        Me.FilesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.HiddenIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.StatusIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DownloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowInfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SerialLabel = New DevExpress.XtraEditors.LabelControl()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilesGrid = New DevExpress.XtraGrid.GridControl()
        Me.FilesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OutputFileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OutputFileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TransferButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ViewPathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowsePathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LocalPathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocalPathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogList = New DevExpress.XtraEditors.ListBoxControl()
        Me.TransferProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WebsiteLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.InfoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.HiddenLabel = New DevExpress.XtraEditors.LabelControl()
        Me.VersionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilesGroup.SuspendLayout()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HiddenIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusIcon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OutputFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LocalPathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogGroup.SuspendLayout()
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransferProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilesGroup
        '
        Me.FilesGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilesGroup.Controls.Add(Me.LogoPicture)
        Me.FilesGroup.Controls.Add(Me.HiddenIcon)
        Me.FilesGroup.Controls.Add(Me.StatusIcon)
        Me.FilesGroup.Controls.Add(Me.DeleteButton)
        Me.FilesGroup.Controls.Add(Me.DownloadButton)
        Me.FilesGroup.Controls.Add(Me.RefreshButton)
        Me.FilesGroup.Controls.Add(Me.ShowInfoButton)
        Me.FilesGroup.Controls.Add(Me.FileCountLabel)
        Me.FilesGroup.Controls.Add(Me.SerialLabel)
        Me.FilesGroup.Controls.Add(Me.InfoLabel)
        Me.FilesGroup.Controls.Add(Me.FilesGrid)
        Me.FilesGroup.Controls.Add(Me.OutputFileEdit)
        Me.FilesGroup.Controls.Add(Me.OutputFileLabel)
        Me.FilesGroup.Controls.Add(Me.OpenFolderButton)
        Me.FilesGroup.Controls.Add(Me.TransferButton)
        Me.FilesGroup.Controls.Add(Me.ViewPathButton)
        Me.FilesGroup.Controls.Add(Me.BrowsePathButton)
        Me.FilesGroup.Controls.Add(Me.LocalPathEdit)
        Me.FilesGroup.Controls.Add(Me.LocalPathLabel)
        Me.FilesGroup.Location = New System.Drawing.Point(7, 12)
        Me.FilesGroup.Name = "FilesGroup"
        Me.FilesGroup.Size = New System.Drawing.Size(750, 293)
        Me.FilesGroup.TabIndex = 121
        Me.FilesGroup.Text = "Log On FTP/SFTP Sever"
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = ImageResources.GetBitmap0642()
        Me.LogoPicture.Location = New System.Drawing.Point(645, 47)
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Size = New System.Drawing.Size(91, 96)
        Me.LogoPicture.TabIndex = 690
        Me.LogoPicture.ToolTip = "COMPANY LOGO"
        '
        'HiddenIcon
        '
        Me.HiddenIcon.EditValue = ImageResources.BitmapResource006()
        Me.HiddenIcon.Location = New System.Drawing.Point(629, 168)
        Me.HiddenIcon.Name = "HiddenIcon"
        Me.HiddenIcon.Size = New System.Drawing.Size(74, 70)
        Me.HiddenIcon.TabIndex = 689
        Me.HiddenIcon.ToolTip = "COMPANY LOGO"
        Me.HiddenIcon.Visible = False
        '
        'StatusIcon
        '
        Me.StatusIcon.EditValue = ImageResources.GetBitmap153()
        Me.StatusIcon.Location = New System.Drawing.Point(533, 212)
        Me.StatusIcon.Name = "StatusIcon"
        Me.StatusIcon.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.StatusIcon.Size = New System.Drawing.Size(28, 26)
        Me.StatusIcon.TabIndex = 688
        Me.StatusIcon.ToolTip = "SERVICE LOGO"
        '
        'DeleteButton
        '
        Me.DeleteButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteButton.Location = New System.Drawing.Point(534, 115)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(105, 28)
        ToolTipTitleItem1.Text = "Folder Name"
        ToolTipItem1.Text = "Open Directory of Directory Zip file."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DeleteButton.SuperTip = SuperToolTip1
        Me.DeleteButton.TabIndex = 625
        Me.DeleteButton.Text = "Directory"
        '
        'DownloadButton
        '
        Me.DownloadButton.ImageOptions.Image = ImageResources.GetBitmap462()
        Me.DownloadButton.Location = New System.Drawing.Point(534, 81)
        Me.DownloadButton.Name = "DownloadButton"
        Me.DownloadButton.Size = New System.Drawing.Size(105, 28)
        ToolTipTitleItem2.Text = "Folder Name"
        ToolTipItem2.Text = "Open Zip file"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DownloadButton.SuperTip = SuperToolTip2
        Me.DownloadButton.TabIndex = 624
        Me.DownloadButton.Text = "File Zip"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.LoadBitmap080()
        Me.RefreshButton.Location = New System.Drawing.Point(534, 47)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(105, 28)
        Me.RefreshButton.TabIndex = 623
        Me.RefreshButton.Text = "Database"
        '
        'ShowInfoButton
        '
        Me.ShowInfoButton.ImageOptions.Image = ImageResources.GetBitmap1044()
        Me.ShowInfoButton.Location = New System.Drawing.Point(567, 209)
        Me.ShowInfoButton.Name = "ShowInfoButton"
        Me.ShowInfoButton.Size = New System.Drawing.Size(56, 26)
        Me.ShowInfoButton.TabIndex = 124
        Me.ShowInfoButton.Text = "Open"
        Me.ShowInfoButton.Visible = False
        '
        'FileCountLabel
        '
        Me.FileCountLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.FileCountLabel.Appearance.Options.UseForeColor = True
        Me.FileCountLabel.Location = New System.Drawing.Point(5, 28)
        Me.FileCountLabel.Name = "FileCountLabel"
        Me.FileCountLabel.Size = New System.Drawing.Size(266, 13)
        Me.FileCountLabel.TabIndex = 622
        Me.FileCountLabel.Text = "รายการอัพโหลดทั้งหมด  รออัพโหลด 0 รายการ  คลิก x2 เพื่อดู"
        '
        'SerialLabel
        '
        Me.SerialLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SerialLabel.Appearance.Options.UseForeColor = True
        Me.SerialLabel.Location = New System.Drawing.Point(543, 168)
        Me.SerialLabel.Name = "SerialLabel"
        Me.SerialLabel.Size = New System.Drawing.Size(6, 13)
        Me.SerialLabel.TabIndex = 621
        Me.SerialLabel.Text = "X"
        '
        'InfoLabel
        '
        Me.InfoLabel.Location = New System.Drawing.Point(543, 149)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(84, 13)
        Me.InfoLabel.TabIndex = 620
        Me.InfoLabel.Text = "Configuration App"
        '
        'FilesGrid
        '
        Me.FilesGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FilesGrid.Location = New System.Drawing.Point(5, 47)
        Me.FilesGrid.MainView = Me.FilesView
        Me.FilesGrid.Name = "FilesGrid"
        Me.FilesGrid.Size = New System.Drawing.Size(522, 191)
        Me.FilesGrid.TabIndex = 619
        Me.FilesGrid.UseEmbeddedNavigator = True
        Me.FilesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FilesView})
        '
        'FilesView
        '
        Me.FilesView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FilesView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FilesView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FilesView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FilesView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FilesView.ColumnPanelRowHeight = 25
        Me.FilesView.GridControl = Me.FilesGrid
        Me.FilesView.Name = "FilesView"
        Me.FilesView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilesView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilesView.OptionsBehavior.Editable = False
        Me.FilesView.OptionsBehavior.[ReadOnly] = True
        Me.FilesView.OptionsSelection.MultiSelect = True
        Me.FilesView.OptionsView.EnableAppearanceEvenRow = True
        Me.FilesView.OptionsView.EnableAppearanceOddRow = True
        Me.FilesView.OptionsView.RowAutoHeight = True
        Me.FilesView.OptionsView.ShowGroupPanel = False
        '
        'OutputFileEdit
        '
        Me.OutputFileEdit.Location = New System.Drawing.Point(95, 267)
        Me.OutputFileEdit.Name = "OutputFileEdit"
        Me.OutputFileEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OutputFileEdit.Properties.[ReadOnly] = True
        Me.OutputFileEdit.Size = New System.Drawing.Size(462, 20)
        ToolTipTitleItem3.Text = "Folder Name"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.OutputFileEdit.SuperTip = SuperToolTip3
        Me.OutputFileEdit.TabIndex = 615
        '
        'OutputFileLabel
        '
        Me.OutputFileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OutputFileLabel.Location = New System.Drawing.Point(20, 270)
        Me.OutputFileLabel.Name = "OutputFileLabel"
        Me.OutputFileLabel.Size = New System.Drawing.Size(69, 13)
        Me.OutputFileLabel.TabIndex = 617
        Me.OutputFileLabel.Text = "Folder Name:"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.OpenFolderButton.Location = New System.Drawing.Point(561, 266)
        Me.OpenFolderButton.Name = "OpenFolderButton"
        Me.OpenFolderButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenFolderButton.TabIndex = 618
        Me.OpenFolderButton.ToolTip = "View Text"
        '
        'TransferButton
        '
        Me.TransferButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TransferButton.Appearance.Options.UseFont = True
        Me.TransferButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.TransferButton.Location = New System.Drawing.Point(591, 242)
        Me.TransferButton.Name = "TransferButton"
        Me.TransferButton.Size = New System.Drawing.Size(141, 45)
        Me.TransferButton.TabIndex = 123
        Me.TransferButton.Text = "Upload" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "File To Online"
        '
        'ViewPathButton
        '
        Me.ViewPathButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.ViewPathButton.Location = New System.Drawing.Point(561, 241)
        Me.ViewPathButton.Name = "ViewPathButton"
        Me.ViewPathButton.Size = New System.Drawing.Size(25, 19)
        Me.ViewPathButton.TabIndex = 614
        Me.ViewPathButton.Text = "View"
        '
        'BrowsePathButton
        '
        Me.BrowsePathButton.Location = New System.Drawing.Point(534, 241)
        Me.BrowsePathButton.Name = "BrowsePathButton"
        Me.BrowsePathButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowsePathButton.TabIndex = 613
        Me.BrowsePathButton.Text = "View"
        '
        'LocalPathEdit
        '
        Me.LocalPathEdit.Location = New System.Drawing.Point(95, 241)
        Me.LocalPathEdit.Name = "LocalPathEdit"
        Me.LocalPathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LocalPathEdit.Size = New System.Drawing.Size(432, 20)
        Me.LocalPathEdit.TabIndex = 611
        '
        'LocalPathLabel
        '
        Me.LocalPathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LocalPathLabel.Location = New System.Drawing.Point(5, 244)
        Me.LocalPathLabel.Name = "LocalPathLabel"
        Me.LocalPathLabel.Size = New System.Drawing.Size(84, 13)
        Me.LocalPathLabel.TabIndex = 612
        Me.LocalPathLabel.Text = "Local Path:"
        '
        'LogGroup
        '
        Me.LogGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogGroup.Controls.Add(Me.LogList)
        Me.LogGroup.Location = New System.Drawing.Point(4, 432)
        Me.LogGroup.Name = "LogGroup"
        Me.LogGroup.Size = New System.Drawing.Size(753, 240)
        Me.LogGroup.TabIndex = 270
        Me.LogGroup.Text = "ข้อความผลการอัพโหลดการดึงไฟล์ที่ยิงด่าน"
        '
        'LogList
        '
        Me.LogList.Appearance.Options.UseTextOptions = True
        Me.LogList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogList.ItemAutoHeight = True
        Me.LogList.Location = New System.Drawing.Point(2, 23)
        Me.LogList.Name = "LogList"
        Me.LogList.Size = New System.Drawing.Size(749, 215)
        Me.LogList.TabIndex = 0
        '
        'TransferProgress
        '
        Me.TransferProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TransferProgress.Location = New System.Drawing.Point(4, 401)
        Me.TransferProgress.Name = "TransferProgress"
        Me.TransferProgress.Properties.ShowTitle = True
        Me.TransferProgress.Properties.Step = 1
        Me.TransferProgress.Size = New System.Drawing.Size(751, 25)
        Me.TransferProgress.TabIndex = 271
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.Appearance.Options.UseTextOptions = True
        Me.WarningLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(7, 354)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(736, 26)
        Me.WarningLabel.TabIndex = 297
        Me.WarningLabel.Text = resources.GetString("SimpleButton7.Text")
        '
        'WebsiteLink
        '
        Me.WebsiteLink.EditValue = "https://support.example/line"
        Me.WebsiteLink.Location = New System.Drawing.Point(148, 319)
        Me.WebsiteLink.Name = "WebsiteLink"
        Me.WebsiteLink.Properties.Appearance.Options.UseTextOptions = True
        Me.WebsiteLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.WebsiteLink.Properties.ReadOnly = True
        Me.WebsiteLink.Size = New System.Drawing.Size(420, 20)
        Me.WebsiteLink.TabIndex = 692
        Me.WebsiteLink.ToolTip = "เพิ่ม Line ID เพื่อใช้ในการแจ้ง Error เบื้องต้น"
        '
        'InfoPicture
        '
        Me.InfoPicture.EditValue = ImageResources.GetSupportQrCode()
        Me.InfoPicture.Location = New System.Drawing.Point(102, 311)
        Me.InfoPicture.Name = "InfoPicture"
        Me.InfoPicture.Size = New System.Drawing.Size(40, 37)
        Me.InfoPicture.TabIndex = 691
        Me.InfoPicture.TabStop = True
        '
        'HiddenLabel
        '
        Me.HiddenLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HiddenLabel.Location = New System.Drawing.Point(713, 382)
        Me.HiddenLabel.Name = "HiddenLabel"
        Me.HiddenLabel.Size = New System.Drawing.Size(38, 13)
        Me.HiddenLabel.TabIndex = 694
        Me.HiddenLabel.Text = "Upload"
        Me.HiddenLabel.Visible = False
        '
        'VersionLabel
        '
        Me.VersionLabel.Location = New System.Drawing.Point(6, 382)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(42, 13)
        Me.VersionLabel.TabIndex = 693
        Me.VersionLabel.Text = "Progress"
        '
        'TestButton
        '
        Me.TestButton.ImageOptions.Image = ImageResources.LoadBitmap115()
        Me.TestButton.Location = New System.Drawing.Point(598, 311)
        Me.TestButton.Name = "TestButton"
        Me.TestButton.Size = New System.Drawing.Size(141, 32)
        Me.TestButton.TabIndex = 695
        Me.TestButton.Text = "Re-Upload"
        '
        'SftpTransferForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 672)
        Me.Controls.Add(Me.TestButton)
        Me.Controls.Add(Me.HiddenLabel)
        Me.Controls.Add(Me.VersionLabel)
        Me.Controls.Add(Me.WebsiteLink)
        Me.Controls.Add(Me.InfoPicture)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.FilesGroup)
        Me.Controls.Add(Me.LogGroup)
        Me.Controls.Add(Me.TransferProgress)
        Me.IconOptions.Icon = CType(resources.GetObject("ary.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.GetBitmap0602()
        Me.MaximizeBox = False
        Me.Name = "SftpTransferForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FTP Tools"
        CType(Me.FilesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilesGroup.ResumeLayout(False)
        Me.FilesGroup.PerformLayout()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HiddenIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusIcon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OutputFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LocalPathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogGroup.ResumeLayout(False)
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransferProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebsiteLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FilesGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TransferButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowInfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents TransferProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ViewPathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowsePathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LocalPathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LocalPathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutputFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OutputFileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FilesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FileCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SerialLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DownloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents HiddenIcon As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents WebsiteLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents InfoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents HiddenLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents VersionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
End Class
