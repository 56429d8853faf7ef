<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class UpdateForm3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateForm3))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DefaultPathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SiteLink = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.UpdateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SyncButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogList = New DevExpress.XtraEditors.ListBoxControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.HiddenLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiteLink.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogGroup.SuspendLayout()
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainGroup.Controls.Add(Me.PathEdit)
        Me.MainGroup.Controls.Add(Me.FolderLabel)
        Me.MainGroup.Controls.Add(Me.SaveButton)
        Me.MainGroup.Controls.Add(Me.OpenFolderButton)
        Me.MainGroup.Controls.Add(Me.DefaultPathButton)
        Me.MainGroup.Controls.Add(Me.HintLabel)
        Me.MainGroup.Controls.Add(Me.SiteLink)
        Me.MainGroup.Location = New System.Drawing.Point(7, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(517, 122)
        Me.MainGroup.TabIndex = 121
        Me.MainGroup.Text = "Configuration :"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(96, 60)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(349, 20)
        ToolTipTitleItem1.Text = "Path Location"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.PathEdit.SuperTip = SuperToolTip1
        Me.PathEdit.TabIndex = 126
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FolderLabel.Location = New System.Drawing.Point(9, 63)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(69, 13)
        Me.FolderLabel.TabIndex = 128
        Me.FolderLabel.Text = "Path Location"
        '
        'SaveButton
        '
        Me.SaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1044(), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(282, 86)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(130, 26)
        Me.SaveButton.TabIndex = 129
        Me.SaveButton.Text = "Browse Folder"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.ImageOptions.Image = CType(ImageResources.BitmapResource083(), System.Drawing.Image)
        Me.OpenFolderButton.Location = New System.Drawing.Point(474, 60)
        Me.OpenFolderButton.Name = "OpenFolderButton"
        Me.OpenFolderButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenFolderButton.TabIndex = 130
        Me.OpenFolderButton.ToolTip = "Save"
        '
        'DefaultPathButton
        '
        Me.DefaultPathButton.Location = New System.Drawing.Point(445, 60)
        Me.DefaultPathButton.Name = "DefaultPathButton"
        Me.DefaultPathButton.Size = New System.Drawing.Size(25, 20)
        Me.DefaultPathButton.TabIndex = 127
        Me.DefaultPathButton.Text = "OK"
        Me.DefaultPathButton.ToolTip = "Reset"
        '
        'HintLabel
        '
        Me.HintLabel.Location = New System.Drawing.Point(15, 27)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(169, 13)
        Me.HintLabel.TabIndex = 14
        Me.HintLabel.Text = "Set New Path :"
        '
        'SiteLink
        '
        Me.SiteLink.EditValue = ":"
        Me.SiteLink.Location = New System.Drawing.Point(216, 24)
        Me.SiteLink.Name = "SiteLink"
        Me.SiteLink.Properties.Appearance.Options.UseTextOptions = True
        Me.SiteLink.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SiteLink.Properties.ReadOnly = True
        Me.SiteLink.Size = New System.Drawing.Size(182, 20)
        Me.SiteLink.TabIndex = 13
        '
        'UpdateButton
        '
        Me.UpdateButton.ImageOptions.Image = CType(ImageResources.GetBitmap006(), System.Drawing.Image)
        Me.UpdateButton.Location = New System.Drawing.Point(282, 26)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.Size = New System.Drawing.Size(128, 43)
        Me.UpdateButton.TabIndex = 123
        Me.UpdateButton.Text = "Temporary Path : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "path" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Path Location: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "path"
        '
        'SyncButton
        '
        Me.SyncButton.ImageOptions.Image = CType(ImageResources.GetBitmap1044(), System.Drawing.Image)
        Me.SyncButton.Location = New System.Drawing.Point(15, 24)
        Me.SyncButton.Name = "SyncButton"
        Me.SyncButton.Size = New System.Drawing.Size(79, 26)
        Me.SyncButton.TabIndex = 124
        Me.SyncButton.Text = "Reload"
        Me.SyncButton.Visible = False
        '
        'LogGroup
        '
        Me.LogGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogGroup.Controls.Add(Me.LogList)
        Me.LogGroup.Location = New System.Drawing.Point(5, 106)
        Me.LogGroup.Name = "LogGroup"
        Me.LogGroup.Size = New System.Drawing.Size(510, 217)
        Me.LogGroup.TabIndex = 270
        Me.LogGroup.Text = "Log :"
        '
        'LogList
        '
        Me.LogList.Appearance.Options.UseTextOptions = True
        Me.LogList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogList.ItemAutoHeight = True
        Me.LogList.Location = New System.Drawing.Point(2, 23)
        Me.LogList.Name = "LogList"
        Me.LogList.Size = New System.Drawing.Size(506, 192)
        Me.LogList.TabIndex = 0
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(9, 56)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(42, 13)
        Me.StatusLabel.TabIndex = 272
        Me.StatusLabel.Text = "Package"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 75)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(510, 25)
        Me.ProgressBar.TabIndex = 271
        '
        'HiddenLabel
        '
        Me.HiddenLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HiddenLabel.Location = New System.Drawing.Point(464, 56)
        Me.HiddenLabel.Name = "HiddenLabel"
        Me.HiddenLabel.Size = New System.Drawing.Size(38, 13)
        Me.HiddenLabel.TabIndex = 273
        Me.HiddenLabel.Text = "0 Kb/0Kb"
        Me.HiddenLabel.Visible = False
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressGroup.Controls.Add(Me.UpdateButton)
        Me.ProgressGroup.Controls.Add(Me.HiddenLabel)
        Me.ProgressGroup.Controls.Add(Me.SyncButton)
        Me.ProgressGroup.Controls.Add(Me.StatusLabel)
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Controls.Add(Me.LogGroup)
        Me.ProgressGroup.Location = New System.Drawing.Point(7, 139)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(517, 328)
        Me.ProgressGroup.TabIndex = 274
        Me.ProgressGroup.Text = "Setup :"
        '
        'UpdateForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 472)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.MainGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("UpdateForm3.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "UpdateForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Application Updater"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiteLink.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogGroup.ResumeLayout(False)
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        Me.ProgressGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SiteLink As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DefaultPathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SyncButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents HiddenLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
End Class
