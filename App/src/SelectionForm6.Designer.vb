Imports DevExpress.XtraTab
Imports DevExpress.XtraSpreadsheet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectionForm6))
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PreviewTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ActionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SaveAsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OriginalEmailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GeneratedNoEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FromNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromNameLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveAsLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveAsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FromEmailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromEmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DocIdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DocIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FiledLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FiledLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunningNoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunningNoEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DigitsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DigitsEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ConvertNoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.UppercaseCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DocDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DocDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TemplateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TemplateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserGroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.UserGroupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GenerateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.DocumentListMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewTabPage.SuspendLayout()
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionsGroup.SuspendLayout()
        CType(Me.GeneratedNoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.FromNameLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveAsLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromEmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiledLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RunningNoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConvertNoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UppercaseCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserGroupLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EditTabPage.SuspendLayout()
        CType(Me.DocumentListMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'PreviewTabPage
        '
        Me.PreviewTabPage.Controls.Add(Me.ActionsGroup)
        Me.PreviewTabPage.Controls.Add(Me.OriginalEmailLabel)
        Me.PreviewTabPage.Controls.Add(Me.GeneratedNoEdit)
        Me.PreviewTabPage.Controls.Add(Me.StatusLabel)
        Me.PreviewTabPage.Controls.Add(Me.ProgressBar)
        Me.PreviewTabPage.Controls.Add(Me.SettingsGroup)
        Me.PreviewTabPage.Name = "PreviewTabPage"
        Me.PreviewTabPage.Size = New System.Drawing.Size(524, 381)
        Me.PreviewTabPage.Text = "Preview"
        '
        'ActionsGroup
        '
        Me.ActionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionsGroup.Controls.Add(Me.SaveAsButton)
        Me.ActionsGroup.Controls.Add(Me.EditPreviewButton)
        Me.ActionsGroup.Location = New System.Drawing.Point(3, 254)
        Me.ActionsGroup.Name = "ActionsGroup"
        Me.ActionsGroup.Size = New System.Drawing.Size(514, 63)
        Me.ActionsGroup.TabIndex = 521
        Me.ActionsGroup.Text = "Available Actions"
        '
        'SaveAsButton
        '
        Me.SaveAsButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SaveAsButton.Appearance.Options.UseForeColor = True
        Me.SaveAsButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.SaveAsButton.Location = New System.Drawing.Point(148, 24)
        Me.SaveAsButton.Name = "SaveAsButton"
        Me.SaveAsButton.Size = New System.Drawing.Size(142, 31)
        Me.SaveAsButton.TabIndex = 586
        Me.SaveAsButton.Text = "2. Save As"
        '
        'EditPreviewButton
        '
        Me.EditPreviewButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.EditPreviewButton.Appearance.Options.UseForeColor = True
        Me.EditPreviewButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.EditPreviewButton.Location = New System.Drawing.Point(8, 24)
        Me.EditPreviewButton.Name = "EditPreviewButton"
        Me.EditPreviewButton.Size = New System.Drawing.Size(134, 31)
        Me.EditPreviewButton.TabIndex = 585
        Me.EditPreviewButton.Text = "1.Edit Preview"
        '
        'OriginalEmailLabel
        '
        Me.OriginalEmailLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OriginalEmailLabel.Appearance.Options.UseFont = True
        Me.OriginalEmailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OriginalEmailLabel.Location = New System.Drawing.Point(3, 326)
        Me.OriginalEmailLabel.Name = "OriginalEmailLabel"
        Me.OriginalEmailLabel.Size = New System.Drawing.Size(92, 13)
        Me.OriginalEmailLabel.TabIndex = 520
        Me.OriginalEmailLabel.Text = "ORIGINAL EMAIL"
        '
        'GeneratedNoEdit
        '
        Me.GeneratedNoEdit.Location = New System.Drawing.Point(124, 323)
        Me.GeneratedNoEdit.Name = "GeneratedNoEdit"
        Me.GeneratedNoEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GeneratedNoEdit.Size = New System.Drawing.Size(72, 20)
        Me.GeneratedNoEdit.TabIndex = 519
        '
        'StatusLabel
        '
        Me.StatusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Location = New System.Drawing.Point(3, 334)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 518
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 353)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(514, 25)
        Me.ProgressBar.TabIndex = 517
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsGroup.Controls.Add(Me.DeleteButton)
        Me.SettingsGroup.Controls.Add(Me.PreviewButton)
        Me.SettingsGroup.Controls.Add(Me.FromNameLabel)
        Me.SettingsGroup.Controls.Add(Me.FromNameLookUp)
        Me.SettingsGroup.Controls.Add(Me.SaveAsLookUp)
        Me.SettingsGroup.Controls.Add(Me.SaveAsLabel)
        Me.SettingsGroup.Controls.Add(Me.LabelLookUp)
        Me.SettingsGroup.Controls.Add(Me.LabelCaption)
        Me.SettingsGroup.Controls.Add(Me.FromEmailLabel)
        Me.SettingsGroup.Controls.Add(Me.FromEmailEdit)
        Me.SettingsGroup.Controls.Add(Me.DocIdLabel)
        Me.SettingsGroup.Controls.Add(Me.DocIdEdit)
        Me.SettingsGroup.Controls.Add(Me.FiledLookUp)
        Me.SettingsGroup.Controls.Add(Me.FiledLabel)
        Me.SettingsGroup.Controls.Add(Me.RunningNoLabel)
        Me.SettingsGroup.Controls.Add(Me.RunningNoEdit)
        Me.SettingsGroup.Controls.Add(Me.HeaderLabel)
        Me.SettingsGroup.Controls.Add(Me.DigitsLabel)
        Me.SettingsGroup.Controls.Add(Me.DigitsEdit)
        Me.SettingsGroup.Controls.Add(Me.ConvertNoCheck)
        Me.SettingsGroup.Controls.Add(Me.UppercaseCheck)
        Me.SettingsGroup.Controls.Add(Me.DocDateEdit)
        Me.SettingsGroup.Controls.Add(Me.DocDateLabel)
        Me.SettingsGroup.Controls.Add(Me.TemplateLookUp)
        Me.SettingsGroup.Controls.Add(Me.TemplateLabel)
        Me.SettingsGroup.Controls.Add(Me.UserGroupLookUp)
        Me.SettingsGroup.Controls.Add(Me.UserGroupLabel)
        Me.SettingsGroup.Controls.Add(Me.GenerateButton)
        Me.SettingsGroup.Location = New System.Drawing.Point(3, 3)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(514, 245)
        Me.SettingsGroup.TabIndex = 68
        Me.SettingsGroup.Text = "Actions"
        '
        'PreviewButton
        '
        Me.PreviewButton.Appearance.ForeColor = System.Drawing.Color.Black
        Me.PreviewButton.Appearance.Options.UseForeColor = True
        Me.PreviewButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.PreviewButton.Location = New System.Drawing.Point(264, 209)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(134, 31)
        Me.PreviewButton.TabIndex = 586
        Me.PreviewButton.Text = "1.Edit Preview"
        '
        'FromNameLabel
        '
        Me.FromNameLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FromNameLabel.Appearance.Options.UseFont = True
        Me.FromNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FromNameLabel.Location = New System.Drawing.Point(315, 182)
        Me.FromNameLabel.Name = "FromNameLabel"
        Me.FromNameLabel.Size = New System.Drawing.Size(75, 13)
        Me.FromNameLabel.TabIndex = 536
        Me.FromNameLabel.Text = "FROM NAME"
        '
        'FromNameLookUp
        '
        Me.FromNameLookUp.Location = New System.Drawing.Point(399, 179)
        Me.FromNameLookUp.Name = "FromNameLookUp"
        Me.FromNameLookUp.Properties.BestFitRowCount = 100
        Me.FromNameLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromNameLookUp.Properties.DropDownRows = 14
        Me.FromNameLookUp.Properties.NullText = String.Empty
        Me.FromNameLookUp.Properties.ValidateOnEnterKey = True
        Me.FromNameLookUp.Size = New System.Drawing.Size(98, 20)
        Me.FromNameLookUp.TabIndex = 535
        '
        'SaveAsLookUp
        '
        Me.SaveAsLookUp.Location = New System.Drawing.Point(121, 179)
        Me.SaveAsLookUp.Name = "SaveAsLookUp"
        Me.SaveAsLookUp.Properties.BestFitRowCount = 100
        Me.SaveAsLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SaveAsLookUp.Properties.DropDownRows = 14
        Me.SaveAsLookUp.Properties.NullText = String.Empty
        Me.SaveAsLookUp.Properties.ValidateOnEnterKey = True
        Me.SaveAsLookUp.Size = New System.Drawing.Size(122, 20)
        Me.SaveAsLookUp.TabIndex = 534
        '
        'SaveAsLabel
        '
        Me.SaveAsLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveAsLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SaveAsLabel.Appearance.Options.UseFont = True
        Me.SaveAsLabel.Appearance.Options.UseForeColor = True
        Me.SaveAsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SaveAsLabel.Location = New System.Drawing.Point(13, 182)
        Me.SaveAsLabel.Name = "SaveAsLabel"
        Me.SaveAsLabel.Size = New System.Drawing.Size(45, 13)
        Me.SaveAsLabel.TabIndex = 533
        Me.SaveAsLabel.Text = "SAVE AS"
        '
        'LabelLookUp
        '
        Me.LabelLookUp.Location = New System.Drawing.Point(121, 153)
        Me.LabelLookUp.Name = "LabelLookUp"
        Me.LabelLookUp.Properties.BestFitRowCount = 100
        Me.LabelLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LabelLookUp.Properties.DropDownRows = 14
        Me.LabelLookUp.Properties.NullText = String.Empty
        Me.LabelLookUp.Properties.ValidateOnEnterKey = True
        Me.LabelLookUp.Size = New System.Drawing.Size(122, 20)
        Me.LabelLookUp.TabIndex = 532
        '
        'LabelCaption
        '
        Me.LabelCaption.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelCaption.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelCaption.Appearance.Options.UseFont = True
        Me.LabelCaption.Appearance.Options.UseForeColor = True
        Me.LabelCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelCaption.Location = New System.Drawing.Point(13, 156)
        Me.LabelCaption.Name = "LabelCaption"
        Me.LabelCaption.Size = New System.Drawing.Size(30, 13)
        Me.LabelCaption.TabIndex = 531
        Me.LabelCaption.Text = "LABEL"
        '
        'FromEmailLabel
        '
        Me.FromEmailLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FromEmailLabel.Appearance.Options.UseFont = True
        Me.FromEmailLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FromEmailLabel.Location = New System.Drawing.Point(315, 156)
        Me.FromEmailLabel.Name = "FromEmailLabel"
        Me.FromEmailLabel.Size = New System.Drawing.Size(78, 13)
        Me.FromEmailLabel.TabIndex = 530
        Me.FromEmailLabel.Text = "FROM EMAIL"
        '
        'FromEmailEdit
        '
        Me.FromEmailEdit.Location = New System.Drawing.Point(399, 153)
        Me.FromEmailEdit.Name = "FromEmailEdit"
        Me.FromEmailEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromEmailEdit.Size = New System.Drawing.Size(98, 20)
        Me.FromEmailEdit.TabIndex = 529
        '
        'DocIdLabel
        '
        Me.DocIdLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DocIdLabel.Appearance.Options.UseFont = True
        Me.DocIdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DocIdLabel.Location = New System.Drawing.Point(358, 130)
        Me.DocIdLabel.Name = "DocIdLabel"
        Me.DocIdLabel.Size = New System.Drawing.Size(35, 13)
        Me.DocIdLabel.TabIndex = 525
        Me.DocIdLabel.Text = "DOC ID"
        '
        'DocIdEdit
        '
        Me.DocIdEdit.Location = New System.Drawing.Point(399, 127)
        Me.DocIdEdit.Name = "DocIdEdit"
        Me.DocIdEdit.Properties.Mask.BeepOnError = True
        Me.DocIdEdit.Properties.Mask.SaveLiteral = False
        Me.DocIdEdit.Properties.Mask.ShowPlaceHolders = False
        Me.DocIdEdit.Properties.MaxLength = 12
        Me.DocIdEdit.Size = New System.Drawing.Size(98, 20)
        Me.DocIdEdit.TabIndex = 526
        '
        'FiledLookUp
        '
        Me.FiledLookUp.Location = New System.Drawing.Point(121, 127)
        Me.FiledLookUp.Name = "FiledLookUp"
        Me.FiledLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FiledLookUp.Properties.DropDownRows = 14
        Me.FiledLookUp.Properties.NullText = String.Empty
        Me.FiledLookUp.Size = New System.Drawing.Size(220, 20)
        Me.FiledLookUp.TabIndex = 524
        '
        'FiledLabel
        '
        Me.FiledLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FiledLabel.Appearance.Options.UseFont = True
        Me.FiledLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FiledLabel.Location = New System.Drawing.Point(13, 130)
        Me.FiledLabel.Name = "FiledLabel"
        Me.FiledLabel.Size = New System.Drawing.Size(29, 13)
        Me.FiledLabel.TabIndex = 523
        Me.FiledLabel.Text = "FILED"
        '
        'RunningNoLabel
        '
        Me.RunningNoLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RunningNoLabel.Appearance.Options.UseFont = True
        Me.RunningNoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RunningNoLabel.Location = New System.Drawing.Point(325, 29)
        Me.RunningNoLabel.Name = "RunningNoLabel"
        Me.RunningNoLabel.Size = New System.Drawing.Size(94, 13)
        Me.RunningNoLabel.TabIndex = 522
        Me.RunningNoLabel.Text = "DAY OF NIGHTS: "
        '
        'RunningNoEdit
        '
        Me.RunningNoEdit.Location = New System.Drawing.Point(425, 26)
        Me.RunningNoEdit.Name = "RunningNoEdit"
        Me.RunningNoEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RunningNoEdit.Size = New System.Drawing.Size(72, 20)
        Me.RunningNoEdit.TabIndex = 521
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.HeaderLabel.Appearance.Options.UseFont = True
        Me.HeaderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HeaderLabel.Location = New System.Drawing.Point(13, 27)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New System.Drawing.Size(47, 13)
        Me.HeaderLabel.TabIndex = 303
        Me.HeaderLabel.Text = "SO DATE"
        '
        'DigitsLabel
        '
        Me.DigitsLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DigitsLabel.Appearance.Options.UseFont = True
        Me.DigitsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DigitsLabel.Location = New System.Drawing.Point(283, 27)
        Me.DigitsLabel.Name = "DigitsLabel"
        Me.DigitsLabel.Size = New System.Drawing.Size(30, 13)
        Me.DigitsLabel.TabIndex = 302
        Me.DigitsLabel.Text = ""
        '
        'DigitsEdit
        '
        Me.DigitsEdit.EditValue = ""
        Me.DigitsEdit.Location = New System.Drawing.Point(249, 24)
        Me.DigitsEdit.Name = "DigitsEdit"
        Me.DigitsEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DigitsEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DigitsEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.DigitsEdit.Properties.Appearance.Options.UseFont = True
        Me.DigitsEdit.Properties.Appearance.Options.UseForeColor = True
        Me.DigitsEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DigitsEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DigitsEdit.Size = New System.Drawing.Size(28, 22)
        Me.DigitsEdit.TabIndex = 301
        '
        'ConvertNoCheck
        '
        Me.ConvertNoCheck.EditValue = True
        Me.ConvertNoCheck.Location = New System.Drawing.Point(119, 24)
        Me.ConvertNoCheck.Name = "ConvertNoCheck"
        Me.ConvertNoCheck.Properties.Caption = "Convert No"
        Me.ConvertNoCheck.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem1.Text = "TEMPLATE"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ConvertNoCheck.SuperTip = SuperToolTip1
        Me.ConvertNoCheck.TabIndex = 300
        '
        'UppercaseCheck
        '
        Me.UppercaseCheck.EditValue = True
        Me.UppercaseCheck.Location = New System.Drawing.Point(262, 102)
        Me.UppercaseCheck.Name = "UppercaseCheck"
        Me.UppercaseCheck.Properties.Caption = "UPPERCASE"
        Me.UppercaseCheck.Size = New System.Drawing.Size(79, 20)
        Me.UppercaseCheck.TabIndex = 277
        '
        'DocDateEdit
        '
        Me.DocDateEdit.EditValue = Nothing
        Me.DocDateEdit.Location = New System.Drawing.Point(121, 49)
        Me.DocDateEdit.Name = "DocDateEdit"
        Me.DocDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DocDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DocDateEdit.Properties.ShowWeekNumbers = True
        Me.DocDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DocDateEdit.TabIndex = 275
        Me.DocDateEdit.TabStop = False
        '
        'DocDateLabel
        '
        Me.DocDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DocDateLabel.Appearance.Options.UseFont = True
        Me.DocDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DocDateLabel.Location = New System.Drawing.Point(13, 52)
        Me.DocDateLabel.Name = "DocDateLabel"
        Me.DocDateLabel.Size = New System.Drawing.Size(101, 13)
        Me.DocDateLabel.TabIndex = 276
        Me.DocDateLabel.Text = "SO EXPIRY DATE"
        '
        'TemplateLookUp
        '
        Me.TemplateLookUp.Location = New System.Drawing.Point(121, 101)
        Me.TemplateLookUp.Name = "TemplateLookUp"
        Me.TemplateLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TemplateLookUp.Properties.NullText = String.Empty
        Me.TemplateLookUp.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem2.Text = "TEMPLATE"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Select a template for sending."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TemplateLookUp.SuperTip = SuperToolTip2
        Me.TemplateLookUp.TabIndex = 26
        '
        'TemplateLabel
        '
        Me.TemplateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TemplateLabel.Appearance.Options.UseFont = True
        Me.TemplateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TemplateLabel.Location = New System.Drawing.Point(13, 104)
        Me.TemplateLabel.Name = "TemplateLabel"
        Me.TemplateLabel.Size = New System.Drawing.Size(88, 13)
        Me.TemplateLabel.TabIndex = 25
        Me.TemplateLabel.Text = "CUSTOM NAME"
        '
        'UserGroupLookUp
        '
        Me.UserGroupLookUp.Location = New System.Drawing.Point(121, 75)
        Me.UserGroupLookUp.Name = "UserGroupLookUp"
        Me.UserGroupLookUp.Properties.BestFitRowCount = 100
        Me.UserGroupLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UserGroupLookUp.Properties.DropDownRows = 14
        Me.UserGroupLookUp.Properties.NullText = String.Empty
        Me.UserGroupLookUp.Properties.ValidateOnEnterKey = True
        Me.UserGroupLookUp.Size = New System.Drawing.Size(220, 20)
        Me.UserGroupLookUp.TabIndex = 24
        '
        'UserGroupLabel
        '
        Me.UserGroupLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.UserGroupLabel.Appearance.Options.UseFont = True
        Me.UserGroupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.UserGroupLabel.Location = New System.Drawing.Point(13, 78)
        Me.UserGroupLabel.Name = "UserGroupLabel"
        Me.UserGroupLabel.Size = New System.Drawing.Size(61, 13)
        Me.UserGroupLabel.TabIndex = 23
        Me.UserGroupLabel.Text = "USER GROUP"
        '
        'GenerateButton
        '
        Me.GenerateButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GenerateButton.Appearance.Options.UseFont = True
        Me.GenerateButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.GenerateButton.Location = New System.Drawing.Point(119, 207)
        Me.GenerateButton.Name = "GenerateButton"
        Me.GenerateButton.Size = New System.Drawing.Size(124, 33)
        ToolTipTitleItem3.Text = "TEMPLATE"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Refreshes the Editor"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.GenerateButton.SuperTip = SuperToolTip3
        Me.GenerateButton.TabIndex = 1
        Me.GenerateButton.Text = "Modify Template"
        '
        'EditTabPage
        '
        Me.EditTabPage.Controls.Add(Me.DocumentListMemo)
        Me.EditTabPage.Name = "EditTabPage"
        Me.EditTabPage.PageVisible = False
        Me.EditTabPage.Size = New System.Drawing.Size(524, 381)
        Me.EditTabPage.Text = "Edit"
        '
        'DocumentListMemo
        '
        Me.DocumentListMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentListMemo.Location = New System.Drawing.Point(0, 0)
        Me.DocumentListMemo.Name = "DocumentListMemo"
        Me.DocumentListMemo.Properties.ReadOnly = True
        Me.DocumentListMemo.Size = New System.Drawing.Size(524, 381)
        Me.DocumentListMemo.TabIndex = 0
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.PreviewTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(526, 406)
        Me.MainTabControl.TabIndex = 64
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PreviewTabPage, Me.EditTabPage})
        '
        'DeleteButton
        '
        Me.DeleteButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.DeleteButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.DeleteButton.Location = New System.Drawing.Point(13, 201)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(25, 20)
        Me.DeleteButton.TabIndex = 587
        Me.DeleteButton.TabStop = False
        Me.DeleteButton.Text = "DeleteButton"
        Me.DeleteButton.ToolTip = "Delete Selected"
        '
        'SelectionForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 406)
        Me.Controls.Add(Me.MainTabControl)
        Me.IconOptions.Icon = CType(resources.GetObject("SelectionForm6.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "SelectionForm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SO Report Settings"
        Me.PreviewTabPage.ResumeLayout(False)
        Me.PreviewTabPage.PerformLayout()
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionsGroup.ResumeLayout(False)
        CType(Me.GeneratedNoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.FromNameLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveAsLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromEmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiledLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RunningNoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConvertNoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UppercaseCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserGroupLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EditTabPage.ResumeLayout(False)
        CType(Me.DocumentListMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PreviewTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents EditTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DocumentListMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GenerateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TemplateLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TemplateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserGroupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UserGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DocDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DocDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UppercaseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DigitsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DigitsEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConvertNoCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OriginalEmailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GeneratedNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RunningNoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunningNoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FiledLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FiledLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocIdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DocIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromEmailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromEmailEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SaveAsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FromNameLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SaveAsLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SaveAsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DeleteButton As DevExpress.XtraEditors.SimpleButton
End Class
