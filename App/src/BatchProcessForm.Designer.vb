Partial NotInheritable Class BatchProcessForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchProcessForm))
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ConnectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CacheCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CompressCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LocaleChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeZoneChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeZoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThemeChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThemeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AdvancedLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProfileChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProfileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PortEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LoggingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.VerboseCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LanguageChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.LanguageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GeneralGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ArchiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondaryChoiceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TertiaryChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.ChoiceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.OptionTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage.SuspendLayout()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConnectionGroup.SuspendLayout()
        CType(Me.CacheCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompressCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdvancedGroup.SuspendLayout()
        CType(Me.LocaleChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeZoneChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProfileChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PortEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoggingCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VerboseCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LanguageChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralGroup.SuspendLayout()
        CType(Me.ArchiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TertiaryChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionTabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'FirstTabPage
        '
        Me.FirstTabPage.Controls.Add(Me.ConnectionGroup)
        Me.FirstTabPage.Controls.Add(Me.CacheCheck)
        Me.FirstTabPage.Controls.Add(Me.CompressCheck)
        Me.FirstTabPage.Controls.Add(Me.AdvancedGroup)
        Me.FirstTabPage.Controls.Add(Me.TitleLabel)
        Me.FirstTabPage.Controls.Add(Me.ProgressBar)
        Me.FirstTabPage.Controls.Add(Me.GeneralGroup)
        Me.FirstTabPage.Name = CallerVerifier.GetString2(-1143172386)
        Me.FirstTabPage.Size = New System.Drawing.Size(968, 339)
        Me.FirstTabPage.Text = CallerVerifier.GetString2(-1144204401)
        '
        'ConnectionGroup
        '
        Me.ConnectionGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConnectionGroup.Controls.Add(Me.ResetButton)
        Me.ConnectionGroup.Controls.Add(Me.TestButton)
        Me.ConnectionGroup.Controls.Add(Me.BrowseButton)
        Me.ConnectionGroup.Location = New System.Drawing.Point(454, 241)
        Me.ConnectionGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.ConnectionGroup.Size = New System.Drawing.Size(507, 63)
        Me.ConnectionGroup.TabIndex = 585
        Me.ConnectionGroup.Text = CallerVerifier.GetString2(-1143172445)
        '
        'ResetButton
        '
        Me.ResetButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ResetButton.Appearance.Options.UseForeColor = True
        Me.ResetButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.ResetButton.Location = New System.Drawing.Point(5, 24)
        Me.ResetButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.ResetButton.Size = New System.Drawing.Size(134, 31)
        Me.ResetButton.TabIndex = 582
        Me.ResetButton.Text = CallerVerifier.GetString2(-1143172478)
        '
        'TestButton
        '
        Me.TestButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TestButton.Appearance.Options.UseForeColor = True
        Me.TestButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.TestButton.Location = New System.Drawing.Point(293, 24)
        Me.TestButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.TestButton.Size = New System.Drawing.Size(116, 31)
        Me.TestButton.TabIndex = 584
        Me.TestButton.Text = CallerVerifier.GetString2(-1143172507)
        '
        'BrowseButton
        '
        Me.BrowseButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BrowseButton.Appearance.Options.UseForeColor = True
        Me.BrowseButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.BrowseButton.Location = New System.Drawing.Point(145, 24)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.BrowseButton.Size = New System.Drawing.Size(142, 31)
        Me.BrowseButton.TabIndex = 583
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1143172538)
        '
        'CacheCheck
        '
        Me.CacheCheck.EditValue = True
        Me.CacheCheck.Location = New System.Drawing.Point(701, 3)
        Me.CacheCheck.Name = CallerVerifier.GetString2(-1143172559)
        Me.CacheCheck.Properties.Caption = CallerVerifier.GetString2(-1143172582)
        Me.CacheCheck.Size = New System.Drawing.Size(222, 20)
        toolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = CallerVerifier.GetString2(-1143172135)
        toolTipTitleItem2.LeftIndent = 6
        toolTipTitleItem2.Text = CallerVerifier.GetString2(-1143171942)
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        superToolTip1.Items.Add(toolTipSeparatorItem1)
        superToolTip1.Items.Add(toolTipTitleItem2)
        Me.CacheCheck.SuperTip = superToolTip1
        Me.CacheCheck.TabIndex = 521
        '
        'CompressCheck
        '
        Me.CompressCheck.EditValue = True
        Me.CompressCheck.Location = New System.Drawing.Point(454, 3)
        Me.CompressCheck.Name = CallerVerifier.GetString2(-1143171679)
        Me.CompressCheck.Properties.Caption = CallerVerifier.GetString2(-1143171701)
        Me.CompressCheck.Size = New System.Drawing.Size(222, 20)
        toolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem2.LeftIndent = 6
        superToolTip2.Items.Add(toolTipTitleItem3)
        superToolTip2.Items.Add(toolTipItem2)
        Me.CompressCheck.SuperTip = superToolTip2
        Me.CompressCheck.TabIndex = 520
        '
        'AdvancedGroup
        '
        Me.AdvancedGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvancedGroup.Controls.Add(Me.HintLabel)
        Me.AdvancedGroup.Controls.Add(Me.LocaleChoice)
        Me.AdvancedGroup.Controls.Add(Me.TimeZoneChoice)
        Me.AdvancedGroup.Controls.Add(Me.TimeZoneLabel)
        Me.AdvancedGroup.Controls.Add(Me.ThemeChoice)
        Me.AdvancedGroup.Controls.Add(Me.ThemeLabel)
        Me.AdvancedGroup.Controls.Add(Me.PathLabel)
        Me.AdvancedGroup.Controls.Add(Me.PathEdit)
        Me.AdvancedGroup.Controls.Add(Me.AdvancedLabel)
        Me.AdvancedGroup.Controls.Add(Me.ServerNameEdit)
        Me.AdvancedGroup.Controls.Add(Me.ProfileChoice)
        Me.AdvancedGroup.Controls.Add(Me.ProfileLabel)
        Me.AdvancedGroup.Controls.Add(Me.NoteLabel)
        Me.AdvancedGroup.Controls.Add(Me.PortEdit)
        Me.AdvancedGroup.Controls.Add(Me.PortLabel)
        Me.AdvancedGroup.Controls.Add(Me.UserLabel)
        Me.AdvancedGroup.Controls.Add(Me.UserEdit)
        Me.AdvancedGroup.Controls.Add(Me.LoggingCheck)
        Me.AdvancedGroup.Controls.Add(Me.VerboseCheck)
        Me.AdvancedGroup.Controls.Add(Me.EndDateEdit)
        Me.AdvancedGroup.Controls.Add(Me.EndDateLabel)
        Me.AdvancedGroup.Controls.Add(Me.RegionChoice)
        Me.AdvancedGroup.Controls.Add(Me.RegionLabel)
        Me.AdvancedGroup.Controls.Add(Me.LanguageChoice)
        Me.AdvancedGroup.Controls.Add(Me.LanguageLabel)
        Me.AdvancedGroup.Location = New System.Drawing.Point(454, 30)
        Me.AdvancedGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.AdvancedGroup.Size = New System.Drawing.Size(507, 205)
        Me.AdvancedGroup.TabIndex = 519
        Me.AdvancedGroup.Text = CallerVerifier.GetString2(-1143171770)
        '
        'HintLabel
        '
        Me.HintLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HintLabel.Appearance.Options.UseFont = True
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HintLabel.Location = New System.Drawing.Point(315, 182)
        Me.HintLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.HintLabel.Size = New System.Drawing.Size(75, 13)
        Me.HintLabel.TabIndex = 540
        Me.HintLabel.Text = CallerVerifier.GetString2(-1142982402)
        '
        'LocaleChoice
        '
        Me.LocaleChoice.Location = New System.Drawing.Point(399, 179)
        Me.LocaleChoice.Name = CallerVerifier.GetString2(-1144909681)
        Me.LocaleChoice.Properties.BestFitRowCount = 100
        Me.LocaleChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LocaleChoice.Properties.DropDownRows = 14
        Me.LocaleChoice.Properties.NullText = ""
        Me.LocaleChoice.Properties.ValidateOnEnterKey = True
        Me.LocaleChoice.Size = New System.Drawing.Size(98, 20)
        Me.LocaleChoice.TabIndex = 539
        '
        'TimeZoneChoice
        '
        Me.TimeZoneChoice.Location = New System.Drawing.Point(121, 179)
        Me.TimeZoneChoice.Name = CallerVerifier.GetString2(-1144390300)
        Me.TimeZoneChoice.Properties.BestFitRowCount = 100
        Me.TimeZoneChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TimeZoneChoice.Properties.DropDownRows = 14
        Me.TimeZoneChoice.Properties.NullText = ""
        Me.TimeZoneChoice.Properties.ValidateOnEnterKey = True
        Me.TimeZoneChoice.Size = New System.Drawing.Size(122, 20)
        Me.TimeZoneChoice.TabIndex = 538
        '
        'TimeZoneLabel
        '
        Me.TimeZoneLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.TimeZoneLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TimeZoneLabel.Appearance.Options.UseFont = True
        Me.TimeZoneLabel.Appearance.Options.UseForeColor = True
        Me.TimeZoneLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TimeZoneLabel.Location = New System.Drawing.Point(13, 182)
        Me.TimeZoneLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.TimeZoneLabel.Size = New System.Drawing.Size(45, 13)
        Me.TimeZoneLabel.TabIndex = 537
        Me.TimeZoneLabel.Text = CallerVerifier.GetString2(-1144907117)
        '
        'ThemeChoice
        '
        Me.ThemeChoice.Location = New System.Drawing.Point(121, 153)
        Me.ThemeChoice.Name = CallerVerifier.GetString2(-1144390225)
        Me.ThemeChoice.Properties.BestFitRowCount = 100
        Me.ThemeChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThemeChoice.Properties.DropDownRows = 14
        Me.ThemeChoice.Properties.NullText = ""
        Me.ThemeChoice.Properties.ValidateOnEnterKey = True
        Me.ThemeChoice.Size = New System.Drawing.Size(122, 20)
        Me.ThemeChoice.TabIndex = 536
        '
        'ThemeLabel
        '
        Me.ThemeLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ThemeLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ThemeLabel.Appearance.Options.UseFont = True
        Me.ThemeLabel.Appearance.Options.UseForeColor = True
        Me.ThemeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThemeLabel.Location = New System.Drawing.Point(13, 156)
        Me.ThemeLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.ThemeLabel.Size = New System.Drawing.Size(30, 13)
        Me.ThemeLabel.TabIndex = 535
        Me.ThemeLabel.Text = CallerVerifier.GetString2(-1144258376)
        '
        'PathLabel
        '
        Me.PathLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PathLabel.Appearance.Options.UseFont = True
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PathLabel.Location = New System.Drawing.Point(315, 156)
        Me.PathLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.PathLabel.Size = New System.Drawing.Size(78, 13)
        Me.PathLabel.TabIndex = 528
        Me.PathLabel.Text = CallerVerifier.GetString2(-1142982770)
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(399, 153)
        Me.PathEdit.Name = CallerVerifier.GetString2(-1144904570)
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(98, 20)
        Me.PathEdit.TabIndex = 527
        '
        'AdvancedLabel
        '
        Me.AdvancedLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AdvancedLabel.Appearance.Options.UseFont = True
        Me.AdvancedLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.AdvancedLabel.Location = New System.Drawing.Point(358, 130)
        Me.AdvancedLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.AdvancedLabel.Size = New System.Drawing.Size(35, 13)
        Me.AdvancedLabel.TabIndex = 525
        Me.AdvancedLabel.Text = CallerVerifier.GetString2(-1143171359)
        '
        'ServerNameEdit
        '
        Me.ServerNameEdit.Location = New System.Drawing.Point(399, 127)
        Me.ServerNameEdit.Name = CallerVerifier.GetString2(-1144105847)
        Me.ServerNameEdit.Properties.Mask.BeepOnError = True
        Me.ServerNameEdit.Properties.Mask.SaveLiteral = False
        Me.ServerNameEdit.Properties.Mask.ShowPlaceHolders = False
        Me.ServerNameEdit.Properties.MaxLength = 12
        Me.ServerNameEdit.Size = New System.Drawing.Size(98, 20)
        Me.ServerNameEdit.TabIndex = 526
        '
        'ProfileChoice
        '
        Me.ProfileChoice.Location = New System.Drawing.Point(121, 127)
        Me.ProfileChoice.Name = CallerVerifier.GetString2(-1144339634)
        Me.ProfileChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProfileChoice.Properties.DropDownRows = 14
        Me.ProfileChoice.Properties.NullText = ""
        Me.ProfileChoice.Size = New System.Drawing.Size(220, 20)
        Me.ProfileChoice.TabIndex = 524
        '
        'ProfileLabel
        '
        Me.ProfileLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ProfileLabel.Appearance.Options.UseFont = True
        Me.ProfileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProfileLabel.Location = New System.Drawing.Point(13, 130)
        Me.ProfileLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.ProfileLabel.Size = New System.Drawing.Size(29, 13)
        Me.ProfileLabel.TabIndex = 523
        Me.ProfileLabel.Text = CallerVerifier.GetString2(-1144328330)
        '
        'NoteLabel
        '
        Me.NoteLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NoteLabel.Appearance.Options.UseFont = True
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NoteLabel.Location = New System.Drawing.Point(325, 29)
        Me.NoteLabel.Name = CallerVerifier.GetString2(-1143171340)
        Me.NoteLabel.Size = New System.Drawing.Size(94, 13)
        Me.NoteLabel.TabIndex = 522
        Me.NoteLabel.Text = CallerVerifier.GetString2(-1143171362)
        '
        'PortEdit
        '
        Me.PortEdit.Location = New System.Drawing.Point(425, 26)
        Me.PortEdit.Name = CallerVerifier.GetString2(-1143171445)
        Me.PortEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PortEdit.Size = New System.Drawing.Size(72, 20)
        Me.PortEdit.TabIndex = 521
        '
        'PortLabel
        '
        Me.PortLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.PortLabel.Appearance.Options.UseFont = True
        Me.PortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PortLabel.Location = New System.Drawing.Point(13, 27)
        Me.PortLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.PortLabel.Size = New System.Drawing.Size(47, 13)
        Me.PortLabel.TabIndex = 303
        Me.PortLabel.Text = CallerVerifier.GetString2(-1144246835)
        '
        'UserLabel
        '
        Me.UserLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UserLabel.Appearance.Options.UseFont = True
        Me.UserLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UserLabel.Location = New System.Drawing.Point(283, 27)
        Me.UserLabel.Name = CallerVerifier.GetString2(-1144232071)
        Me.UserLabel.Size = New System.Drawing.Size(30, 13)
        Me.UserLabel.TabIndex = 302
        Me.UserLabel.Text = CallerVerifier.GetString2(-1143171430)
        '
        'UserEdit
        '
        Me.UserEdit.EditValue = CallerVerifier.GetString2(-1144110061)
        Me.UserEdit.Location = New System.Drawing.Point(249, 24)
        Me.UserEdit.Name = CallerVerifier.GetString2(-1143171479)
        Me.UserEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.UserEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UserEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.UserEdit.Properties.Appearance.Options.UseFont = True
        Me.UserEdit.Properties.Appearance.Options.UseForeColor = True
        Me.UserEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.UserEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UserEdit.Size = New System.Drawing.Size(28, 22)
        Me.UserEdit.TabIndex = 301
        '
        'LoggingCheck
        '
        Me.LoggingCheck.EditValue = True
        Me.LoggingCheck.Enabled = False
        Me.LoggingCheck.Location = New System.Drawing.Point(119, 24)
        Me.LoggingCheck.Name = CallerVerifier.GetString2(-1143171483)
        Me.LoggingCheck.Properties.Caption = CallerVerifier.GetString2(-1144901883)
        Me.LoggingCheck.Size = New System.Drawing.Size(124, 20)
        toolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem3.LeftIndent = 6
        superToolTip3.Items.Add(toolTipTitleItem4)
        superToolTip3.Items.Add(toolTipItem3)
        Me.LoggingCheck.SuperTip = superToolTip3
        Me.LoggingCheck.TabIndex = 300
        '
        'VerboseCheck
        '
        Me.VerboseCheck.EditValue = True
        Me.VerboseCheck.Location = New System.Drawing.Point(262, 102)
        Me.VerboseCheck.Name = CallerVerifier.GetString2(-1143171520)
        Me.VerboseCheck.Properties.Caption = CallerVerifier.GetString2(-1143171500)
        Me.VerboseCheck.Size = New System.Drawing.Size(79, 20)
        Me.VerboseCheck.TabIndex = 277
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(121, 49)
        Me.EndDateEdit.Name = CallerVerifier.GetString2(-1143171523)
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 275
        Me.EndDateEdit.TabStop = False
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EndDateLabel.Location = New System.Drawing.Point(13, 52)
        Me.EndDateLabel.Name = CallerVerifier.GetString2(-1144232913)
        Me.EndDateLabel.Size = New System.Drawing.Size(101, 13)
        Me.EndDateLabel.TabIndex = 276
        Me.EndDateLabel.Text = CallerVerifier.GetString2(-1144232910)
        '
        'RegionChoice
        '
        Me.RegionChoice.Location = New System.Drawing.Point(121, 101)
        Me.RegionChoice.Name = CallerVerifier.GetString2(-1144293758)
        Me.RegionChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionChoice.Properties.NullText = ""
        Me.RegionChoice.Size = New System.Drawing.Size(124, 20)
        toolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem4.LeftIndent = 6
        toolTipItem4.Text = CallerVerifier.GetString2(-1142981755)
        superToolTip4.Items.Add(toolTipTitleItem5)
        superToolTip4.Items.Add(toolTipItem4)
        Me.RegionChoice.SuperTip = superToolTip4
        Me.RegionChoice.TabIndex = 26
        '
        'RegionLabel
        '
        Me.RegionLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.RegionLabel.Appearance.Options.UseFont = True
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RegionLabel.Location = New System.Drawing.Point(13, 104)
        Me.RegionLabel.Name = CallerVerifier.GetString2(-1144238095)
        Me.RegionLabel.Size = New System.Drawing.Size(88, 13)
        Me.RegionLabel.TabIndex = 25
        Me.RegionLabel.Text = CallerVerifier.GetString2(-1144909747)
        '
        'LanguageChoice
        '
        Me.LanguageChoice.Location = New System.Drawing.Point(121, 75)
        Me.LanguageChoice.Name = CallerVerifier.GetString2(-1144339952)
        Me.LanguageChoice.Properties.BestFitRowCount = 100
        Me.LanguageChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LanguageChoice.Properties.DropDownRows = 9
        Me.LanguageChoice.Properties.NullText = ""
        Me.LanguageChoice.Properties.ValidateOnEnterKey = True
        Me.LanguageChoice.Size = New System.Drawing.Size(220, 20)
        Me.LanguageChoice.TabIndex = 24
        '
        'LanguageLabel
        '
        Me.LanguageLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.LanguageLabel.Appearance.Options.UseFont = True
        Me.LanguageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LanguageLabel.Location = New System.Drawing.Point(13, 78)
        Me.LanguageLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.LanguageLabel.Size = New System.Drawing.Size(61, 13)
        Me.LanguageLabel.TabIndex = 23
        Me.LanguageLabel.Text = CallerVerifier.GetString2(-1144118279)
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.Location = New System.Drawing.Point(3, 292)
        Me.TitleLabel.Name = CallerVerifier.GetString2(-1143171559)
        Me.TitleLabel.Size = New System.Drawing.Size(0, 13)
        Me.TitleLabel.TabIndex = 518
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(3, 307)
        Me.ProgressBar.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(958, 25)
        Me.ProgressBar.TabIndex = 517
        '
        'GeneralGroup
        '
        Me.GeneralGroup.Controls.Add(Me.ArchiveCheck)
        Me.GeneralGroup.Controls.Add(Me.SecondaryChoiceLabel)
        Me.GeneralGroup.Controls.Add(Me.TertiaryChoice)
        Me.GeneralGroup.Controls.Add(Me.ChoiceLabel)
        Me.GeneralGroup.Controls.Add(Me.SecondaryChoice)
        Me.GeneralGroup.Controls.Add(Me.CancelButton)
        Me.GeneralGroup.Controls.Add(Me.EnableCheck)
        Me.GeneralGroup.Controls.Add(Me.StartDateEdit)
        Me.GeneralGroup.Controls.Add(Me.StartDateLabel)
        Me.GeneralGroup.Controls.Add(Me.ProgressLabel)
        Me.GeneralGroup.Controls.Add(Me.PrimaryChoice)
        Me.GeneralGroup.Controls.Add(Me.SaveButton)
        Me.GeneralGroup.Location = New System.Drawing.Point(3, 3)
        Me.GeneralGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.GeneralGroup.Size = New System.Drawing.Size(445, 301)
        Me.GeneralGroup.TabIndex = 68
        Me.GeneralGroup.Text = CallerVerifier.GetString2(-1143171564)
        '
        'ArchiveCheck
        '
        Me.ArchiveCheck.EditValue = True
        Me.ArchiveCheck.Location = New System.Drawing.Point(212, 158)
        Me.ArchiveCheck.Name = CallerVerifier.GetString2(-1143171155)
        Me.ArchiveCheck.Properties.Caption = CallerVerifier.GetString2(-1143171148)
        Me.ArchiveCheck.Size = New System.Drawing.Size(222, 20)
        toolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem5.LeftIndent = 6
        toolTipItem5.Text = CallerVerifier.GetString2(-1143171261)
        superToolTip5.Items.Add(toolTipTitleItem6)
        superToolTip5.Items.Add(toolTipItem5)
        Me.ArchiveCheck.SuperTip = superToolTip5
        Me.ArchiveCheck.TabIndex = 314
        '
        'SecondaryChoiceLabel
        '
        Me.SecondaryChoiceLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.SecondaryChoiceLabel.Appearance.Options.UseFont = True
        Me.SecondaryChoiceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondaryChoiceLabel.Location = New System.Drawing.Point(8, 105)
        Me.SecondaryChoiceLabel.Name = CallerVerifier.GetString2(-1144238256)
        Me.SecondaryChoiceLabel.Size = New System.Drawing.Size(50, 13)
        Me.SecondaryChoiceLabel.TabIndex = 312
        Me.SecondaryChoiceLabel.Text = CallerVerifier.GetString2(-1144149968)
        '
        'TertiaryChoice
        '
        Me.TertiaryChoice.Location = New System.Drawing.Point(121, 102)
        Me.TertiaryChoice.Name = CallerVerifier.GetString2(-1144149713)
        Me.TertiaryChoice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TertiaryChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TertiaryChoice.Properties.MaxLength = 12
        Me.TertiaryChoice.Properties.NullText = ""
        Me.TertiaryChoice.Size = New System.Drawing.Size(186, 20)
        Me.TertiaryChoice.TabIndex = 313
        '
        'ChoiceLabel
        '
        Me.ChoiceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ChoiceLabel.Location = New System.Drawing.Point(8, 79)
        Me.ChoiceLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.ChoiceLabel.Size = New System.Drawing.Size(43, 13)
        Me.ChoiceLabel.TabIndex = 310
        Me.ChoiceLabel.Text = CallerVerifier.GetString2(-1144837744)
        '
        'SecondaryChoice
        '
        Me.SecondaryChoice.Location = New System.Drawing.Point(121, 76)
        Me.SecondaryChoice.Name = CallerVerifier.GetString2(-1144396810)
        Me.SecondaryChoice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondaryChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryChoice.Properties.MaxLength = 12
        Me.SecondaryChoice.Properties.NullText = ""
        Me.SecondaryChoice.Size = New System.Drawing.Size(186, 20)
        Me.SecondaryChoice.TabIndex = 311
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.CancelButton.Location = New System.Drawing.Point(8, 191)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144342880)
        Me.CancelButton.Size = New System.Drawing.Size(198, 33)
        Me.CancelButton.TabIndex = 309
        Me.CancelButton.Text = CallerVerifier.GetString2(-1143170968)
        Me.CancelButton.Visible = False
        '
        'EnableCheck
        '
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(229, 51)
        Me.EnableCheck.Name = CallerVerifier.GetString2(-1143170981)
        Me.EnableCheck.Properties.Caption = CallerVerifier.GetString2(-1143171040)
        Me.EnableCheck.Size = New System.Drawing.Size(152, 20)
        toolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = CallerVerifier.GetString2(-1143171051)
        superToolTip6.Items.Add(toolTipTitleItem7)
        superToolTip6.Items.Add(toolTipItem6)
        Me.EnableCheck.SuperTip = superToolTip6
        Me.EnableCheck.TabIndex = 308
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(121, 50)
        Me.StartDateEdit.Name = CallerVerifier.GetString2(-1144232891)
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 306
        Me.StartDateEdit.TabStop = False
        Me.StartDateEdit.Visible = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartDateLabel.Location = New System.Drawing.Point(8, 53)
        Me.StartDateLabel.Name = CallerVerifier.GetString2(-1143170372)
        Me.StartDateLabel.Size = New System.Drawing.Size(101, 13)
        Me.StartDateLabel.TabIndex = 307
        Me.StartDateLabel.Text = CallerVerifier.GetString2(-1144232910)
        Me.StartDateLabel.Visible = False
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProgressLabel.Location = New System.Drawing.Point(8, 27)
        Me.ProgressLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.ProgressLabel.Size = New System.Drawing.Size(94, 13)
        Me.ProgressLabel.TabIndex = 305
        Me.ProgressLabel.Text = CallerVerifier.GetString2(-1144281934)
        '
        'PrimaryChoice
        '
        Me.PrimaryChoice.Location = New System.Drawing.Point(121, 24)
        Me.PrimaryChoice.Name = CallerVerifier.GetString2(-1143170429)
        Me.PrimaryChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryChoice.Properties.DropDownRows = 10
        Me.PrimaryChoice.Properties.NullText = ""
        Me.PrimaryChoice.Size = New System.Drawing.Size(287, 20)
        Me.PrimaryChoice.TabIndex = 304
        Me.PrimaryChoice.ToolTip = CallerVerifier.GetString2(-1143170413)
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SaveButton.Location = New System.Drawing.Point(8, 151)
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.SaveButton.Size = New System.Drawing.Size(198, 34)
        toolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = CallerVerifier.GetString2(-1143170540)
        superToolTip7.Items.Add(toolTipTitleItem8)
        superToolTip7.Items.Add(toolTipItem7)
        Me.SaveButton.SuperTip = superToolTip7
        Me.SaveButton.TabIndex = 1
        Me.SaveButton.Text = CallerVerifier.GetString2(-1143170239)
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.NotesMemo)
        Me.SecondTabPage.Name = CallerVerifier.GetString2(-1143170254)
        Me.SecondTabPage.PageVisible = False
        Me.SecondTabPage.Size = New System.Drawing.Size(968, 339)
        Me.SecondTabPage.Text = CallerVerifier.GetString2(-1143170303)
        '
        'NotesMemo
        '
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(0, 0)
        Me.NotesMemo.Name = CallerVerifier.GetString2(-1143180090)
        Me.NotesMemo.Properties.ReadOnly = True
        Me.NotesMemo.Size = New System.Drawing.Size(968, 339)
        Me.NotesMemo.TabIndex = 0
        '
        'OptionTabs
        '
        Me.OptionTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OptionTabs.Location = New System.Drawing.Point(0, 0)
        Me.OptionTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.OptionTabs.SelectedTabPage = Me.FirstTabPage
        Me.OptionTabs.Size = New System.Drawing.Size(970, 364)
        Me.OptionTabs.TabIndex = 64
        Me.OptionTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTabPage, Me.SecondTabPage})
        '
        'BatchProcessForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(970, 364)
        Me.Controls.Add(Me.OptionTabs)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143169852)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143172712)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143169907)
        Me.FirstTabPage.ResumeLayout(False)
        Me.FirstTabPage.PerformLayout()
        CType(Me.ConnectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConnectionGroup.ResumeLayout(False)
        CType(Me.CacheCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompressCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvancedGroup.ResumeLayout(False)
        Me.AdvancedGroup.PerformLayout()
        CType(Me.LocaleChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeZoneChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProfileChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PortEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoggingCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VerboseCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LanguageChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralGroup.ResumeLayout(False)
        Me.GeneralGroup.PerformLayout()
        CType(Me.ArchiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TertiaryChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionTabs.ResumeLayout(False)
        Me.ResumeLayout(False)

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.AreaChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.Controls.Add(DockedPanel(Me.AreaChoice))
    End Sub

    Friend WithEvents FirstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ConnectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TestButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CacheCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CompressCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AdvancedGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LocaleChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TimeZoneChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TimeZoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThemeChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThemeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AdvancedLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ServerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProfileChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProfileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PortEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UserEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LoggingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents VerboseCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LanguageChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LanguageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GeneralGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ArchiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondaryChoiceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TertiaryChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ChoiceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryChoice As DevExpress.XtraEditors.LookUpEdit
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryChoice As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OptionTabs As DevExpress.XtraTab.XtraTabControl

End Class
