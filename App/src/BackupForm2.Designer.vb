<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BackupForm2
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

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BackupForm2))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ActivateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KeyGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TokenEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TokenLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CheckButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultEdit = New DevExpress.XtraEditors.TextEdit()
        Me.KeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValidateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseFolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BackupFileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowsePathButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseFileButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RestoreButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowFormButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OpenFormButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BackupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowHistoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValidateTokenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MachineNameButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MachineNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LogList = New DevExpress.XtraEditors.ListBoxControl()
        Me.OpenStartupButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KeyGroup.SuspendLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.TokenEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionsGroup.SuspendLayout()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BackupFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToolsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolsGroup.SuspendLayout()
        CType(Me.MachineNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ActivateButton
        '
        Me.ActivateButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActivateButton.Appearance.Options.UseFont = True
        Me.ActivateButton.ImageOptions.Image = ImageResources.GetBitmap1215()
        Me.ActivateButton.Location = New System.Drawing.Point(9, 71)
        Me.ActivateButton.Name = "ActivateButton"
        Me.ActivateButton.Size = New System.Drawing.Size(128, 45)
        Me.ActivateButton.TabIndex = 0
        Me.ActivateButton.Text = "Reset Updated DB"
        '
        'KeyEdit
        '
        Me.KeyEdit.Location = New System.Drawing.Point(9, 43)
        Me.KeyEdit.Name = "KeyEdit"
        Me.KeyEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyEdit.Properties.Appearance.Options.UseFont = True
        Me.KeyEdit.Size = New System.Drawing.Size(128, 22)
        Me.KeyEdit.TabIndex = 1
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseFont = True
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.Location = New System.Drawing.Point(22, 24)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(101, 13)
        Me.WarningLabel.TabIndex = 2
        Me.WarningLabel.Text = "ID Update Version"
        '
        'KeyGroup
        '
        Me.KeyGroup.Controls.Add(Me.KeyEdit)
        Me.KeyGroup.Controls.Add(Me.ActivateButton)
        Me.KeyGroup.Controls.Add(Me.WarningLabel)
        Me.KeyGroup.Location = New System.Drawing.Point(12, 2)
        Me.KeyGroup.Name = "KeyGroup"
        Me.KeyGroup.Size = New System.Drawing.Size(148, 121)
        Me.KeyGroup.TabIndex = 3
        Me.KeyGroup.Text = "1. Reset DB"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.TokenEdit)
        Me.DetailsGroup.Controls.Add(Me.TokenLabel)
        Me.DetailsGroup.Controls.Add(Me.CheckButton)
        Me.DetailsGroup.Controls.Add(Me.OpenFolderButton)
        Me.DetailsGroup.Controls.Add(Me.ResultEdit)
        Me.DetailsGroup.Controls.Add(Me.KeyLabel)
        Me.DetailsGroup.Controls.Add(Me.ValidateButton)
        Me.DetailsGroup.Location = New System.Drawing.Point(166, 2)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(299, 219)
        Me.DetailsGroup.TabIndex = 4
        Me.DetailsGroup.Text = "2. Update DB"
        '
        'TokenEdit
        '
        Me.TokenEdit.Location = New System.Drawing.Point(5, 138)
        Me.TokenEdit.Name = "TokenEdit"
        Me.TokenEdit.Size = New System.Drawing.Size(285, 20)
        ToolTipTitleItem1.Text = "Example:"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TokenEdit.SuperTip = SuperToolTip1
        Me.TokenEdit.TabIndex = 40
        '
        'TokenLabel
        '
        Me.TokenLabel.Location = New System.Drawing.Point(5, 119)
        Me.TokenLabel.Name = "TokenLabel"
        Me.TokenLabel.Size = New System.Drawing.Size(70, 13)
        Me.TokenLabel.TabIndex = 39
        Me.TokenLabel.Text = "Security Hash"
        '
        'CheckButton
        '
        Me.CheckButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CheckButton.Appearance.Options.UseFont = True
        Me.CheckButton.ImageOptions.Image = ImageResources.GetBitmap1215()
        Me.CheckButton.Location = New System.Drawing.Point(5, 164)
        Me.CheckButton.Name = "CheckButton"
        Me.CheckButton.Size = New System.Drawing.Size(285, 40)
        ToolTipTitleItem2.Text = "Example:"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CheckButton.SuperTip = SuperToolTip2
        Me.CheckButton.TabIndex = 38
        Me.CheckButton.Text = "Update DB Manual"
        '
        'OpenFolderButton
        '
        Me.OpenFolderButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenFolderButton.Appearance.Options.UseFont = True
        Me.OpenFolderButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.OpenFolderButton.Location = New System.Drawing.Point(187, 71)
        Me.OpenFolderButton.Name = "OpenFolderButton"
        Me.OpenFolderButton.Size = New System.Drawing.Size(103, 45)
        ToolTipTitleItem3.Text = "Example:"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "01/10/2021"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OpenFolderButton.SuperTip = SuperToolTip3
        Me.OpenFolderButton.TabIndex = 37
        Me.OpenFolderButton.Text = "Test..."
        '
        'ResultEdit
        '
        Me.ResultEdit.Location = New System.Drawing.Point(5, 45)
        Me.ResultEdit.Name = "ResultEdit"
        Me.ResultEdit.Properties.ReadOnly = True
        Me.ResultEdit.Size = New System.Drawing.Size(285, 20)
        Me.ResultEdit.TabIndex = 36
        '
        'KeyLabel
        '
        Me.KeyLabel.Location = New System.Drawing.Point(5, 29)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Size = New System.Drawing.Size(21, 13)
        Me.KeyLabel.TabIndex = 35
        Me.KeyLabel.Text = "Path"
        '
        'ValidateButton
        '
        Me.ValidateButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValidateButton.Appearance.Options.UseFont = True
        Me.ValidateButton.ImageOptions.Image = ImageResources.GetBitmap1215()
        Me.ValidateButton.Location = New System.Drawing.Point(5, 71)
        Me.ValidateButton.Name = "ValidateButton"
        Me.ValidateButton.Size = New System.Drawing.Size(176, 45)
        ToolTipTitleItem4.Text = "Example:"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ValidateButton.SuperTip = SuperToolTip4
        Me.ValidateButton.TabIndex = 1
        Me.ValidateButton.Text = "Check For Updates..."
        '
        'ActionsGroup
        '
        Me.ActionsGroup.Controls.Add(Me.ReloadButton)
        Me.ActionsGroup.Controls.Add(Me.FolderLabel)
        Me.ActionsGroup.Controls.Add(Me.FolderEdit)
        Me.ActionsGroup.Controls.Add(Me.BrowseFolderButton)
        Me.ActionsGroup.Controls.Add(Me.PathLabel)
        Me.ActionsGroup.Controls.Add(Me.FileLabel)
        Me.ActionsGroup.Controls.Add(Me.BackupFileEdit)
        Me.ActionsGroup.Controls.Add(Me.PathEdit)
        Me.ActionsGroup.Controls.Add(Me.BrowsePathButton)
        Me.ActionsGroup.Controls.Add(Me.BrowseFileButton)
        Me.ActionsGroup.Controls.Add(Me.RestoreButton)
        Me.ActionsGroup.Location = New System.Drawing.Point(2, 227)
        Me.ActionsGroup.Name = "ActionsGroup"
        Me.ActionsGroup.Size = New System.Drawing.Size(641, 145)
        Me.ActionsGroup.TabIndex = 5
        Me.ActionsGroup.Text = "3. Other"
        '
        'ReloadButton
        '
        Me.ReloadButton.ImageOptions.Image = ImageResources.GetBitmap1215()
        Me.ReloadButton.Location = New System.Drawing.Point(9, 105)
        Me.ReloadButton.Name = "ReloadButton"
        Me.ReloadButton.Size = New System.Drawing.Size(62, 31)
        Me.ReloadButton.TabIndex = 273
        Me.ReloadButton.Text = "Load DB"
        Me.ReloadButton.Visible = False
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FolderLabel.Location = New System.Drawing.Point(9, 86)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(148, 13)
        Me.FolderLabel.TabIndex = 272
        Me.FolderLabel.Text = "Client Installer Destination"
        '
        'FolderEdit
        '
        Me.FolderEdit.Location = New System.Drawing.Point(166, 83)
        Me.FolderEdit.Name = "FolderEdit"
        Me.FolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FolderEdit.Size = New System.Drawing.Size(439, 20)
        Me.FolderEdit.TabIndex = 270
        '
        'BrowseFolderButton
        '
        Me.BrowseFolderButton.Location = New System.Drawing.Point(605, 83)
        Me.BrowseFolderButton.Name = "BrowseFolderButton"
        Me.BrowseFolderButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseFolderButton.TabIndex = 271
        Me.BrowseFolderButton.Text = "..."
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(9, 36)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(128, 13)
        Me.PathLabel.TabIndex = 269
        Me.PathLabel.Text = "Gui Primary Config File"
        '
        'FileLabel
        '
        Me.FileLabel.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FileLabel.Appearance.Options.UseFont = True
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FileLabel.Location = New System.Drawing.Point(9, 61)
        Me.FileLabel.Name = "FileLabel"
        Me.FileLabel.Size = New System.Drawing.Size(103, 13)
        Me.FileLabel.TabIndex = 268
        Me.FileLabel.Text = "Backup Config File"
        '
        'BackupFileEdit
        '
        Me.BackupFileEdit.Location = New System.Drawing.Point(166, 33)
        Me.BackupFileEdit.Name = "BackupFileEdit"
        Me.BackupFileEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BackupFileEdit.Size = New System.Drawing.Size(439, 20)
        Me.BackupFileEdit.TabIndex = 264
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(166, 58)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(439, 20)
        Me.PathEdit.TabIndex = 266
        '
        'BrowsePathButton
        '
        Me.BrowsePathButton.Location = New System.Drawing.Point(605, 58)
        Me.BrowsePathButton.Name = "BrowsePathButton"
        Me.BrowsePathButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowsePathButton.TabIndex = 267
        Me.BrowsePathButton.Text = "..."
        '
        'BrowseFileButton
        '
        Me.BrowseFileButton.Location = New System.Drawing.Point(605, 33)
        Me.BrowseFileButton.Name = "BrowseFileButton"
        Me.BrowseFileButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseFileButton.TabIndex = 265
        Me.BrowseFileButton.Text = "..."
        '
        'RestoreButton
        '
        Me.RestoreButton.ImageOptions.Image = ImageResources.GetBitmap1215()
        Me.RestoreButton.Location = New System.Drawing.Point(491, 109)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(114, 31)
        Me.RestoreButton.TabIndex = 1
        Me.RestoreButton.Text = "Save All"
        '
        'ShowFormButton
        '
        Me.ShowFormButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ShowFormButton.Appearance.Options.UseFont = True
        Me.ShowFormButton.ImageOptions.Image = ImageResources.LoadBitmap120()
        Me.ShowFormButton.Location = New System.Drawing.Point(5, 122)
        Me.ShowFormButton.Name = "ShowFormButton"
        Me.ShowFormButton.Size = New System.Drawing.Size(156, 41)
        Me.ShowFormButton.TabIndex = 275
        Me.ShowFormButton.Text = "Stop Service..."
        Me.ShowFormButton.Visible = False
        '
        'ImportButton
        '
        Me.ImportButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ImportButton.Appearance.Options.UseFont = True
        Me.ImportButton.ImageOptions.Image = ImageResources.GetBitmap922()
        Me.ImportButton.Location = New System.Drawing.Point(167, 29)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(156, 41)
        Me.ImportButton.TabIndex = 2
        Me.ImportButton.Text = "Backup Config File"
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.ExportButton.Location = New System.Drawing.Point(167, 76)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(156, 41)
        Me.ExportButton.TabIndex = 1
        Me.ExportButton.Text = "Restore / Revive"
        '
        'ToolsGroup
        '
        Me.ToolsGroup.Controls.Add(Me.OpenFormButton)
        Me.ToolsGroup.Controls.Add(Me.BackupButton)
        Me.ToolsGroup.Controls.Add(Me.ShowHistoryButton)
        Me.ToolsGroup.Controls.Add(Me.ValidateTokenButton)
        Me.ToolsGroup.Controls.Add(Me.ResetButton)
        Me.ToolsGroup.Controls.Add(Me.ExportButton)
        Me.ToolsGroup.Controls.Add(Me.ImportButton)
        Me.ToolsGroup.Controls.Add(Me.ShowFormButton)
        Me.ToolsGroup.Location = New System.Drawing.Point(471, 2)
        Me.ToolsGroup.Name = "ToolsGroup"
        Me.ToolsGroup.Size = New System.Drawing.Size(332, 219)
        Me.ToolsGroup.TabIndex = 7
        Me.ToolsGroup.Text = "4. Instance"
        '
        'OpenFormButton
        '
        Me.OpenFormButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenFormButton.Appearance.Options.UseFont = True
        Me.OpenFormButton.ImageOptions.Image = ImageResources.GetBitmap052()
        Me.OpenFormButton.Location = New System.Drawing.Point(5, 29)
        Me.OpenFormButton.Name = "OpenFormButton"
        Me.OpenFormButton.Size = New System.Drawing.Size(154, 41)
        Me.OpenFormButton.TabIndex = 282
        Me.OpenFormButton.Text = "Delete Backup File"
        '
        'BackupButton
        '
        Me.BackupButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BackupButton.Appearance.Options.UseFont = True
        Me.BackupButton.ImageOptions.Image = ImageResources.GetBitmap99()
        Me.BackupButton.Location = New System.Drawing.Point(166, 122)
        Me.BackupButton.Name = "BackupButton"
        Me.BackupButton.Size = New System.Drawing.Size(157, 40)
        Me.BackupButton.TabIndex = 568
        Me.BackupButton.Text = "Get Server IP"
        '
        'ShowHistoryButton
        '
        Me.ShowHistoryButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ShowHistoryButton.Appearance.Options.UseFont = True
        Me.ShowHistoryButton.ImageOptions.Image = CType(resources.GetObject("ShowHistoryButton.ImageOptions.Image"), System.Drawing.Image)
        Me.ShowHistoryButton.Location = New System.Drawing.Point(5, 169)
        Me.ShowHistoryButton.Name = "ShowHistoryButton"
        Me.ShowHistoryButton.Size = New System.Drawing.Size(156, 41)
        Me.ShowHistoryButton.TabIndex = 278
        Me.ShowHistoryButton.Text = "Instance Selector"
        Me.ShowHistoryButton.Visible = False
        '
        'ValidateTokenButton
        '
        Me.ValidateTokenButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValidateTokenButton.Appearance.Options.UseFont = True
        Me.ValidateTokenButton.ImageOptions.Image = ImageResources.GetBitmap453()
        Me.ValidateTokenButton.Location = New System.Drawing.Point(166, 169)
        Me.ValidateTokenButton.Name = "ValidateTokenButton"
        Me.ValidateTokenButton.Size = New System.Drawing.Size(156, 41)
        Me.ValidateTokenButton.TabIndex = 277
        Me.ValidateTokenButton.Text = "Del. DB In DB Old"
        Me.ValidateTokenButton.Visible = False
        '
        'ResetButton
        '
        Me.ResetButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResetButton.Appearance.Options.UseFont = True
        Me.ResetButton.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.ResetButton.Location = New System.Drawing.Point(5, 76)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(156, 41)
        Me.ResetButton.TabIndex = 276
        Me.ResetButton.Text = "Check Health"
        '
        'MachineNameButton
        '
        Me.MachineNameButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MachineNameButton.Appearance.Options.UseFont = True
        Me.MachineNameButton.ImageOptions.Image = ImageResources.GetBitmap26()
        Me.MachineNameButton.Location = New System.Drawing.Point(649, 227)
        Me.MachineNameButton.Name = "MachineNameButton"
        Me.MachineNameButton.Size = New System.Drawing.Size(144, 41)
        Me.MachineNameButton.TabIndex = 279
        Me.MachineNameButton.Text = "Delete Old DB"
        '
        'MachineNameEdit
        '
        Me.MachineNameEdit.Location = New System.Drawing.Point(649, 274)
        Me.MachineNameEdit.Name = "MachineNameEdit"
        Me.MachineNameEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MachineNameEdit.Properties.Appearance.Options.UseFont = True
        Me.MachineNameEdit.Size = New System.Drawing.Size(145, 22)
        Me.MachineNameEdit.TabIndex = 280
        '
        'LogList
        '
        Me.LogList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogList.Appearance.Options.UseTextOptions = True
        Me.LogList.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LogList.ItemAutoHeight = True
        Me.LogList.Location = New System.Drawing.Point(2, 378)
        Me.LogList.Name = "LogList"
        Me.LogList.Size = New System.Drawing.Size(801, 144)
        Me.LogList.TabIndex = 281
        '
        'OpenStartupButton
        '
        Me.OpenStartupButton.ImageOptions.Image = CType(resources.GetObject("OpenStartupButton.ImageOptions.Image"), System.Drawing.Image)
        Me.OpenStartupButton.Location = New System.Drawing.Point(649, 301)
        Me.OpenStartupButton.Name = "OpenStartupButton"
        Me.OpenStartupButton.Size = New System.Drawing.Size(144, 29)
        Me.OpenStartupButton.TabIndex = 697
        Me.OpenStartupButton.Text = "Clear Logs"
        Me.OpenStartupButton.ToolTip = "Clear Logs"
        '
        'BackupForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(807, 528)
        Me.Controls.Add(Me.OpenStartupButton)
        Me.Controls.Add(Me.LogList)
        Me.Controls.Add(Me.MachineNameEdit)
        Me.Controls.Add(Me.MachineNameButton)
        Me.Controls.Add(Me.ToolsGroup)
        Me.Controls.Add(Me.ActionsGroup)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.KeyGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BackupForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Secret Menu"
        CType(Me.KeyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KeyGroup.ResumeLayout(False)
        Me.KeyGroup.PerformLayout()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.TokenEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionsGroup.ResumeLayout(False)
        Me.ActionsGroup.PerformLayout()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BackupFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToolsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolsGroup.ResumeLayout(False)
        CType(Me.MachineNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ActivateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KeyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ValidateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RestoreButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BackupFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowsePathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseFileButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents KeyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowFormButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TokenEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TokenLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidateTokenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowHistoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MachineNameButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MachineNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BackupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogList As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents OpenFormButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenStartupButton As DevExpress.XtraEditors.SimpleButton
End Class
