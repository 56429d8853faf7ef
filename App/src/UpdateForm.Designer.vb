<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class UpdateForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateForm))
        Me.GroupMain = New DevExpress.XtraEditors.GroupControl()
        Me.LabelServerCaption = New DevExpress.XtraEditors.LabelControl()
        Me.LabelServerVersion = New DevExpress.XtraEditors.LabelControl()
        Me.LabelLatestCaption = New DevExpress.XtraEditors.LabelControl()
        Me.LabelLatestVersion = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonRecheck = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelPathCaption = New DevExpress.XtraEditors.LabelControl()
        Me.LabelInstalledCaption = New DevExpress.XtraEditors.LabelControl()
        Me.LabelInstalledVersion = New DevExpress.XtraEditors.LabelControl()
        Me.LinkWebsite = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelPercent = New DevExpress.XtraEditors.LabelControl()
        Me.LabelProgressCaption = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ButtonInstall = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonSync = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupLog = New DevExpress.XtraEditors.GroupControl()
        Me.ListLog = New DevExpress.XtraEditors.ListBoxControl()
        Me.ButtonClose = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonUpload = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonDownload = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupMain.SuspendLayout()
        CType(Me.LinkWebsite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupLog.SuspendLayout()
        CType(Me.ListLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupMain
        '
        Me.GroupMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupMain.Controls.Add(Me.LabelServerCaption)
        Me.GroupMain.Controls.Add(Me.LabelServerVersion)
        Me.GroupMain.Controls.Add(Me.LabelLatestCaption)
        Me.GroupMain.Controls.Add(Me.LabelLatestVersion)
        Me.GroupMain.Controls.Add(Me.ButtonRecheck)
        Me.GroupMain.Controls.Add(Me.LabelPathCaption)
        Me.GroupMain.Controls.Add(Me.LabelInstalledCaption)
        Me.GroupMain.Controls.Add(Me.LabelInstalledVersion)
        Me.GroupMain.Controls.Add(Me.LinkWebsite)
        Me.GroupMain.Controls.Add(Me.LabelPercent)
        Me.GroupMain.Controls.Add(Me.LabelProgressCaption)
        Me.GroupMain.Controls.Add(Me.ProgressBar)
        Me.GroupMain.Location = New System.Drawing.Point(4, 2)
        Me.GroupMain.Name = "PanelControl1"
        Me.GroupMain.Size = New System.Drawing.Size(666, 171)
        Me.GroupMain.TabIndex = 0
        Me.GroupMain.Text = "Version Information"
        Me.GroupMain.Visible = False
        '
        'LabelServerCaption
        '
        Me.LabelServerCaption.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelServerCaption.Appearance.Options.UseFont = True
        Me.LabelServerCaption.Location = New System.Drawing.Point(14, 78)
        Me.LabelServerCaption.Name = "lbl_version_new"
        Me.LabelServerCaption.Size = New System.Drawing.Size(103, 13)
        Me.LabelServerCaption.TabIndex = 532
        Me.LabelServerCaption.Text = "The New Version:"
        '
        'LabelServerVersion
        '
        Me.LabelServerVersion.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelServerVersion.Appearance.Options.UseForeColor = True
        Me.LabelServerVersion.Location = New System.Drawing.Point(129, 78)
        Me.LabelServerVersion.Name = "lbl_version_new_current"
        Me.LabelServerVersion.Size = New System.Drawing.Size(73, 13)
        Me.LabelServerVersion.TabIndex = 531
        Me.LabelServerVersion.Text = "ar.0.0.0.124"
        '
        'LabelLatestCaption
        '
        Me.LabelLatestCaption.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelLatestCaption.Appearance.Options.UseFont = True
        Me.LabelLatestCaption.Location = New System.Drawing.Point(14, 55)
        Me.LabelLatestCaption.Name = "LabelControl21"
        Me.LabelLatestCaption.Size = New System.Drawing.Size(99, 13)
        Me.LabelLatestCaption.TabIndex = 530
        Me.LabelLatestCaption.Text = "Old Version Used:"
        '
        'LabelLatestVersion
        '
        Me.LabelLatestVersion.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelLatestVersion.Appearance.Options.UseForeColor = True
        Me.LabelLatestVersion.Location = New System.Drawing.Point(129, 55)
        Me.LabelLatestVersion.Name = "lbl_version_old"
        Me.LabelLatestVersion.Size = New System.Drawing.Size(73, 13)
        Me.LabelLatestVersion.TabIndex = 529
        Me.LabelLatestVersion.Text = "ar.0.0.0.124"
        '
        'ButtonRecheck
        '
        Me.ButtonRecheck.Location = New System.Drawing.Point(549, 27)
        Me.ButtonRecheck.Name = "lbl_version_old_current"
        Me.ButtonRecheck.Size = New System.Drawing.Size(106, 31)
        Me.ButtonRecheck.TabIndex = 527
        Me.ButtonRecheck.Text = "ar.0.0.03.01.2022.12.02.33"
        '
        'LabelPathCaption
        '
        Me.LabelPathCaption.Location = New System.Drawing.Point(12, 100)
        Me.LabelPathCaption.Name = "LabelControl16"
        Me.LabelPathCaption.Size = New System.Drawing.Size(92, 13)
        Me.LabelPathCaption.TabIndex = 132
        Me.LabelPathCaption.Text = "New Update File"
        '
        'LabelInstalledCaption
        '
        Me.LabelInstalledCaption.Location = New System.Drawing.Point(14, 34)
        Me.LabelInstalledCaption.Name = ""
        Me.LabelInstalledCaption.Size = New System.Drawing.Size(72, 13)
        Me.LabelInstalledCaption.TabIndex = 129
        Me.LabelInstalledCaption.Text = ""
        '
        'LabelInstalledVersion
        '
        Me.LabelInstalledVersion.Location = New System.Drawing.Point(129, 34)
        Me.LabelInstalledVersion.Name = ""
        Me.LabelInstalledVersion.Size = New System.Drawing.Size(75, 13)
        Me.LabelInstalledVersion.TabIndex = 122
        Me.LabelInstalledVersion.Text = ""
        '
        'LinkWebsite
        '
        Me.LinkWebsite.EditValue = "https://storage.updates.example/app/updates/version.json"
        Me.LinkWebsite.Location = New System.Drawing.Point(127, 97)
        Me.LinkWebsite.Name = "hplLink"
        Me.LinkWebsite.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LinkWebsite.Properties.ReadOnly = True
        Me.LinkWebsite.Size = New System.Drawing.Size(526, 18)
        Me.LinkWebsite.TabIndex = 121
        '
        'LabelPercent
        '
        Me.LabelPercent.Location = New System.Drawing.Point(419, 45)
        Me.LabelPercent.Name = "lbl_filesizemb"
        Me.LabelPercent.Size = New System.Drawing.Size(38, 13)
        Me.LabelPercent.TabIndex = 120
        Me.LabelPercent.Text = "2000 Mb"
        Me.LabelPercent.Visible = False
        '
        'LabelProgressCaption
        '
        Me.LabelProgressCaption.Location = New System.Drawing.Point(14, 120)
        Me.LabelProgressCaption.Name = "lbl_filesize"
        Me.LabelProgressCaption.Size = New System.Drawing.Size(42, 13)
        Me.LabelProgressCaption.TabIndex = 119
        Me.LabelProgressCaption.Text = "File Size"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(14, 139)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(641, 25)
        Me.ProgressBar.TabIndex = 118
        '
        'ButtonInstall
        '
        Me.ButtonInstall.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ButtonInstall.Appearance.Options.UseFont = True
        Me.ButtonInstall.Enabled = False
        Me.ButtonInstall.ImageOptions.Image = ImageResources.GetBitmap070()
        Me.ButtonInstall.Location = New System.Drawing.Point(363, 179)
        Me.ButtonInstall.Name = "btn_refresh"
        Me.ButtonInstall.Size = New System.Drawing.Size(183, 31)
        Me.ButtonInstall.TabIndex = 1
        Me.ButtonInstall.Text = "Install Update"
        '
        'ButtonSync
        '
        Me.ButtonSync.Location = New System.Drawing.Point(16, 179)
        Me.ButtonSync.Name = "chk_context"
        Me.ButtonSync.Size = New System.Drawing.Size(93, 22)
        Me.ButtonSync.TabIndex = 2
        Me.ButtonSync.Text = "Notifications"
        Me.ButtonSync.Visible = False
        '
        'GroupLog
        '
        Me.GroupLog.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupLog.Controls.Add(Me.ListLog)
        Me.GroupLog.Location = New System.Drawing.Point(4, 216)
        Me.GroupLog.Name = "PanelControl2"
        Me.GroupLog.Size = New System.Drawing.Size(667, 182)
        Me.GroupLog.TabIndex = 269
        Me.GroupLog.Text = "Progress Information"
        '
        'ListLog
        '
        Me.ListLog.Appearance.Options.UseTextOptions = True
        Me.ListLog.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ListLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListLog.ItemAutoHeight = True
        Me.ListLog.Location = New System.Drawing.Point(2, 23)
        Me.ListLog.Name = "List_Failed"
        Me.ListLog.Size = New System.Drawing.Size(663, 157)
        Me.ListLog.TabIndex = 0
        '
        'ButtonClose
        '
        Me.ButtonClose.ImageOptions.Image = ImageResources.GetBitmap213()
        Me.ButtonClose.Location = New System.Drawing.Point(552, 179)
        Me.ButtonClose.Name = "btnUploadUpdate"
        Me.ButtonClose.Size = New System.Drawing.Size(106, 31)
        Me.ButtonClose.TabIndex = 270
        Me.ButtonClose.Text = "Upload Updates"
        '
        'ButtonUpload
        '
        Me.ButtonUpload.Location = New System.Drawing.Point(134, 179)
        Me.ButtonUpload.Name = "btn_downloadUpdates"
        Me.ButtonUpload.Size = New System.Drawing.Size(93, 22)
        Me.ButtonUpload.TabIndex = 271
        Me.ButtonUpload.Text = "ZipUploader"
        Me.ButtonUpload.Visible = False
        '
        'ButtonDownload
        '
        Me.ButtonDownload.Location = New System.Drawing.Point(233, 179)
        Me.ButtonDownload.Name = "btn_downloadUpdateFTP"
        Me.ButtonDownload.Size = New System.Drawing.Size(93, 22)
        Me.ButtonDownload.TabIndex = 272
        Me.ButtonDownload.Text = "Download Update"
        Me.ButtonDownload.Visible = False
        '
        'UpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 402)
        Me.Controls.Add(Me.ButtonDownload)
        Me.Controls.Add(Me.ButtonUpload)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupLog)
        Me.Controls.Add(Me.ButtonSync)
        Me.Controls.Add(Me.ButtonInstall)
        Me.Controls.Add(Me.GroupMain)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "UpdateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Updates Available"
        CType(Me.GroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupMain.ResumeLayout(False)
        Me.GroupMain.PerformLayout()
        CType(Me.LinkWebsite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupLog.ResumeLayout(False)
        CType(Me.ListLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupMain As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ButtonInstall As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelProgressCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelPercent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelInstalledVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LinkWebsite As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents ButtonSync As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelInstalledCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelPathCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupLog As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ListLog As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents ButtonRecheck As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelLatestCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelLatestVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ButtonUpload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonDownload As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelServerCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelServerVersion As DevExpress.XtraEditors.LabelControl
End Class
