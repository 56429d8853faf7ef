<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FileSyncForm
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
        Me.components = New System.ComponentModel.Container()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileSyncForm))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OpenDirectoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ChangeDirectoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RemoveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValidateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HiddenInfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileGrid = New DevExpress.XtraGrid.GridControl()
        Me.FileGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogList = New DevExpress.XtraEditors.ListBoxControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DeleteRemoteButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogGroup.SuspendLayout()
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroup.Controls.Add(Me.DeleteRemoteButton)
        Me.MainGroup.Controls.Add(Me.OpenDirectoryButton)
        Me.MainGroup.Controls.Add(Me.ChangeDirectoryButton)
        Me.MainGroup.Controls.Add(Me.OpenFolderButton)
        Me.MainGroup.Controls.Add(Me.RemoveButton)
        Me.MainGroup.Controls.Add(Me.ValidateButton)
        Me.MainGroup.Controls.Add(Me.ImportButton)
        Me.MainGroup.Controls.Add(Me.RefreshButton)
        Me.MainGroup.Controls.Add(Me.HiddenInfoLabel)
        Me.MainGroup.Controls.Add(Me.UserLabel)
        Me.MainGroup.Controls.Add(Me.UserCaptionLabel)
        Me.MainGroup.Controls.Add(Me.FileGrid)
        Me.MainGroup.Location = New System.Drawing.Point(7, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(773, 325)
        Me.MainGroup.TabIndex = 121
        Me.MainGroup.Text = "File"
        '
        'OpenDirectoryButton
        '
        Me.OpenDirectoryButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.OpenDirectoryButton.Location = New System.Drawing.Point(570, 251)
        Me.OpenDirectoryButton.Name = "OpenDirectoryButton"
        Me.OpenDirectoryButton.Size = New System.Drawing.Size(197, 28)
        ToolTipTitleItem1.Text = "Export Data (Ctrl+L)"
        ToolTipItem1.Text = "Klik untuk export data Produk ke file excel."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OpenDirectoryButton.SuperTip = SuperToolTip1
        Me.OpenDirectoryButton.TabIndex = 694
        Me.OpenDirectoryButton.Text = "   Export Data"
        '
        'ChangeDirectoryButton
        '
        Me.ChangeDirectoryButton.ImageOptions.Image = ImageResources.GetBitmap34()
        Me.ChangeDirectoryButton.Location = New System.Drawing.Point(571, 115)
        Me.ChangeDirectoryButton.Name = "ChangeDirectoryButton"
        Me.ChangeDirectoryButton.Size = New System.Drawing.Size(197, 28)
        ToolTipTitleItem2.Text = "Export Data (Ctrl+L)"
        ToolTipItem2.Text = "Untuk menhapus file dari komputer Anda."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ChangeDirectoryButton.SuperTip = SuperToolTip2
        Me.ChangeDirectoryButton.TabIndex = 693
        Me.ChangeDirectoryButton.Text = "   Hapus File"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.OpenFolderButton.Location = New System.Drawing.Point(570, 217)
        Me.OpenFolderButton.Name = "OpenFolderButton"
        Me.OpenFolderButton.Size = New System.Drawing.Size(197, 28)
        ToolTipTitleItem3.Text = "Export Data (Ctrl+L)"
        ToolTipItem3.Text = "Klik untuk export data Produk ke file excel."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OpenFolderButton.SuperTip = SuperToolTip3
        Me.OpenFolderButton.TabIndex = 692
        Me.OpenFolderButton.Text = "   Reload"
        '
        'RemoveButton
        '
        Me.RemoveButton.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.RemoveButton.Appearance.Options.UseForeColor = True
        Me.RemoveButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.RemoveButton.Location = New System.Drawing.Point(570, 183)
        Me.RemoveButton.Name = "RemoveButton"
        Me.RemoveButton.Size = New System.Drawing.Size(197, 28)
        ToolTipTitleItem4.Text = "Export Data (Ctrl+L)"
        ToolTipItem4.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RemoveButton.SuperTip = SuperToolTip4
        Me.RemoveButton.TabIndex = 691
        Me.RemoveButton.Text = "   Download Update"
        '
        'ValidateButton
        '
        Me.ValidateButton.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ValidateButton.Appearance.Options.UseForeColor = True
        Me.ValidateButton.ImageOptions.Image = ImageResources.LoadBitmap120()
        Me.ValidateButton.Location = New System.Drawing.Point(571, 149)
        Me.ValidateButton.Name = "ValidateButton"
        Me.ValidateButton.Size = New System.Drawing.Size(197, 28)
        ToolTipTitleItem5.Text = "Export Data (Ctrl+L)"
        ToolTipItem5.Text = "Klik untuk membuka File hasil Update."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.ValidateButton.SuperTip = SuperToolTip5
        Me.ValidateButton.TabIndex = 625
        Me.ValidateButton.Text = "   Open Folder"
        '
        'ImportButton
        '
        Me.ImportButton.ImageOptions.Image = ImageResources.GetBitmap462()
        Me.ImportButton.Location = New System.Drawing.Point(571, 81)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(197, 28)
        ToolTipTitleItem6.Text = "Export Data (Ctrl+L)"
        ToolTipItem6.Text = "Klik untuk menhapus file. harap hanya menghapus fille yang sudah tidak terpakai a" &
    "gar tidak mempengaruhi proses update "
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ImportButton.SuperTip = SuperToolTip6
        Me.ImportButton.TabIndex = 624
        Me.ImportButton.Text = "   Download Semua"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.LoadBitmap080()
        Me.RefreshButton.Location = New System.Drawing.Point(571, 47)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(197, 28)
        Me.RefreshButton.TabIndex = 623
        Me.RefreshButton.Text = "  Cek Update"
        Me.RefreshButton.ToolTip = "Untuk mencari tahu apakah ada update produk baru atau tidak"
        '
        'HiddenInfoLabel
        '
        Me.HiddenInfoLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.HiddenInfoLabel.Appearance.Options.UseForeColor = True
        Me.HiddenInfoLabel.Location = New System.Drawing.Point(239, 28)
        Me.HiddenInfoLabel.Name = "HiddenInfoLabel"
        Me.HiddenInfoLabel.Size = New System.Drawing.Size(48, 13)
        Me.HiddenInfoLabel.TabIndex = 622
        Me.HiddenInfoLabel.Text = "Version"
        Me.HiddenInfoLabel.Visible = False
        '
        'UserLabel
        '
        Me.UserLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.UserLabel.Appearance.Options.UseForeColor = True
        Me.UserLabel.Location = New System.Drawing.Point(95, 28)
        Me.UserLabel.Name = "UserLabel"
        Me.UserLabel.Size = New System.Drawing.Size(6, 13)
        Me.UserLabel.TabIndex = 621
        Me.UserLabel.Text = "0"
        '
        'UserCaptionLabel
        '
        Me.UserCaptionLabel.Location = New System.Drawing.Point(5, 28)
        Me.UserCaptionLabel.Name = "UserCaptionLabel"
        Me.UserCaptionLabel.Size = New System.Drawing.Size(84, 13)
        Me.UserCaptionLabel.TabIndex = 620
        Me.UserCaptionLabel.Text = "Updated Version"
        '
        'FileGrid
        '
        Me.FileGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FileGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FileGrid.Location = New System.Drawing.Point(5, 47)
        Me.FileGrid.MainView = Me.FileGridView
        Me.FileGrid.Name = "FileGrid"
        Me.FileGrid.Size = New System.Drawing.Size(560, 273)
        Me.FileGrid.TabIndex = 619
        Me.FileGrid.UseEmbeddedNavigator = True
        Me.FileGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FileGridView})
        '
        'FileGridView
        '
        Me.FileGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FileGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FileGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FileGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FileGridView.ColumnPanelRowHeight = 25
        Me.FileGridView.GridControl = Me.FileGrid
        Me.FileGridView.Name = "FileGridView"
        Me.FileGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FileGridView.OptionsBehavior.Editable = False
        Me.FileGridView.OptionsBehavior.ReadOnly = True
        Me.FileGridView.OptionsView.RowAutoHeight = True
        Me.FileGridView.OptionsView.ShowGroupPanel = False
        '
        'LogGroup
        '
        Me.LogGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogGroup.Controls.Add(Me.LogList)
        Me.LogGroup.Location = New System.Drawing.Point(4, 388)
        Me.LogGroup.Name = "LogGroup"
        Me.LogGroup.Size = New System.Drawing.Size(776, 249)
        Me.LogGroup.TabIndex = 270
        Me.LogGroup.Text = "Log"
        '
        'LogList
        '
        Me.LogList.Appearance.Options.UseTextOptions = True
        Me.LogList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogList.ItemAutoHeight = True
        Me.LogList.Location = New System.Drawing.Point(2, 23)
        Me.LogList.Name = "LogList"
        Me.LogList.Size = New System.Drawing.Size(772, 224)
        Me.LogList.TabIndex = 0
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(4, 357)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(774, 25)
        Me.ProgressBar.TabIndex = 271
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Location = New System.Drawing.Point(12, 338)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 693
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 10000
        '
        'DeleteRemoteButton
        '
        Me.DeleteRemoteButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.DeleteRemoteButton.Appearance.Options.UseForeColor = True
        Me.DeleteRemoteButton.ImageOptions.Image = ImageResources.LoadBitmap120()
        Me.DeleteRemoteButton.Location = New System.Drawing.Point(570, 285)
        Me.DeleteRemoteButton.Name = "DeleteRemoteButton"
        Me.DeleteRemoteButton.Size = New System.Drawing.Size(197, 28)
        ToolTipTitleItem7.Text = "Export Data (Ctrl+L)"
        ToolTipItem7.Text = "Klik untuk menyimpan Data Preservasi Ke File."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.DeleteRemoteButton.SuperTip = SuperToolTip7
        Me.DeleteRemoteButton.TabIndex = 695
        Me.DeleteRemoteButton.Text = "   MULAI UPDATE"
        '
        'FileSyncForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 643)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.MainGroup)
        Me.Controls.Add(Me.LogGroup)
        Me.Controls.Add(Me.ProgressBar)
        Me.IconOptions.Icon = CType(resources.GetObject("FileSyncForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.IconOptions.Image = ImageResources.LoadBitmap117()
        Me.MaximizeBox = False
        Me.Name = "FileSyncForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update Master Produk"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogGroup.ResumeLayout(False)
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FileGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FileGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents HiddenInfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents ChangeDirectoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenDirectoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteRemoteButton As DevExpress.XtraEditors.SimpleButton
End Class
