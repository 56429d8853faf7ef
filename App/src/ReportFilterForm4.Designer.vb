Partial Public NotInheritable Class ReportFilterForm4
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm4))
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.GeneralGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AccountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RetryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RetryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DelayEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DelayLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AdvancedLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThresholdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AutoStartCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PortEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GeneralOptionsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GeneralLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CategoryCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AdvancedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TimeoutEditLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TimeoutEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ServerHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LevelCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RefreshLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ModeCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LevelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SavePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.UsersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UserNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UserNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RowCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ImportProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StopButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.PagesTab = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.HostLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AccountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GeneralGroup.SuspendLayout()
        CType(Me.AccountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RetryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DelayEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThresholdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoStartCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.PortEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GeneralOptionsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvancedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdvancedGroup.SuspendLayout()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeoutEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LevelCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SavePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UsersGroup.SuspendLayout()
        CType(Me.UserNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.PagesTab.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GeneralGroup
        Me.GeneralGroup.Controls.Add(Me.AccountEdit)
        Me.GeneralGroup.Controls.Add(Me.RetryEdit)
        Me.GeneralGroup.Controls.Add(Me.RetryLabel)
        Me.GeneralGroup.Controls.Add(Me.DelayEdit)
        Me.GeneralGroup.Controls.Add(Me.DelayLabel)
        Me.GeneralGroup.Controls.Add(Me.AdvancedLabel)
        Me.GeneralGroup.Controls.Add(Me.ThresholdEdit)
        Me.GeneralGroup.Controls.Add(Me.AutoStartCheck)
        Me.GeneralGroup.Controls.Add(Me.OptionsGroup)
        Me.GeneralGroup.Controls.Add(Me.AdvancedCheck)
        Me.GeneralGroup.Controls.Add(Me.AdvancedGroup)
        Me.GeneralGroup.Controls.Add(Me.PortLabel)
        Me.GeneralGroup.Controls.Add(Me.SavePathEdit)
        Me.GeneralGroup.Controls.Add(Me.StatusLabel)
        Me.GeneralGroup.Controls.Add(Me.EndDateLabel)
        Me.GeneralGroup.Controls.Add(Me.StartDateEdit)
        Me.GeneralGroup.Controls.Add(Me.EndDateEdit)
        Me.GeneralGroup.Location = New System.Drawing.Point(3, 45)
        Me.GeneralGroup.Name = "GeneralGroup"
        Me.GeneralGroup.Size = New System.Drawing.Size(786, 238)
        Me.GeneralGroup.TabIndex = 1
        Me.GeneralGroup.Text = "Impostazioni Visibilita'"
        'AccountEdit
        Me.AccountEdit.EditValue = "0"
        Me.AccountEdit.Location = New System.Drawing.Point(431, 24)
        Me.AccountEdit.Name = "AccountEdit"
        Me.AccountEdit.Properties.MaxLength = 1
        Me.AccountEdit.Size = New System.Drawing.Size(78, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143720281)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AccountEdit.SuperTip = SuperToolTip1
        Me.AccountEdit.TabIndex = 545
        'RetryEdit
        Me.RetryEdit.EditValue = "0"
        Me.RetryEdit.Location = New System.Drawing.Point(661, 50)
        Me.RetryEdit.Name = "RetryEdit"
        Me.RetryEdit.Properties.MaxLength = 2
        Me.RetryEdit.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143720352)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RetryEdit.SuperTip = SuperToolTip2
        Me.RetryEdit.TabIndex = 543
        'RetryLabel
        Me.RetryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RetryLabel.Location = New System.Drawing.Point(559, 53)
        Me.RetryLabel.Name = "RetryLabel"
        Me.RetryLabel.Size = New System.Drawing.Size(74, 13)
        Me.RetryLabel.TabIndex = 544
        Me.RetryLabel.Text = "Validita' fino al"
        'DelayEdit
        Me.DelayEdit.EditValue = "0"
        Me.DelayEdit.Location = New System.Drawing.Point(661, 24)
        Me.DelayEdit.Name = "DelayEdit"
        Me.DelayEdit.Properties.MaxLength = 2
        Me.DelayEdit.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143720031)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.DelayEdit.SuperTip = SuperToolTip3
        Me.DelayEdit.TabIndex = 541
        'DelayLabel
        Me.DelayLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DelayLabel.Location = New System.Drawing.Point(559, 27)
        Me.DelayLabel.Name = "DelayLabel"
        Me.DelayLabel.Size = New System.Drawing.Size(85, 13)
        Me.DelayLabel.TabIndex = 542
        Me.DelayLabel.Text = "Validita' dal mese"
        'AdvancedLabel
        Me.AdvancedLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.AdvancedLabel.Location = New System.Drawing.Point(120, 54)
        Me.AdvancedLabel.Name = "AdvancedLabel"
        Me.AdvancedLabel.Size = New System.Drawing.Size(79, 13)
        Me.AdvancedLabel.TabIndex = 540
        Me.AdvancedLabel.Text = "Validita' fino al"
        'ThresholdEdit
        Me.ThresholdEdit.EditValue = "0"
        Me.ThresholdEdit.Location = New System.Drawing.Point(244, 50)
        Me.ThresholdEdit.Name = "ThresholdEdit"
        Me.ThresholdEdit.Properties.MaxLength = 1
        Me.ThresholdEdit.Size = New System.Drawing.Size(36, 20)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1143719762)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ThresholdEdit.SuperTip = SuperToolTip4
        Me.ThresholdEdit.TabIndex = 539
        'AutoStartCheck
        Me.AutoStartCheck.EditValue = True
        Me.AutoStartCheck.Location = New System.Drawing.Point(15, 51)
        Me.AutoStartCheck.Name = "AutoStartCheck"
        Me.AutoStartCheck.Properties.Caption = "Info Autisti"
        Me.AutoStartCheck.Size = New System.Drawing.Size(83, 19)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = CallerVerifier.GetString2(-1143707921)
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.AutoStartCheck.SuperTip = SuperToolTip5
        Me.AutoStartCheck.TabIndex = 538
        'OptionsGroup
        Me.OptionsGroup.Controls.Add(Me.PortEdit)
        Me.OptionsGroup.Controls.Add(Me.TimeoutLabel)
        Me.OptionsGroup.Controls.Add(Me.GeneralOptionsCombo)
        Me.OptionsGroup.Controls.Add(Me.CategoryLabel)
        Me.OptionsGroup.Controls.Add(Me.GeneralLabel)
        Me.OptionsGroup.Controls.Add(Me.FilterCombo)
        Me.OptionsGroup.Controls.Add(Me.CategoryCombo)
        Me.OptionsGroup.Controls.Add(Me.ResetLabel)
        Me.OptionsGroup.Controls.Add(Me.ResetButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(6, 79)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(331, 156)
        Me.OptionsGroup.TabIndex = 537
        Me.OptionsGroup.Text = "Info Autisti"
        'PortEdit
        Me.PortEdit.EditValue = "0"
        Me.PortEdit.Location = New System.Drawing.Point(291, 26)
        Me.PortEdit.Name = "PortEdit"
        Me.PortEdit.Properties.MaxLength = 2
        Me.PortEdit.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = CallerVerifier.GetString2(-1143708058)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.PortEdit.SuperTip = SuperToolTip6
        Me.PortEdit.TabIndex = 114
        'TimeoutLabel
        Me.TimeoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TimeoutLabel.Location = New System.Drawing.Point(189, 29)
        Me.TimeoutLabel.Name = "TimeoutLabel"
        Me.TimeoutLabel.Size = New System.Drawing.Size(85, 13)
        Me.TimeoutLabel.TabIndex = 115
        Me.TimeoutLabel.Text = "Location su Sigla"
        'GeneralOptionsCombo
        Me.GeneralOptionsCombo.Location = New System.Drawing.Point(15, 47)
        Me.GeneralOptionsCombo.Name = "GeneralOptionsCombo"
        Me.GeneralOptionsCombo.Properties.AllowMultiSelect = True
        Me.GeneralOptionsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GeneralOptionsCombo.Properties.DropDownRows = 14
        Me.GeneralOptionsCombo.Properties.SelectAllItemCaption = "Tutti"
        Me.GeneralOptionsCombo.Size = New System.Drawing.Size(302, 20)
        Me.GeneralOptionsCombo.TabIndex = 98
        'CategoryLabel
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CategoryLabel.Location = New System.Drawing.Point(15, 110)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(119, 13)
        Me.CategoryLabel.TabIndex = 104
        Me.CategoryLabel.Text = "Hubs di appartenenza"
        'GeneralLabel
        Me.GeneralLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GeneralLabel.Location = New System.Drawing.Point(15, 29)
        Me.GeneralLabel.Name = "GeneralLabel"
        Me.GeneralLabel.Size = New System.Drawing.Size(115, 13)
        Me.GeneralLabel.TabIndex = 99
        Me.GeneralLabel.Text = "Classificazione Autista"
        'FilterCombo
        Me.FilterCombo.Location = New System.Drawing.Point(15, 85)
        Me.FilterCombo.Name = "FilterCombo"
        Me.FilterCombo.Properties.AllowMultiSelect = True
        Me.FilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterCombo.Properties.DropDownRows = 9
        Me.FilterCombo.Properties.SelectAllItemCaption = "Tutti"
        Me.FilterCombo.Size = New System.Drawing.Size(275, 20)
        Me.FilterCombo.TabIndex = 100
        'CategoryCombo
        Me.CategoryCombo.Location = New System.Drawing.Point(15, 126)
        Me.CategoryCombo.Name = "CategoryCombo"
        Me.CategoryCombo.Properties.AllowMultiSelect = True
        Me.CategoryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryCombo.Properties.DropDownRows = 14
        Me.CategoryCombo.Properties.SelectAllItemCaption = "Tutti"
        Me.CategoryCombo.Size = New System.Drawing.Size(302, 20)
        Me.CategoryCombo.TabIndex = 103
        'ResetLabel
        Me.ResetLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ResetLabel.Location = New System.Drawing.Point(15, 69)
        Me.ResetLabel.Name = "ResetLabel"
        Me.ResetLabel.Size = New System.Drawing.Size(39, 13)
        Me.ResetLabel.TabIndex = 101
        Me.ResetLabel.Text = "Tipologia"
        'ResetButton
        Me.ResetButton.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(292, 85)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(26, 20)
        Me.ResetButton.TabIndex = 102
        Me.ResetButton.TabStop = False
        Me.ResetButton.ToolTip = "Aggiorna lista autisti"
        'AdvancedCheck
        Me.AdvancedCheck.EditValue = True
        Me.AdvancedCheck.Location = New System.Drawing.Point(426, 54)
        Me.AdvancedCheck.Name = "AdvancedCheck"
        Me.AdvancedCheck.Properties.Caption = CallerVerifier.GetString2(-1144024232)
        Me.AdvancedCheck.Size = New System.Drawing.Size(83, 19)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1143707831)
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.AdvancedCheck.SuperTip = SuperToolTip7
        Me.AdvancedCheck.TabIndex = 536
        'AdvancedGroup
        Me.AdvancedGroup.Controls.Add(Me.TimeoutEditLabel)
        Me.AdvancedGroup.Controls.Add(Me.TypeCombo)
        Me.AdvancedGroup.Controls.Add(Me.TimeoutEdit)
        Me.AdvancedGroup.Controls.Add(Me.ServerHintLabel)
        Me.AdvancedGroup.Controls.Add(Me.LevelCombo)
        Me.AdvancedGroup.Controls.Add(Me.RefreshLabel)
        Me.AdvancedGroup.Controls.Add(Me.RefreshButton)
        Me.AdvancedGroup.Controls.Add(Me.ModeCombo)
        Me.AdvancedGroup.Controls.Add(Me.LevelLabel)
        Me.AdvancedGroup.Location = New System.Drawing.Point(415, 79)
        Me.AdvancedGroup.Name = "AdvancedGroup"
        Me.AdvancedGroup.Size = New System.Drawing.Size(340, 156)
        Me.AdvancedGroup.TabIndex = 116
        Me.AdvancedGroup.Text = CallerVerifier.GetString2(-1144024232)
        'TimeoutEditLabel
        Me.TimeoutEditLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TimeoutEditLabel.Location = New System.Drawing.Point(174, 27)
        Me.TimeoutEditLabel.Name = "TimeoutEditLabel"
        Me.TimeoutEditLabel.Size = New System.Drawing.Size(109, 13)
        Me.TimeoutEditLabel.TabIndex = 117
        Me.TimeoutEditLabel.Text = CallerVerifier.GetString2(-1143707398)
        'TypeCombo
        Me.TypeCombo.Location = New System.Drawing.Point(13, 46)
        Me.TypeCombo.Name = "TypeCombo"
        Me.TypeCombo.Properties.AllowMultiSelect = True
        Me.TypeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeCombo.Properties.DropDownRows = 14
        Me.TypeCombo.Properties.SelectAllItemCaption = "Tutti"
        Me.TypeCombo.Size = New System.Drawing.Size(302, 20)
        Me.TypeCombo.TabIndex = 105
        'TimeoutEdit
        Me.TimeoutEdit.EditValue = "0"
        Me.TimeoutEdit.Location = New System.Drawing.Point(289, 24)
        Me.TimeoutEdit.Name = "TimeoutEdit"
        Me.TimeoutEdit.Properties.MaxLength = 2
        Me.TimeoutEdit.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1143707484)
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.TimeoutEdit.SuperTip = SuperToolTip8
        Me.TimeoutEdit.TabIndex = 116
        'ServerHintLabel
        Me.ServerHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ServerHintLabel.Location = New System.Drawing.Point(13, 28)
        Me.ServerHintLabel.Name = "ServerHintLabel"
        Me.ServerHintLabel.Size = New System.Drawing.Size(102, 13)
        Me.ServerHintLabel.TabIndex = 106
        Me.ServerHintLabel.Text = CallerVerifier.GetString2(-1144147769)
        'LevelCombo
        Me.LevelCombo.Location = New System.Drawing.Point(13, 84)
        Me.LevelCombo.Name = "LevelCombo"
        Me.LevelCombo.Properties.AllowMultiSelect = True
        Me.LevelCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LevelCombo.Properties.DropDownRows = 9
        Me.LevelCombo.Properties.SelectAllItemCaption = "Tutti"
        Me.LevelCombo.Size = New System.Drawing.Size(275, 20)
        Me.LevelCombo.TabIndex = 107
        'RefreshLabel
        Me.RefreshLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RefreshLabel.Location = New System.Drawing.Point(13, 68)
        Me.RefreshLabel.Name = "RefreshLabel"
        Me.RefreshLabel.Size = New System.Drawing.Size(63, 13)
        Me.RefreshLabel.TabIndex = 108
        Me.RefreshLabel.Text = CallerVerifier.GetString2(-1144152407)
        'RefreshButton
        Me.RefreshButton.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(289, 84)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(26, 20)
        Me.RefreshButton.TabIndex = 109
        Me.RefreshButton.TabStop = False
        Me.RefreshButton.ToolTip = "Aggiorna lista autisti"
        'ModeCombo
        Me.ModeCombo.Location = New System.Drawing.Point(13, 125)
        Me.ModeCombo.Name = "ModeCombo"
        Me.ModeCombo.Properties.AllowMultiSelect = True
        Me.ModeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeCombo.Properties.DropDownRows = 14
        Me.ModeCombo.Properties.SelectAllItemCaption = "Tutti"
        Me.ModeCombo.Size = New System.Drawing.Size(302, 20)
        Me.ModeCombo.TabIndex = 110
        'LevelLabel
        Me.LevelLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LevelLabel.Location = New System.Drawing.Point(13, 109)
        Me.LevelLabel.Name = "LevelLabel"
        Me.LevelLabel.Size = New System.Drawing.Size(116, 13)
        Me.LevelLabel.TabIndex = 111
        Me.LevelLabel.Text = CallerVerifier.GetString2(-1143359409)
        'PortLabel
        Me.PortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PortLabel.Location = New System.Drawing.Point(110, 27)
        Me.PortLabel.Name = "PortLabel"
        Me.PortLabel.Size = New System.Drawing.Size(128, 13)
        Me.PortLabel.TabIndex = 113
        Me.PortLabel.Text = CallerVerifier.GetString2(-1143707204)
        'SavePathEdit
        Me.SavePathEdit.EditValue = CallerVerifier.GetString2(-1144074046)
        Me.SavePathEdit.Location = New System.Drawing.Point(244, 24)
        Me.SavePathEdit.Name = "SavePathEdit"
        Me.SavePathEdit.Properties.MaxLength = 1
        Me.SavePathEdit.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = CallerVerifier.GetString2(-1143719785)
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.SavePathEdit.SuperTip = SuperToolTip9
        Me.SavePathEdit.TabIndex = 112
        'StatusLabel
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(288, 53)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(28, 13)
        Me.StatusLabel.TabIndex = 97
        Me.StatusLabel.Text = CallerVerifier.GetString2(-1144058909)
        'EndDateLabel
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(288, 27)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.EndDateLabel.TabIndex = 94
        Me.EndDateLabel.Text = CallerVerifier.GetString2(-1144058935)
        'StartDateEdit
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(320, 50)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 2
        'EndDateEdit
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(320, 24)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 1
        'UsersGroup
        Me.UsersGroup.Controls.Add(Me.SaveButton)
        Me.UsersGroup.Controls.Add(Me.UserNameEdit)
        Me.UsersGroup.Controls.Add(Me.UserNameLabel)
        Me.UsersGroup.Controls.Add(Me.BrowseButton)
        Me.UsersGroup.Controls.Add(Me.PathEdit)
        Me.UsersGroup.Controls.Add(Me.PathLabel)
        Me.UsersGroup.Location = New System.Drawing.Point(5, 289)
        Me.UsersGroup.Name = "UsersGroup"
        Me.UsersGroup.Size = New System.Drawing.Size(388, 117)
        Me.UsersGroup.TabIndex = 527
        Me.UsersGroup.Text = "Utenti Collegati all'Anagrafica"
        'SaveButton
        Me.SaveButton.Location = New System.Drawing.Point(354, 89)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(22, 20)
        Me.SaveButton.TabIndex = 140
        Me.SaveButton.Text = "..."
        Me.SaveButton.ToolTip = "Aggiungi Operatore"
        'UserNameEdit
        Me.UserNameEdit.Location = New System.Drawing.Point(14, 89)
        Me.UserNameEdit.Name = "UserNameEdit"
        Me.UserNameEdit.Size = New System.Drawing.Size(340, 20)
        Me.UserNameEdit.TabIndex = 139
        'UserNameLabel
        Me.UserNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.UserNameLabel.Location = New System.Drawing.Point(14, 70)
        Me.UserNameLabel.Name = "UserNameLabel"
        Me.UserNameLabel.Size = New System.Drawing.Size(206, 13)
        Me.UserNameLabel.TabIndex = 138
        Me.UserNameLabel.Text = "N. Autisti censiti con il cod. fisc. dell'Isp. :"
        'BrowseButton
        Me.BrowseButton.Location = New System.Drawing.Point(354, 47)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(22, 20)
        Me.BrowseButton.TabIndex = 137
        Me.BrowseButton.Text = "..."
        Me.BrowseButton.ToolTip = "Aggiungi Operatore"
        'PathEdit
        Me.PathEdit.Location = New System.Drawing.Point(14, 47)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Size = New System.Drawing.Size(340, 20)
        Me.PathEdit.TabIndex = 136
        'PathLabel
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(14, 28)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(235, 13)
        Me.PathLabel.TabIndex = 135
        Me.PathLabel.Text = "Codice Fiscale Ispettore"
        'RowCountLabel
        Me.RowCountLabel.Location = New System.Drawing.Point(372, 637)
        Me.RowCountLabel.Name = "RowCountLabel"
        Me.RowCountLabel.Size = New System.Drawing.Size(36, 13)
        Me.RowCountLabel.TabIndex = 116
        Me.RowCountLabel.Text = "Righe 0 di 0"
        'ImportProgress
        Me.ImportProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportProgress.Location = New System.Drawing.Point(5, 656)
        Me.ImportProgress.Name = "ImportProgress"
        Me.ImportProgress.Properties.ShowTitle = True
        Me.ImportProgress.Properties.Step = 1
        Me.ImportProgress.Size = New System.Drawing.Size(788, 31)
        Me.ImportProgress.TabIndex = 115
        'StartButton
        Me.StartButton.Image = CType(ImageResources.GetBitmap090(), System.Drawing.Image)
        Me.StartButton.Location = New System.Drawing.Point(15, 412)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(99, 31)
        Me.StartButton.TabIndex = 531
        Me.StartButton.Text = "Reset"
        Me.StartButton.Visible = False
        'StopButton
        Me.StopButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StopButton.Appearance.Options.UseFont = True
        Me.StopButton.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.StopButton.Location = New System.Drawing.Point(629, 378)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(160, 31)
        Me.StopButton.TabIndex = 530
        Me.StopButton.Text = CallerVerifier.GetString2(-1143706658)
        'FilterGroup
        Me.FilterGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGroup.Controls.Add(Me.MainTabs)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 449)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(793, 182)
        Me.FilterGroup.TabIndex = 532
        Me.FilterGroup.Text = "Note dell'Utente"
        'MainTabs
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(2, 21)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.PagesTab
        Me.MainTabs.Size = New System.Drawing.Size(789, 159)
        Me.MainTabs.TabIndex = 0
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PagesTab})
        'PagesTab
        Me.PagesTab.Controls.Add(Me.NotesMemo)
        Me.PagesTab.Name = "PagesTab"
        Me.PagesTab.Size = New System.Drawing.Size(783, 131)
        Me.PagesTab.Text = "ANNOTAZIONI/AVVISI GENERICI"
        'NotesMemo
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(0, 0)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Properties.ReadOnly = True
        Me.NotesMemo.Size = New System.Drawing.Size(783, 131)
        Me.NotesMemo.TabIndex = 515
        'EnableCheck
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(415, 379)
        Me.EnableCheck.Name = "EnableCheck"
        Me.EnableCheck.Properties.Caption = "Mostra Avvisi Interni"
        Me.EnableCheck.Size = New System.Drawing.Size(118, 19)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = CallerVerifier.GetString2(-1143705911)
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.EnableCheck.SuperTip = SuperToolTip10
        Me.EnableCheck.TabIndex = 535
        'HostLabel
        Me.HostLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HostLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HostLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HostLabel.Location = New System.Drawing.Point(46, 2)
        Me.HostLabel.Name = "HostLabel"
        Me.HostLabel.Size = New System.Drawing.Size(660, 13)
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = resources.GetString(CallerVerifier.GetString2(-1144004332))
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.HostLabel.SuperTip = SuperToolTip11
        Me.HostLabel.TabIndex = 536
        Me.HostLabel.Text = "Attenzione"
        'AccountLabel
        Me.AccountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AccountLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AccountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.AccountLabel.Location = New System.Drawing.Point(46, 21)
        Me.AccountLabel.Name = "AccountLabel"
        Me.AccountLabel.Size = New System.Drawing.Size(660, 13)
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144102597)
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        Me.AccountLabel.SuperTip = SuperToolTip12
        Me.AccountLabel.TabIndex = 537
        Me.AccountLabel.Text = "Attenzione"
        'CloseButton
        Me.CloseButton.Image = CType(ImageResources.GetBitmap99(), System.Drawing.Image)
        Me.CloseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.CloseButton.Location = New System.Drawing.Point(629, 412)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(160, 31)
        Me.CloseButton.TabIndex = 539
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = "Avvisi"
        'ReportFilterForm4
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 695)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.AccountLabel)
        Me.Controls.Add(Me.HostLabel)
        Me.Controls.Add(Me.EnableCheck)
        Me.Controls.Add(Me.RowCountLabel)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.ImportProgress)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.StopButton)
        Me.Controls.Add(Me.UsersGroup)
        Me.Controls.Add(Me.GeneralGroup)
        Me.Name = "ReportFilterForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Migrazione Autisti"
        CType(Me.GeneralGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GeneralGroup.ResumeLayout(False)
        Me.GeneralGroup.PerformLayout()
        CType(Me.AccountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RetryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DelayEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThresholdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoStartCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.PortEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GeneralOptionsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvancedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvancedGroup.ResumeLayout(False)
        Me.AdvancedGroup.PerformLayout()
        CType(Me.TypeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeoutEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LevelCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SavePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UsersGroup.ResumeLayout(False)
        Me.UsersGroup.PerformLayout()
        CType(Me.UserNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.PagesTab.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The controls the other pieces' code uses that no piece creates, in one scrolling panel.
        Dim layout As New System.Windows.Forms.FlowLayoutPanel() With {.Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 120, .AutoScroll = True}
        Me.OptionsPanel = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cbup_06 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.CompanyCodesEdit = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RichTextEdit12 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelInfo12 = New DevExpress.XtraEditors.LabelControl()
        Me.cbCode_06 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.OptionsPanel, Me.LabelControl2, Me.cbup_06, Me.TextEdit1, Me.CompanyCodesEdit, Me.RichTextEdit12,
            Me.LabelInfo12, Me.cbCode_06})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
