Partial NotInheritable Class ReportFilterForm9
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupPanel01 = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck58 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck57 = New DevExpress.XtraEditors.CheckEdit()
        Me.InfoLabel55 = New Label()
        Me.OptionCheck51 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupPanel52 = New DevExpress.XtraEditors.GroupControl()
        Me.TextField48 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel47 = New DevExpress.XtraEditors.LabelControl()
        Me.ChoiceList03 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CaptionLabel26 = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel02 = New DevExpress.XtraEditors.LabelControl()
        Me.ChoiceList18 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ChoiceList27 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CaptionLabel17 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionCheck53 = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupPanel54 = New DevExpress.XtraEditors.GroupControl()
        Me.CaptionLabel45 = New DevExpress.XtraEditors.LabelControl()
        Me.ChoiceList29 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TextField46 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel28 = New DevExpress.XtraEditors.LabelControl()
        Me.ChoiceList32 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CaptionLabel31 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me.ChoiceList34 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CaptionLabel33 = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel49 = New DevExpress.XtraEditors.LabelControl()
        Me.TextField44 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoLabel04 = New Label()
        Me.InfoLabel05 = New Label()
        Me.DateField06 = New DevExpress.XtraEditors.DateEdit()
        Me.DateField07 = New DevExpress.XtraEditors.DateEdit()
        Me.GroupPanel08 = New DevExpress.XtraEditors.GroupControl()
        Me.ActionButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextField24 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel25 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton09 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextField10 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel11 = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel12 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar13 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ActionButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupPanel19 = New DevExpress.XtraEditors.GroupControl()
        Me.TabHost20 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabSection21 = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesField22 = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupPanel35 = New DevExpress.XtraEditors.GroupControl()
        Me.ActionButton36 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextField37 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel38 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton39 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextField40 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel41 = New DevExpress.XtraEditors.LabelControl()
        Me.OptionCheck42 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck43 = New DevExpress.XtraEditors.CheckEdit()
        Me.CaptionLabel50 = New DevExpress.XtraEditors.LabelControl()
        Me.ActionButton56 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton59 = New DevExpress.XtraEditors.SimpleButton()
        CType((Me.GroupPanel01), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel01.SuspendLayout()
        CType((Me.OptionCheck58.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.OptionCheck57.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.OptionCheck51.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.GroupPanel52), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel52.SuspendLayout()
        CType((Me.TextField48.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.ChoiceList03.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.ChoiceList18.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.ChoiceList27.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.OptionCheck53.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.GroupPanel54), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel54.SuspendLayout()
        CType((Me.ChoiceList29.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.TextField46.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.ChoiceList32.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.ChoiceList34.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.TextField44.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.DateField06.Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.DateField06.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.DateField07.Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.DateField07.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.GroupPanel08), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel08.SuspendLayout()
        CType((Me.TextField24.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.TextField10.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.ProgressBar13.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.GroupPanel19), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel19.SuspendLayout()
        CType((Me.TabHost20), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHost20.SuspendLayout()
        Me.TabSection21.SuspendLayout()
        CType((Me.NotesField22.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.GroupPanel35), System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel35.SuspendLayout()
        CType((Me.TextField37.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.TextField40.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.OptionCheck42.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((Me.OptionCheck43.Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        Me.GroupPanel01.Controls.Add(Me.OptionCheck58)
        Me.GroupPanel01.Controls.Add(Me.OptionCheck57)
        Me.GroupPanel01.Controls.Add(Me.InfoLabel55)
        Me.GroupPanel01.Controls.Add(Me.OptionCheck51)
        Me.GroupPanel01.Controls.Add(Me.GroupPanel52)
        Me.GroupPanel01.Controls.Add(Me.OptionCheck53)
        Me.GroupPanel01.Controls.Add(Me.GroupPanel54)
        Me.GroupPanel01.Controls.Add(Me.CaptionLabel49)
        Me.GroupPanel01.Controls.Add(Me.TextField44)
        Me.GroupPanel01.Controls.Add(Me.InfoLabel04)
        Me.GroupPanel01.Controls.Add(Me.InfoLabel05)
        Me.GroupPanel01.Controls.Add(Me.DateField06)
        Me.GroupPanel01.Controls.Add(Me.DateField07)
        Me.GroupPanel01.Location = New Point(3, 33)
        Me.GroupPanel01.Name = CallerVerifier.GetString2(-1144102805)
        Me.GroupPanel01.Size = New Size(786, 250)
        Me.GroupPanel01.TabIndex = 1
        Me.GroupPanel01.Text = CallerVerifier.GetString2(-1144204401)
        Me.OptionCheck58.EditValue = True
        Me.OptionCheck58.Location = New Point(106, 51)
        Me.OptionCheck58.Name = CallerVerifier.GetString2(-1144004162)
        Me.OptionCheck58.Properties.Caption = CallerVerifier.GetString2(-1143728411)
        Me.OptionCheck58.Size = New Size(156, 20)
        ToolTipTitleItem25.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = CallerVerifier.GetString2(-1143728466)
        SuperToolTip13.Items.Add(ToolTipTitleItem25)
        SuperToolTip13.Items.Add(ToolTipItem25)
        Me.OptionCheck58.SuperTip = SuperToolTip13
        Me.OptionCheck58.TabIndex = 541
        Me.OptionCheck57.Location = New Point(426, 24)
        Me.OptionCheck57.Name = CallerVerifier.GetString2(-1143728250)
        Me.OptionCheck57.Properties.Caption = CallerVerifier.GetString2(-1143728274)
        Me.OptionCheck57.Size = New Size(124, 20)
        ToolTipTitleItem26.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = CallerVerifier.GetString2(-1143728313)
        SuperToolTip14.Items.Add(ToolTipTitleItem26)
        SuperToolTip14.Items.Add(ToolTipItem26)
        Me.OptionCheck57.SuperTip = SuperToolTip14
        Me.OptionCheck57.TabIndex = 540
        Me.InfoLabel55.AutoSize = True
        Me.InfoLabel55.ForeColor = Color.Red
        Me.InfoLabel55.Location = New Point(249, 27)
        Me.InfoLabel55.Name = CallerVerifier.GetString2(-1143708411)
        Me.InfoLabel55.Size = New Size(13, 13)
        Me.InfoLabel55.TabIndex = 539
        Me.InfoLabel55.Text = CallerVerifier.GetString2(-1144101506)
        Me.OptionCheck51.EditValue = True
        Me.OptionCheck51.Location = New Point(15, 51)
        Me.OptionCheck51.Name = CallerVerifier.GetString2(-1144500698)
        Me.OptionCheck51.Properties.Caption = CallerVerifier.GetString2(-1144023861)
        Me.OptionCheck51.Size = New Size(83, 20)
        ToolTipTitleItem27.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = CallerVerifier.GetString2(-1143707921)
        SuperToolTip15.Items.Add(ToolTipTitleItem27)
        SuperToolTip15.Items.Add(ToolTipItem27)
        Me.OptionCheck51.SuperTip = SuperToolTip15
        Me.OptionCheck51.TabIndex = 538
        Me.GroupPanel52.Controls.Add(Me.TextField48)
        Me.GroupPanel52.Controls.Add(Me.CaptionLabel47)
        Me.GroupPanel52.Controls.Add(Me.ChoiceList03)
        Me.GroupPanel52.Controls.Add(Me.CaptionLabel26)
        Me.GroupPanel52.Controls.Add(Me.CaptionLabel02)
        Me.GroupPanel52.Controls.Add(Me.ChoiceList18)
        Me.GroupPanel52.Controls.Add(Me.ChoiceList27)
        Me.GroupPanel52.Controls.Add(Me.CaptionLabel17)
        Me.GroupPanel52.Controls.Add(Me.ActionButton16)
        Me.GroupPanel52.Location = New Point(6, 79)
        Me.GroupPanel52.Name = CallerVerifier.GetString2(-1143707978)
        Me.GroupPanel52.Size = New Size(331, 156)
        Me.GroupPanel52.TabIndex = 537
        Me.GroupPanel52.Text = CallerVerifier.GetString2(-1144023861)
        Me.TextField48.EditValue = CallerVerifier.GetString2(-1143708006)
        Me.TextField48.Location = New Point(291, 26)
        Me.TextField48.Name = CallerVerifier.GetString2(-1143708015)
        Me.TextField48.Properties.MaxLength = 2
        Me.TextField48.Size = New Size(26, 20)
        ToolTipTitleItem28.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = CallerVerifier.GetString2(-1143708058)
        SuperToolTip16.Items.Add(ToolTipTitleItem28)
        SuperToolTip16.Items.Add(ToolTipItem28)
        Me.TextField48.SuperTip = SuperToolTip16
        Me.TextField48.TabIndex = 114
        Me.CaptionLabel47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel47.Location = New Point(189, 29)
        Me.CaptionLabel47.Name = CallerVerifier.GetString2(-1144102857)
        Me.CaptionLabel47.Size = New Size(85, 13)
        Me.CaptionLabel47.TabIndex = 115
        Me.CaptionLabel47.Text = CallerVerifier.GetString2(-1143707765)
        Me.ChoiceList03.Location = New Point(15, 47)
        Me.ChoiceList03.Name = CallerVerifier.GetString2(-1144842296)
        Me.ChoiceList03.Properties.AllowMultiSelect = True
        Me.ChoiceList03.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceList03.Properties.DropDownRows = 14
        Me.ChoiceList03.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ChoiceList03.Size = New Size(302, 20)
        Me.ChoiceList03.TabIndex = 98
        Me.CaptionLabel26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel26.Location = New Point(15, 110)
        Me.CaptionLabel26.Name = CallerVerifier.GetString2(-1143707794)
        Me.CaptionLabel26.Size = New Size(119, 13)
        Me.CaptionLabel26.TabIndex = 104
        Me.CaptionLabel26.Text = CallerVerifier.GetString2(-1143360576)
        Me.CaptionLabel02.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel02.Location = New Point(15, 29)
        Me.CaptionLabel02.Name = CallerVerifier.GetString2(-1144272432)
        Me.CaptionLabel02.Size = New Size(115, 13)
        Me.CaptionLabel02.TabIndex = 99
        Me.CaptionLabel02.Text = CallerVerifier.GetString2(-1144842721)
        Me.ChoiceList18.Location = New Point(15, 85)
        Me.ChoiceList18.Name = CallerVerifier.GetString2(-1144368560)
        Me.ChoiceList18.Properties.AllowMultiSelect = True
        Me.ChoiceList18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceList18.Properties.DropDownRows = 9
        Me.ChoiceList18.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ChoiceList18.Size = New Size(275, 20)
        Me.ChoiceList18.TabIndex = 100
        Me.ChoiceList27.Location = New Point(15, 126)
        Me.ChoiceList27.Name = CallerVerifier.GetString2(-1143707778)
        Me.ChoiceList27.Properties.AllowMultiSelect = True
        Me.ChoiceList27.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceList27.Properties.DropDownRows = 14
        Me.ChoiceList27.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ChoiceList27.Size = New Size(302, 20)
        Me.ChoiceList27.TabIndex = 103
        Me.CaptionLabel17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel17.Location = New Point(15, 69)
        Me.CaptionLabel17.Name = CallerVerifier.GetString2(-1144152354)
        Me.CaptionLabel17.Size = New Size(39, 13)
        Me.CaptionLabel17.TabIndex = 101
        Me.CaptionLabel17.Text = CallerVerifier.GetString2(-1144368563)
        Me.ActionButton16.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ActionButton16.Location = New Point(292, 85)
        Me.ActionButton16.Name = CallerVerifier.GetString2(-1144060421)
        Me.ActionButton16.Size = New Size(26, 20)
        Me.ActionButton16.TabIndex = 102
        Me.ActionButton16.TabStop = False
        Me.ActionButton16.ToolTip = CallerVerifier.GetString2(-1144216696)
        Me.OptionCheck53.EditValue = True
        Me.OptionCheck53.Location = New Point(426, 54)
        Me.OptionCheck53.Name = CallerVerifier.GetString2(-1144500656)
        Me.OptionCheck53.Properties.Caption = CallerVerifier.GetString2(-1144024232)
        Me.OptionCheck53.Size = New Size(83, 20)
        ToolTipTitleItem29.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = CallerVerifier.GetString2(-1143707831)
        SuperToolTip17.Items.Add(ToolTipTitleItem29)
        SuperToolTip17.Items.Add(ToolTipItem29)
        Me.OptionCheck53.SuperTip = SuperToolTip17
        Me.OptionCheck53.TabIndex = 536
        Me.GroupPanel54.Controls.Add(Me.CaptionLabel45)
        Me.GroupPanel54.Controls.Add(Me.ChoiceList29)
        Me.GroupPanel54.Controls.Add(Me.TextField46)
        Me.GroupPanel54.Controls.Add(Me.CaptionLabel28)
        Me.GroupPanel54.Controls.Add(Me.ChoiceList32)
        Me.GroupPanel54.Controls.Add(Me.CaptionLabel31)
        Me.GroupPanel54.Controls.Add(Me.ActionButton30)
        Me.GroupPanel54.Controls.Add(Me.ChoiceList34)
        Me.GroupPanel54.Controls.Add(Me.CaptionLabel33)
        Me.GroupPanel54.Location = New Point(415, 79)
        Me.GroupPanel54.Name = CallerVerifier.GetString2(-1143707884)
        Me.GroupPanel54.Size = New Size(340, 156)
        Me.GroupPanel54.TabIndex = 116
        Me.GroupPanel54.Text = CallerVerifier.GetString2(-1144024232)
        Me.CaptionLabel45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel45.Location = New Point(174, 27)
        Me.CaptionLabel45.Name = CallerVerifier.GetString2(-1144058806)
        Me.CaptionLabel45.Size = New Size(109, 13)
        Me.CaptionLabel45.TabIndex = 117
        Me.CaptionLabel45.Text = CallerVerifier.GetString2(-1143707398)
        Me.ChoiceList29.Location = New Point(13, 46)
        Me.ChoiceList29.Name = CallerVerifier.GetString2(-1144147780)
        Me.ChoiceList29.Properties.AllowMultiSelect = True
        Me.ChoiceList29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceList29.Properties.DropDownRows = 14
        Me.ChoiceList29.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ChoiceList29.Size = New Size(302, 20)
        Me.ChoiceList29.TabIndex = 105
        Me.TextField46.EditValue = CallerVerifier.GetString2(-1144033957)
        Me.TextField46.Location = New Point(289, 24)
        Me.TextField46.Name = CallerVerifier.GetString2(-1143707435)
        Me.TextField46.Properties.MaxLength = 2
        Me.TextField46.Size = New Size(26, 20)
        ToolTipTitleItem30.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = CallerVerifier.GetString2(-1143707484)
        SuperToolTip18.Items.Add(ToolTipTitleItem30)
        SuperToolTip18.Items.Add(ToolTipItem30)
        Me.TextField46.SuperTip = SuperToolTip18
        Me.TextField46.TabIndex = 116
        Me.CaptionLabel28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel28.Location = New Point(13, 28)
        Me.CaptionLabel28.Name = CallerVerifier.GetString2(-1144147728)
        Me.CaptionLabel28.Size = New Size(102, 13)
        Me.CaptionLabel28.TabIndex = 106
        Me.CaptionLabel28.Text = CallerVerifier.GetString2(-1144147769)
        Me.ChoiceList32.Location = New Point(13, 84)
        Me.ChoiceList32.Name = CallerVerifier.GetString2(-1144497345)
        Me.ChoiceList32.Properties.AllowMultiSelect = True
        Me.ChoiceList32.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceList32.Properties.DropDownRows = 9
        Me.ChoiceList32.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ChoiceList32.Size = New Size(275, 20)
        Me.ChoiceList32.TabIndex = 107
        Me.CaptionLabel31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel31.Location = New Point(13, 68)
        Me.CaptionLabel31.Name = CallerVerifier.GetString2(-1143707199)
        Me.CaptionLabel31.Size = New Size(63, 13)
        Me.CaptionLabel31.TabIndex = 108
        Me.CaptionLabel31.Text = CallerVerifier.GetString2(-1144152407)
        Me.ActionButton30.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ActionButton30.Location = New Point(289, 84)
        Me.ActionButton30.Name = CallerVerifier.GetString2(-1144061177)
        Me.ActionButton30.Size = New Size(26, 20)
        Me.ActionButton30.TabIndex = 109
        Me.ActionButton30.TabStop = False
        Me.ActionButton30.ToolTip = CallerVerifier.GetString2(-1144216696)
        Me.ChoiceList34.Location = New Point(13, 125)
        Me.ChoiceList34.Name = CallerVerifier.GetString2(-1143707181)
        Me.ChoiceList34.Properties.AllowMultiSelect = True
        Me.ChoiceList34.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChoiceList34.Properties.DropDownRows = 14
        Me.ChoiceList34.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ChoiceList34.Size = New Size(302, 20)
        Me.ChoiceList34.TabIndex = 110
        Me.CaptionLabel33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel33.Location = New Point(13, 109)
        Me.CaptionLabel33.Name = CallerVerifier.GetString2(-1143707219)
        Me.CaptionLabel33.Size = New Size(116, 13)
        Me.CaptionLabel33.TabIndex = 111
        Me.CaptionLabel33.Text = CallerVerifier.GetString2(-1143359409)
        Me.CaptionLabel49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel49.Location = New Point(83, 27)
        Me.CaptionLabel49.Name = CallerVerifier.GetString2(-1144102443)
        Me.CaptionLabel49.Size = New Size(128, 13)
        Me.CaptionLabel49.TabIndex = 113
        Me.CaptionLabel49.Text = CallerVerifier.GetString2(-1143707204)
        Me.TextField44.EditValue = CallerVerifier.GetString2(-1144118488)
        Me.TextField44.Location = New Point(217, 24)
        Me.TextField44.Name = CallerVerifier.GetString2(-1143707291)
        Me.TextField44.Properties.MaxLength = 1
        Me.TextField44.Size = New Size(26, 20)
        ToolTipTitleItem31.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = CallerVerifier.GetString2(-1143707273)
        SuperToolTip19.Items.Add(ToolTipTitleItem31)
        SuperToolTip19.Items.Add(ToolTipItem31)
        Me.TextField44.SuperTip = SuperToolTip19
        Me.TextField44.TabIndex = 112
        Me.InfoLabel04.AutoSize = True
        Me.InfoLabel04.Location = New Point(288, 53)
        Me.InfoLabel04.Name = CallerVerifier.GetString2(-1144059376)
        Me.InfoLabel04.Size = New Size(28, 13)
        Me.InfoLabel04.TabIndex = 97
        Me.InfoLabel04.Text = CallerVerifier.GetString2(-1144058909)
        Me.InfoLabel05.AutoSize = True
        Me.InfoLabel05.Location = New Point(288, 27)
        Me.InfoLabel05.Name = CallerVerifier.GetString2(-1144058882)
        Me.InfoLabel05.Size = New Size(26, 13)
        Me.InfoLabel05.TabIndex = 94
        Me.InfoLabel05.Text = CallerVerifier.GetString2(-1144058935)
        Me.DateField06.EditValue = Nothing
        Me.DateField06.Location = New Point(320, 50)
        Me.DateField06.Name = CallerVerifier.GetString2(-1144058940)
        Me.DateField06.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.DateField06.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateField06.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateField06.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DateField06.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateField06.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DateField06.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateField06.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.DateField06.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateField06.Properties.ShowWeekNumbers = True
        Me.DateField06.Size = New Size(85, 20)
        Me.DateField06.TabIndex = 2
        Me.DateField07.EditValue = Nothing
        Me.DateField07.Location = New Point(320, 24)
        Me.DateField07.Name = CallerVerifier.GetString2(-1144058968)
        Me.DateField07.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.DateField07.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateField07.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateField07.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DateField07.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateField07.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.DateField07.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateField07.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.DateField07.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DateField07.Properties.ShowWeekNumbers = True
        Me.DateField07.Size = New Size(85, 20)
        Me.DateField07.TabIndex = 1
        Me.GroupPanel08.Controls.Add(Me.ActionButton59)
        Me.GroupPanel08.Controls.Add(Me.ActionButton23)
        Me.GroupPanel08.Controls.Add(Me.TextField24)
        Me.GroupPanel08.Controls.Add(Me.CaptionLabel25)
        Me.GroupPanel08.Controls.Add(Me.ActionButton09)
        Me.GroupPanel08.Controls.Add(Me.TextField10)
        Me.GroupPanel08.Controls.Add(Me.CaptionLabel11)
        Me.GroupPanel08.Location = New Point(3, 289)
        Me.GroupPanel08.Name = CallerVerifier.GetString2(-1143706966)
        Me.GroupPanel08.Size = New Size(388, 117)
        Me.GroupPanel08.TabIndex = 527
        Me.GroupPanel08.Text = CallerVerifier.GetString2(-1143706959)
        Me.ActionButton23.Location = New Point(354, 89)
        Me.ActionButton23.Name = CallerVerifier.GetString2(-1144060657)
        Me.ActionButton23.Size = New Size(22, 20)
        Me.ActionButton23.TabIndex = 140
        Me.ActionButton23.Text = CallerVerifier.GetString2(-1144056449)
        Me.ActionButton23.ToolTip = CallerVerifier.GetString2(-1143491911)
        Me.TextField24.Location = New Point(14, 89)
        Me.TextField24.Name = CallerVerifier.GetString2(-1143707014)
        Me.TextField24.Size = New Size(340, 20)
        Me.TextField24.TabIndex = 139
        Me.CaptionLabel25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel25.Location = New Point(14, 70)
        Me.CaptionLabel25.Name = CallerVerifier.GetString2(-1144102510)
        Me.CaptionLabel25.Size = New Size(130, 13)
        Me.CaptionLabel25.TabIndex = 138
        Me.CaptionLabel25.Text = CallerVerifier.GetString2(-1143707063)
        Me.ActionButton09.Location = New Point(354, 47)
        Me.ActionButton09.Name = CallerVerifier.GetString2(-1144102403)
        Me.ActionButton09.Size = New Size(22, 20)
        Me.ActionButton09.TabIndex = 137
        Me.ActionButton09.Text = CallerVerifier.GetString2(-1144056449)
        Me.ActionButton09.ToolTip = CallerVerifier.GetString2(-1143491911)
        Me.TextField10.Location = New Point(14, 47)
        Me.TextField10.Name = CallerVerifier.GetString2(-1143707086)
        Me.TextField10.Size = New Size(340, 20)
        Me.TextField10.TabIndex = 136
        Me.CaptionLabel11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel11.Location = New Point(14, 28)
        Me.CaptionLabel11.Name = CallerVerifier.GetString2(-1144232473)
        Me.CaptionLabel11.Size = New Size(187, 13)
        Me.CaptionLabel11.TabIndex = 135
        Me.CaptionLabel11.Text = CallerVerifier.GetString2(-1143707135)
        Me.CaptionLabel12.Location = New Point(458, 635)
        Me.CaptionLabel12.Name = CallerVerifier.GetString2(-1143492033)
        Me.CaptionLabel12.Size = New Size(36, 13)
        Me.CaptionLabel12.TabIndex = 116
        Me.CaptionLabel12.Text = CallerVerifier.GetString2(-1144882611)
        Me.ProgressBar13.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.ProgressBar13.Location = New Point(5, 656)
        Me.ProgressBar13.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar13.Properties.ShowTitle = True
        Me.ProgressBar13.Properties.Step = 1
        Me.ProgressBar13.Size = New Size(952, 31)
        Me.ProgressBar13.TabIndex = 115
        Me.ActionButton14.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.ActionButton14.Location = New Point(15, 412)
        Me.ActionButton14.Name = CallerVerifier.GetString2(-1144102569)
        Me.ActionButton14.Size = New Size(99, 31)
        Me.ActionButton14.TabIndex = 531
        Me.ActionButton14.Text = CallerVerifier.GetString2(-1144149734)
        Me.ActionButton14.Visible = False
        Me.ActionButton15.Appearance.Font = New Font(CallerVerifier.GetString2(-1144102588), 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(161))
        Me.ActionButton15.Appearance.Options.UseFont = True
        Me.ActionButton15.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.ActionButton15.Location = New Point(793, 375)
        Me.ActionButton15.Name = CallerVerifier.GetString2(-1144060566)
        Me.ActionButton15.Size = New Size(160, 31)
        Me.ActionButton15.TabIndex = 530
        Me.ActionButton15.Text = CallerVerifier.GetString2(-1143706658)
        Me.GroupPanel19.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.GroupPanel19.Controls.Add(Me.TabHost20)
        Me.GroupPanel19.Location = New Point(3, 449)
        Me.GroupPanel19.Name = CallerVerifier.GetString2(-1144059326)
        Me.GroupPanel19.Size = New Size(957, 182)
        Me.GroupPanel19.TabIndex = 532
        Me.GroupPanel19.Text = CallerVerifier.GetString2(-1143706741)
        Me.TabHost20.Dock = DockStyle.Fill
        Me.TabHost20.Location = New Point(2, 23)
        Me.TabHost20.Name = CallerVerifier.GetString2(-1143508171)
        Me.TabHost20.SelectedTabPage = Me.TabSection21
        Me.TabHost20.Size = New Size(953, 157)
        Me.TabHost20.TabIndex = 0
        Me.TabHost20.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabSection21})
        Me.TabSection21.Controls.Add(Me.NotesField22)
        Me.TabSection21.Name = CallerVerifier.GetString2(-1143706782)
        Me.TabSection21.Size = New Size(951, 132)
        Me.TabSection21.Text = CallerVerifier.GetString2(-1144504622)
        Me.NotesField22.Dock = DockStyle.Fill
        Me.NotesField22.Location = New Point(0, 0)
        Me.NotesField22.Name = CallerVerifier.GetString2(-1143706764)
        Me.NotesField22.Properties.ReadOnly = True
        Me.NotesField22.Size = New Size(951, 132)
        Me.NotesField22.TabIndex = 515
        Me.GroupPanel35.Controls.Add(Me.ActionButton36)
        Me.GroupPanel35.Controls.Add(Me.TextField37)
        Me.GroupPanel35.Controls.Add(Me.CaptionLabel38)
        Me.GroupPanel35.Controls.Add(Me.ActionButton39)
        Me.GroupPanel35.Controls.Add(Me.TextField40)
        Me.GroupPanel35.Controls.Add(Me.CaptionLabel41)
        Me.GroupPanel35.Location = New Point(401, 289)
        Me.GroupPanel35.Name = CallerVerifier.GetString2(-1143706810)
        Me.GroupPanel35.Size = New Size(388, 118)
        Me.GroupPanel35.TabIndex = 533
        Me.GroupPanel35.Text = CallerVerifier.GetString2(-1143706833)
        Me.ActionButton36.Location = New Point(354, 89)
        Me.ActionButton36.Name = CallerVerifier.GetString2(-1144003853)
        Me.ActionButton36.Size = New Size(22, 20)
        Me.ActionButton36.TabIndex = 140
        Me.ActionButton36.Text = CallerVerifier.GetString2(-1144056449)
        Me.ActionButton36.ToolTip = CallerVerifier.GetString2(-1143491911)
        Me.TextField37.Location = New Point(14, 89)
        Me.TextField37.Name = CallerVerifier.GetString2(-1143706852)
        Me.TextField37.Size = New Size(340, 20)
        Me.TextField37.TabIndex = 139
        Me.CaptionLabel38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel38.Location = New Point(14, 70)
        Me.CaptionLabel38.Name = CallerVerifier.GetString2(-1144058742)
        Me.CaptionLabel38.Size = New Size(154, 13)
        Me.CaptionLabel38.TabIndex = 138
        Me.CaptionLabel38.Text = CallerVerifier.GetString2(-1143706398)
        Me.ActionButton39.Location = New Point(354, 47)
        Me.ActionButton39.Name = CallerVerifier.GetString2(-1144059179)
        Me.ActionButton39.Size = New Size(22, 20)
        Me.ActionButton39.TabIndex = 137
        Me.ActionButton39.Text = CallerVerifier.GetString2(-1144056449)
        Me.ActionButton39.ToolTip = CallerVerifier.GetString2(-1143491911)
        Me.TextField40.Location = New Point(14, 47)
        Me.TextField40.Name = CallerVerifier.GetString2(-1143706461)
        Me.TextField40.Size = New Size(340, 20)
        Me.TextField40.TabIndex = 136
        Me.CaptionLabel41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel41.Location = New Point(14, 28)
        Me.CaptionLabel41.Name = CallerVerifier.GetString2(-1144058969)
        Me.CaptionLabel41.Size = New Size(174, 13)
        Me.CaptionLabel41.TabIndex = 135
        Me.CaptionLabel41.Text = CallerVerifier.GetString2(-1143706447)
        Me.OptionCheck42.Location = New Point(549, 424)
        Me.OptionCheck42.Name = CallerVerifier.GetString2(-1143706550)
        Me.OptionCheck42.Properties.Caption = CallerVerifier.GetString2(-1143706535)
        Me.OptionCheck42.Size = New Size(141, 20)
        ToolTipTitleItem32.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = CallerVerifier.GetString2(-1143706570)
        SuperToolTip20.Items.Add(ToolTipTitleItem32)
        SuperToolTip20.Items.Add(ToolTipItem32)
        Me.OptionCheck42.SuperTip = SuperToolTip20
        Me.OptionCheck42.TabIndex = 534
        Me.OptionCheck43.EditValue = True
        Me.OptionCheck43.Location = New Point(413, 424)
        Me.OptionCheck43.Name = CallerVerifier.GetString2(-1143706365)
        Me.OptionCheck43.Properties.Caption = CallerVerifier.GetString2(-1143706346)
        Me.OptionCheck43.Size = New Size(118, 20)
        ToolTipTitleItem33.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = CallerVerifier.GetString2(-1143705911)
        SuperToolTip21.Items.Add(ToolTipTitleItem33)
        SuperToolTip21.Items.Add(ToolTipItem33)
        Me.OptionCheck43.SuperTip = SuperToolTip21
        Me.OptionCheck43.TabIndex = 535
        Me.CaptionLabel50.Appearance.ForeColor = Color.Red
        Me.CaptionLabel50.Appearance.Options.UseForeColor = True
        Me.CaptionLabel50.Appearance.Options.UseTextOptions = True
        Me.CaptionLabel50.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CaptionLabel50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CaptionLabel50.Location = New Point(30, 3)
        Me.CaptionLabel50.Name = CallerVerifier.GetString2(-1144056505)
        Me.CaptionLabel50.Size = New Size(660, 13)
        ToolTipTitleItem34.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = CallerVerifier.GetString2(-1143705964)
        SuperToolTip22.Items.Add(ToolTipTitleItem34)
        SuperToolTip22.Items.Add(ToolTipItem34)
        Me.CaptionLabel50.SuperTip = SuperToolTip22
        Me.CaptionLabel50.TabIndex = 536
        Me.CaptionLabel50.Text = CallerVerifier.GetString2(-1143705744)
        Me.ActionButton56.ImageOptions.Image = ImageResources.GetBitmap99()
        Me.ActionButton56.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.ActionButton56.Location = New Point(793, 412)
        Me.ActionButton56.Name = CallerVerifier.GetString2(-1144227828)
        Me.ActionButton56.Size = New Size(160, 31)
        Me.ActionButton56.TabIndex = 539
        Me.ActionButton56.TabStop = False
        Me.ActionButton56.Text = CallerVerifier.GetString2(-1143705491)
        Me.ActionButton59.ImageOptions.Image = ImageResources.LoadBitmap087()
        Me.ActionButton59.Location = New Point(217, 26)
        Me.ActionButton59.Name = CallerVerifier.GetString2(-1143727878)
        Me.ActionButton59.Size = New Size(159, 20)
        Me.ActionButton59.TabIndex = 362
        Me.ActionButton59.Text = CallerVerifier.GetString2(-1143727929)
        Me.ActionButton59.ToolTip = CallerVerifier.GetString2(-1143727948)
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(960, 695)
        Controls.Add(Me.ActionButton56)
        Controls.Add(Me.CaptionLabel50)
        Controls.Add(Me.OptionCheck43)
        Controls.Add(Me.CaptionLabel12)
        Controls.Add(Me.OptionCheck42)
        Controls.Add(Me.GroupPanel35)
        Controls.Add(Me.GroupPanel19)
        Controls.Add(Me.ProgressBar13)
        Controls.Add(Me.ActionButton14)
        Controls.Add(Me.ActionButton15)
        Controls.Add(Me.GroupPanel08)
        Controls.Add(Me.GroupPanel01)
        Name = CallerVerifier.GetString2(-1143728051)
        StartPosition = FormStartPosition.CenterScreen
        Text = CallerVerifier.GetString2(-1143705561)
        CType((Me.GroupPanel01), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel01.ResumeLayout(False)
        Me.GroupPanel01.PerformLayout()
        CType((Me.OptionCheck58.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.OptionCheck57.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.OptionCheck51.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.GroupPanel52), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel52.ResumeLayout(False)
        Me.GroupPanel52.PerformLayout()
        CType((Me.TextField48.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.ChoiceList03.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.ChoiceList18.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.ChoiceList27.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.OptionCheck53.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.GroupPanel54), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel54.ResumeLayout(False)
        Me.GroupPanel54.PerformLayout()
        CType((Me.ChoiceList29.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.TextField46.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.ChoiceList32.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.ChoiceList34.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.TextField44.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.DateField06.Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.DateField06.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.DateField07.Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.DateField07.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.GroupPanel08), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel08.ResumeLayout(False)
        Me.GroupPanel08.PerformLayout()
        CType((Me.TextField24.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.TextField10.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.ProgressBar13.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.GroupPanel19), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel19.ResumeLayout(False)
        CType((Me.TabHost20), System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHost20.ResumeLayout(False)
        Me.TabSection21.ResumeLayout(False)
        CType((Me.NotesField22.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.GroupPanel35), System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel35.ResumeLayout(False)
        Me.GroupPanel35.PerformLayout()
        CType((Me.TextField37.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.TextField40.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.OptionCheck42.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((Me.OptionCheck43.Properties), System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
