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
        GetGroupPanel01 = New DevExpress.XtraEditors.GroupControl()
        GetOptionCheck58 = New DevExpress.XtraEditors.CheckEdit()
        GetOptionCheck57 = New DevExpress.XtraEditors.CheckEdit()
        GetInfoLabel55 = New Label()
        GetOptionCheck51 = New DevExpress.XtraEditors.CheckEdit()
        GetGroupPanel52 = New DevExpress.XtraEditors.GroupControl()
        GetTextField48 = New DevExpress.XtraEditors.TextEdit()
        GetCaptionLabel47 = New DevExpress.XtraEditors.LabelControl()
        GetChoiceList03 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        GetCaptionLabel26 = New DevExpress.XtraEditors.LabelControl()
        GetCaptionLabel02 = New DevExpress.XtraEditors.LabelControl()
        GetChoiceList18 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        GetChoiceList27 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        GetCaptionLabel17 = New DevExpress.XtraEditors.LabelControl()
        GetActionButton16 = New DevExpress.XtraEditors.SimpleButton()
        GetOptionCheck53 = New DevExpress.XtraEditors.CheckEdit()
        GetGroupPanel54 = New DevExpress.XtraEditors.GroupControl()
        GetCaptionLabel45 = New DevExpress.XtraEditors.LabelControl()
        GetChoiceList29 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        GetTextField46 = New DevExpress.XtraEditors.TextEdit()
        GetCaptionLabel28 = New DevExpress.XtraEditors.LabelControl()
        GetChoiceList32 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        GetCaptionLabel31 = New DevExpress.XtraEditors.LabelControl()
        GetActionButton30 = New DevExpress.XtraEditors.SimpleButton()
        GetChoiceList34 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        GetCaptionLabel33 = New DevExpress.XtraEditors.LabelControl()
        GetCaptionLabel49 = New DevExpress.XtraEditors.LabelControl()
        GetTextField44 = New DevExpress.XtraEditors.TextEdit()
        GetInfoLabel04 = New Label()
        GetInfoLabel05 = New Label()
        GetDateField06 = New DevExpress.XtraEditors.DateEdit()
        GetDateField07 = New DevExpress.XtraEditors.DateEdit()
        GetGroupPanel08 = New DevExpress.XtraEditors.GroupControl()
        GetActionButton23 = New DevExpress.XtraEditors.SimpleButton()
        GetTextField24 = New DevExpress.XtraEditors.TextEdit()
        GetCaptionLabel25 = New DevExpress.XtraEditors.LabelControl()
        GetActionButton09 = New DevExpress.XtraEditors.SimpleButton()
        GetTextField10 = New DevExpress.XtraEditors.TextEdit()
        GetCaptionLabel11 = New DevExpress.XtraEditors.LabelControl()
        GetCaptionLabel12 = New DevExpress.XtraEditors.LabelControl()
        ProgressBar13 = New DevExpress.XtraEditors.ProgressBarControl()
        GetActionButton14 = New DevExpress.XtraEditors.SimpleButton()
        GetActionButton15 = New DevExpress.XtraEditors.SimpleButton()
        GetGroupPanel19 = New DevExpress.XtraEditors.GroupControl()
        GetTabHost20 = New DevExpress.XtraTab.XtraTabControl()
        GetTabSection21 = New DevExpress.XtraTab.XtraTabPage()
        GetNotesField22 = New DevExpress.XtraEditors.MemoEdit()
        GetGroupPanel35 = New DevExpress.XtraEditors.GroupControl()
        GetActionButton36 = New DevExpress.XtraEditors.SimpleButton()
        GetTextField37 = New DevExpress.XtraEditors.TextEdit()
        GetCaptionLabel38 = New DevExpress.XtraEditors.LabelControl()
        GetActionButton39 = New DevExpress.XtraEditors.SimpleButton()
        GetTextField40 = New DevExpress.XtraEditors.TextEdit()
        GetCaptionLabel41 = New DevExpress.XtraEditors.LabelControl()
        GetOptionCheck42 = New DevExpress.XtraEditors.CheckEdit()
        GetOptionCheck43 = New DevExpress.XtraEditors.CheckEdit()
        GetCaptionLabel50 = New DevExpress.XtraEditors.LabelControl()
        GetActionButton56 = New DevExpress.XtraEditors.SimpleButton()
        GetActionButton59 = New DevExpress.XtraEditors.SimpleButton()
        CType((GetGroupPanel01()), System.ComponentModel.ISupportInitialize).BeginInit()
        GetGroupPanel01().SuspendLayout()
        CType((GetOptionCheck58().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetOptionCheck57().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetOptionCheck51().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetGroupPanel52()), System.ComponentModel.ISupportInitialize).BeginInit()
        GetGroupPanel52().SuspendLayout()
        CType((GetTextField48().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetChoiceList03().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetChoiceList18().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetChoiceList27().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetOptionCheck53().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetGroupPanel54()), System.ComponentModel.ISupportInitialize).BeginInit()
        GetGroupPanel54().SuspendLayout()
        CType((GetChoiceList29().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetTextField46().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetChoiceList32().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetChoiceList34().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetTextField44().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetDateField06().Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetDateField06().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetDateField07().Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetDateField07().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetGroupPanel08()), System.ComponentModel.ISupportInitialize).BeginInit()
        GetGroupPanel08().SuspendLayout()
        CType((GetTextField24().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetTextField10().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((ProgressBar13().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetGroupPanel19()), System.ComponentModel.ISupportInitialize).BeginInit()
        GetGroupPanel19().SuspendLayout()
        CType((GetTabHost20()), System.ComponentModel.ISupportInitialize).BeginInit()
        GetTabHost20().SuspendLayout()
        GetTabSection21().SuspendLayout()
        CType((GetNotesField22().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetGroupPanel35()), System.ComponentModel.ISupportInitialize).BeginInit()
        GetGroupPanel35().SuspendLayout()
        CType((GetTextField37().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetTextField40().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetOptionCheck42().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        CType((GetOptionCheck43().Properties), System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        GetGroupPanel01().Controls.Add(GetOptionCheck58())
        GetGroupPanel01().Controls.Add(GetOptionCheck57())
        GetGroupPanel01().Controls.Add(GetInfoLabel55())
        GetGroupPanel01().Controls.Add(GetOptionCheck51())
        GetGroupPanel01().Controls.Add(GetGroupPanel52())
        GetGroupPanel01().Controls.Add(GetOptionCheck53())
        GetGroupPanel01().Controls.Add(GetGroupPanel54())
        GetGroupPanel01().Controls.Add(GetCaptionLabel49())
        GetGroupPanel01().Controls.Add(GetTextField44())
        GetGroupPanel01().Controls.Add(GetInfoLabel04())
        GetGroupPanel01().Controls.Add(GetInfoLabel05())
        GetGroupPanel01().Controls.Add(GetDateField06())
        GetGroupPanel01().Controls.Add(GetDateField07())
        GetGroupPanel01().Location = New Point(3, 33)
        GetGroupPanel01().Name = CallerVerifier.GetString2(-1144102805)
        GetGroupPanel01().Size = New Size(786, 250)
        GetGroupPanel01().TabIndex = 1
        GetGroupPanel01().Text = CallerVerifier.GetString2(-1144204401)
        GetOptionCheck58().EditValue = True
        GetOptionCheck58().Location = New Point(106, 51)
        GetOptionCheck58().Name = CallerVerifier.GetString2(-1144004162)
        GetOptionCheck58().Properties.Caption = CallerVerifier.GetString2(-1143728411)
        GetOptionCheck58().Size = New Size(156, 20)
        ToolTipTitleItem25.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = CallerVerifier.GetString2(-1143728466)
        SuperToolTip13.Items.Add(ToolTipTitleItem25)
        SuperToolTip13.Items.Add(ToolTipItem25)
        GetOptionCheck58().SuperTip = SuperToolTip13
        GetOptionCheck58().TabIndex = 541
        GetOptionCheck57().Location = New Point(426, 24)
        GetOptionCheck57().Name = CallerVerifier.GetString2(-1143728250)
        GetOptionCheck57().Properties.Caption = CallerVerifier.GetString2(-1143728274)
        GetOptionCheck57().Size = New Size(124, 20)
        ToolTipTitleItem26.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = CallerVerifier.GetString2(-1143728313)
        SuperToolTip14.Items.Add(ToolTipTitleItem26)
        SuperToolTip14.Items.Add(ToolTipItem26)
        GetOptionCheck57().SuperTip = SuperToolTip14
        GetOptionCheck57().TabIndex = 540
        GetInfoLabel55().AutoSize = True
        GetInfoLabel55().ForeColor = Color.Red
        GetInfoLabel55().Location = New Point(249, 27)
        GetInfoLabel55().Name = CallerVerifier.GetString2(-1143708411)
        GetInfoLabel55().Size = New Size(13, 13)
        GetInfoLabel55().TabIndex = 539
        GetInfoLabel55().Text = CallerVerifier.GetString2(-1144101506)
        GetOptionCheck51().EditValue = True
        GetOptionCheck51().Location = New Point(15, 51)
        GetOptionCheck51().Name = CallerVerifier.GetString2(-1144500698)
        GetOptionCheck51().Properties.Caption = CallerVerifier.GetString2(-1144023861)
        GetOptionCheck51().Size = New Size(83, 20)
        ToolTipTitleItem27.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = CallerVerifier.GetString2(-1143707921)
        SuperToolTip15.Items.Add(ToolTipTitleItem27)
        SuperToolTip15.Items.Add(ToolTipItem27)
        GetOptionCheck51().SuperTip = SuperToolTip15
        GetOptionCheck51().TabIndex = 538
        GetGroupPanel52().Controls.Add(GetTextField48())
        GetGroupPanel52().Controls.Add(GetCaptionLabel47())
        GetGroupPanel52().Controls.Add(GetChoiceList03())
        GetGroupPanel52().Controls.Add(GetCaptionLabel26())
        GetGroupPanel52().Controls.Add(GetCaptionLabel02())
        GetGroupPanel52().Controls.Add(GetChoiceList18())
        GetGroupPanel52().Controls.Add(GetChoiceList27())
        GetGroupPanel52().Controls.Add(GetCaptionLabel17())
        GetGroupPanel52().Controls.Add(GetActionButton16())
        GetGroupPanel52().Location = New Point(6, 79)
        GetGroupPanel52().Name = CallerVerifier.GetString2(-1143707978)
        GetGroupPanel52().Size = New Size(331, 156)
        GetGroupPanel52().TabIndex = 537
        GetGroupPanel52().Text = CallerVerifier.GetString2(-1144023861)
        GetTextField48().EditValue = CallerVerifier.GetString2(-1143708006)
        GetTextField48().Location = New Point(291, 26)
        GetTextField48().Name = CallerVerifier.GetString2(-1143708015)
        GetTextField48().Properties.MaxLength = 2
        GetTextField48().Size = New Size(26, 20)
        ToolTipTitleItem28.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = CallerVerifier.GetString2(-1143708058)
        SuperToolTip16.Items.Add(ToolTipTitleItem28)
        SuperToolTip16.Items.Add(ToolTipItem28)
        GetTextField48().SuperTip = SuperToolTip16
        GetTextField48().TabIndex = 114
        GetCaptionLabel47().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel47().Location = New Point(189, 29)
        GetCaptionLabel47().Name = CallerVerifier.GetString2(-1144102857)
        GetCaptionLabel47().Size = New Size(85, 13)
        GetCaptionLabel47().TabIndex = 115
        GetCaptionLabel47().Text = CallerVerifier.GetString2(-1143707765)
        GetChoiceList03().Location = New Point(15, 47)
        GetChoiceList03().Name = CallerVerifier.GetString2(-1144842296)
        GetChoiceList03().Properties.AllowMultiSelect = True
        GetChoiceList03().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetChoiceList03().Properties.DropDownRows = 14
        GetChoiceList03().Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        GetChoiceList03().Size = New Size(302, 20)
        GetChoiceList03().TabIndex = 98
        GetCaptionLabel26().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel26().Location = New Point(15, 110)
        GetCaptionLabel26().Name = CallerVerifier.GetString2(-1143707794)
        GetCaptionLabel26().Size = New Size(119, 13)
        GetCaptionLabel26().TabIndex = 104
        GetCaptionLabel26().Text = CallerVerifier.GetString2(-1143360576)
        GetCaptionLabel02().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel02().Location = New Point(15, 29)
        GetCaptionLabel02().Name = CallerVerifier.GetString2(-1144272432)
        GetCaptionLabel02().Size = New Size(115, 13)
        GetCaptionLabel02().TabIndex = 99
        GetCaptionLabel02().Text = CallerVerifier.GetString2(-1144842721)
        GetChoiceList18().Location = New Point(15, 85)
        GetChoiceList18().Name = CallerVerifier.GetString2(-1144368560)
        GetChoiceList18().Properties.AllowMultiSelect = True
        GetChoiceList18().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetChoiceList18().Properties.DropDownRows = 9
        GetChoiceList18().Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        GetChoiceList18().Size = New Size(275, 20)
        GetChoiceList18().TabIndex = 100
        GetChoiceList27().Location = New Point(15, 126)
        GetChoiceList27().Name = CallerVerifier.GetString2(-1143707778)
        GetChoiceList27().Properties.AllowMultiSelect = True
        GetChoiceList27().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetChoiceList27().Properties.DropDownRows = 14
        GetChoiceList27().Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        GetChoiceList27().Size = New Size(302, 20)
        GetChoiceList27().TabIndex = 103
        GetCaptionLabel17().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel17().Location = New Point(15, 69)
        GetCaptionLabel17().Name = CallerVerifier.GetString2(-1144152354)
        GetCaptionLabel17().Size = New Size(39, 13)
        GetCaptionLabel17().TabIndex = 101
        GetCaptionLabel17().Text = CallerVerifier.GetString2(-1144368563)
        GetActionButton16().ImageOptions.Image = ImageResources.GetBitmap42()
        GetActionButton16().Location = New Point(292, 85)
        GetActionButton16().Name = CallerVerifier.GetString2(-1144060421)
        GetActionButton16().Size = New Size(26, 20)
        GetActionButton16().TabIndex = 102
        GetActionButton16().TabStop = False
        GetActionButton16().ToolTip = CallerVerifier.GetString2(-1144216696)
        GetOptionCheck53().EditValue = True
        GetOptionCheck53().Location = New Point(426, 54)
        GetOptionCheck53().Name = CallerVerifier.GetString2(-1144500656)
        GetOptionCheck53().Properties.Caption = CallerVerifier.GetString2(-1144024232)
        GetOptionCheck53().Size = New Size(83, 20)
        ToolTipTitleItem29.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = CallerVerifier.GetString2(-1143707831)
        SuperToolTip17.Items.Add(ToolTipTitleItem29)
        SuperToolTip17.Items.Add(ToolTipItem29)
        GetOptionCheck53().SuperTip = SuperToolTip17
        GetOptionCheck53().TabIndex = 536
        GetGroupPanel54().Controls.Add(GetCaptionLabel45())
        GetGroupPanel54().Controls.Add(GetChoiceList29())
        GetGroupPanel54().Controls.Add(GetTextField46())
        GetGroupPanel54().Controls.Add(GetCaptionLabel28())
        GetGroupPanel54().Controls.Add(GetChoiceList32())
        GetGroupPanel54().Controls.Add(GetCaptionLabel31())
        GetGroupPanel54().Controls.Add(GetActionButton30())
        GetGroupPanel54().Controls.Add(GetChoiceList34())
        GetGroupPanel54().Controls.Add(GetCaptionLabel33())
        GetGroupPanel54().Location = New Point(415, 79)
        GetGroupPanel54().Name = CallerVerifier.GetString2(-1143707884)
        GetGroupPanel54().Size = New Size(340, 156)
        GetGroupPanel54().TabIndex = 116
        GetGroupPanel54().Text = CallerVerifier.GetString2(-1144024232)
        GetCaptionLabel45().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel45().Location = New Point(174, 27)
        GetCaptionLabel45().Name = CallerVerifier.GetString2(-1144058806)
        GetCaptionLabel45().Size = New Size(109, 13)
        GetCaptionLabel45().TabIndex = 117
        GetCaptionLabel45().Text = CallerVerifier.GetString2(-1143707398)
        GetChoiceList29().Location = New Point(13, 46)
        GetChoiceList29().Name = CallerVerifier.GetString2(-1144147780)
        GetChoiceList29().Properties.AllowMultiSelect = True
        GetChoiceList29().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetChoiceList29().Properties.DropDownRows = 14
        GetChoiceList29().Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        GetChoiceList29().Size = New Size(302, 20)
        GetChoiceList29().TabIndex = 105
        GetTextField46().EditValue = CallerVerifier.GetString2(-1144033957)
        GetTextField46().Location = New Point(289, 24)
        GetTextField46().Name = CallerVerifier.GetString2(-1143707435)
        GetTextField46().Properties.MaxLength = 2
        GetTextField46().Size = New Size(26, 20)
        ToolTipTitleItem30.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = CallerVerifier.GetString2(-1143707484)
        SuperToolTip18.Items.Add(ToolTipTitleItem30)
        SuperToolTip18.Items.Add(ToolTipItem30)
        GetTextField46().SuperTip = SuperToolTip18
        GetTextField46().TabIndex = 116
        GetCaptionLabel28().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel28().Location = New Point(13, 28)
        GetCaptionLabel28().Name = CallerVerifier.GetString2(-1144147728)
        GetCaptionLabel28().Size = New Size(102, 13)
        GetCaptionLabel28().TabIndex = 106
        GetCaptionLabel28().Text = CallerVerifier.GetString2(-1144147769)
        GetChoiceList32().Location = New Point(13, 84)
        GetChoiceList32().Name = CallerVerifier.GetString2(-1144497345)
        GetChoiceList32().Properties.AllowMultiSelect = True
        GetChoiceList32().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetChoiceList32().Properties.DropDownRows = 9
        GetChoiceList32().Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        GetChoiceList32().Size = New Size(275, 20)
        GetChoiceList32().TabIndex = 107
        GetCaptionLabel31().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel31().Location = New Point(13, 68)
        GetCaptionLabel31().Name = CallerVerifier.GetString2(-1143707199)
        GetCaptionLabel31().Size = New Size(63, 13)
        GetCaptionLabel31().TabIndex = 108
        GetCaptionLabel31().Text = CallerVerifier.GetString2(-1144152407)
        GetActionButton30().ImageOptions.Image = ImageResources.GetBitmap42()
        GetActionButton30().Location = New Point(289, 84)
        GetActionButton30().Name = CallerVerifier.GetString2(-1144061177)
        GetActionButton30().Size = New Size(26, 20)
        GetActionButton30().TabIndex = 109
        GetActionButton30().TabStop = False
        GetActionButton30().ToolTip = CallerVerifier.GetString2(-1144216696)
        GetChoiceList34().Location = New Point(13, 125)
        GetChoiceList34().Name = CallerVerifier.GetString2(-1143707181)
        GetChoiceList34().Properties.AllowMultiSelect = True
        GetChoiceList34().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetChoiceList34().Properties.DropDownRows = 14
        GetChoiceList34().Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        GetChoiceList34().Size = New Size(302, 20)
        GetChoiceList34().TabIndex = 110
        GetCaptionLabel33().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel33().Location = New Point(13, 109)
        GetCaptionLabel33().Name = CallerVerifier.GetString2(-1143707219)
        GetCaptionLabel33().Size = New Size(116, 13)
        GetCaptionLabel33().TabIndex = 111
        GetCaptionLabel33().Text = CallerVerifier.GetString2(-1143359409)
        GetCaptionLabel49().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel49().Location = New Point(83, 27)
        GetCaptionLabel49().Name = CallerVerifier.GetString2(-1144102443)
        GetCaptionLabel49().Size = New Size(128, 13)
        GetCaptionLabel49().TabIndex = 113
        GetCaptionLabel49().Text = CallerVerifier.GetString2(-1143707204)
        GetTextField44().EditValue = CallerVerifier.GetString2(-1144118488)
        GetTextField44().Location = New Point(217, 24)
        GetTextField44().Name = CallerVerifier.GetString2(-1143707291)
        GetTextField44().Properties.MaxLength = 1
        GetTextField44().Size = New Size(26, 20)
        ToolTipTitleItem31.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = CallerVerifier.GetString2(-1143707273)
        SuperToolTip19.Items.Add(ToolTipTitleItem31)
        SuperToolTip19.Items.Add(ToolTipItem31)
        GetTextField44().SuperTip = SuperToolTip19
        GetTextField44().TabIndex = 112
        GetInfoLabel04().AutoSize = True
        GetInfoLabel04().Location = New Point(288, 53)
        GetInfoLabel04().Name = CallerVerifier.GetString2(-1144059376)
        GetInfoLabel04().Size = New Size(28, 13)
        GetInfoLabel04().TabIndex = 97
        GetInfoLabel04().Text = CallerVerifier.GetString2(-1144058909)
        GetInfoLabel05().AutoSize = True
        GetInfoLabel05().Location = New Point(288, 27)
        GetInfoLabel05().Name = CallerVerifier.GetString2(-1144058882)
        GetInfoLabel05().Size = New Size(26, 13)
        GetInfoLabel05().TabIndex = 94
        GetInfoLabel05().Text = CallerVerifier.GetString2(-1144058935)
        GetDateField06().EditValue = Nothing
        GetDateField06().Location = New Point(320, 50)
        GetDateField06().Name = CallerVerifier.GetString2(-1144058940)
        GetDateField06().Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        GetDateField06().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetDateField06().Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        GetDateField06().Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        GetDateField06().Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GetDateField06().Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        GetDateField06().Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GetDateField06().Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        GetDateField06().Properties.Mask.UseMaskAsDisplayFormat = True
        GetDateField06().Properties.ShowWeekNumbers = True
        GetDateField06().Size = New Size(85, 20)
        GetDateField06().TabIndex = 2
        GetDateField07().EditValue = Nothing
        GetDateField07().Location = New Point(320, 24)
        GetDateField07().Name = CallerVerifier.GetString2(-1144058968)
        GetDateField07().Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        GetDateField07().Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        GetDateField07().Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        GetDateField07().Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        GetDateField07().Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GetDateField07().Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        GetDateField07().Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        GetDateField07().Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        GetDateField07().Properties.Mask.UseMaskAsDisplayFormat = True
        GetDateField07().Properties.ShowWeekNumbers = True
        GetDateField07().Size = New Size(85, 20)
        GetDateField07().TabIndex = 1
        GetGroupPanel08().Controls.Add(GetActionButton59())
        GetGroupPanel08().Controls.Add(GetActionButton23())
        GetGroupPanel08().Controls.Add(GetTextField24())
        GetGroupPanel08().Controls.Add(GetCaptionLabel25())
        GetGroupPanel08().Controls.Add(GetActionButton09())
        GetGroupPanel08().Controls.Add(GetTextField10())
        GetGroupPanel08().Controls.Add(GetCaptionLabel11())
        GetGroupPanel08().Location = New Point(3, 289)
        GetGroupPanel08().Name = CallerVerifier.GetString2(-1143706966)
        GetGroupPanel08().Size = New Size(388, 117)
        GetGroupPanel08().TabIndex = 527
        GetGroupPanel08().Text = CallerVerifier.GetString2(-1143706959)
        GetActionButton23().Location = New Point(354, 89)
        GetActionButton23().Name = CallerVerifier.GetString2(-1144060657)
        GetActionButton23().Size = New Size(22, 20)
        GetActionButton23().TabIndex = 140
        GetActionButton23().Text = CallerVerifier.GetString2(-1144056449)
        GetActionButton23().ToolTip = CallerVerifier.GetString2(-1143491911)
        GetTextField24().Location = New Point(14, 89)
        GetTextField24().Name = CallerVerifier.GetString2(-1143707014)
        GetTextField24().Size = New Size(340, 20)
        GetTextField24().TabIndex = 139
        GetCaptionLabel25().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel25().Location = New Point(14, 70)
        GetCaptionLabel25().Name = CallerVerifier.GetString2(-1144102510)
        GetCaptionLabel25().Size = New Size(130, 13)
        GetCaptionLabel25().TabIndex = 138
        GetCaptionLabel25().Text = CallerVerifier.GetString2(-1143707063)
        GetActionButton09().Location = New Point(354, 47)
        GetActionButton09().Name = CallerVerifier.GetString2(-1144102403)
        GetActionButton09().Size = New Size(22, 20)
        GetActionButton09().TabIndex = 137
        GetActionButton09().Text = CallerVerifier.GetString2(-1144056449)
        GetActionButton09().ToolTip = CallerVerifier.GetString2(-1143491911)
        GetTextField10().Location = New Point(14, 47)
        GetTextField10().Name = CallerVerifier.GetString2(-1143707086)
        GetTextField10().Size = New Size(340, 20)
        GetTextField10().TabIndex = 136
        GetCaptionLabel11().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel11().Location = New Point(14, 28)
        GetCaptionLabel11().Name = CallerVerifier.GetString2(-1144232473)
        GetCaptionLabel11().Size = New Size(187, 13)
        GetCaptionLabel11().TabIndex = 135
        GetCaptionLabel11().Text = CallerVerifier.GetString2(-1143707135)
        GetCaptionLabel12().Location = New Point(458, 635)
        GetCaptionLabel12().Name = CallerVerifier.GetString2(-1143492033)
        GetCaptionLabel12().Size = New Size(36, 13)
        GetCaptionLabel12().TabIndex = 116
        GetCaptionLabel12().Text = CallerVerifier.GetString2(-1144882611)
        ProgressBar13().Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        ProgressBar13().Location = New Point(5, 656)
        ProgressBar13().Name = CallerVerifier.GetString2(-1144059274)
        ProgressBar13().Properties.ShowTitle = True
        ProgressBar13().Properties.Step = 1
        ProgressBar13().Size = New Size(952, 31)
        ProgressBar13().TabIndex = 115
        GetActionButton14().ImageOptions.Image = ImageResources.GetBitmap090()
        GetActionButton14().Location = New Point(15, 412)
        GetActionButton14().Name = CallerVerifier.GetString2(-1144102569)
        GetActionButton14().Size = New Size(99, 31)
        GetActionButton14().TabIndex = 531
        GetActionButton14().Text = CallerVerifier.GetString2(-1144149734)
        GetActionButton14().Visible = False
        GetActionButton15().Appearance.Font = New Font(CallerVerifier.GetString2(-1144102588), 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(161))
        GetActionButton15().Appearance.Options.UseFont = True
        GetActionButton15().ImageOptions.Image = ImageResources.LoadBitmap094()
        GetActionButton15().Location = New Point(793, 375)
        GetActionButton15().Name = CallerVerifier.GetString2(-1144060566)
        GetActionButton15().Size = New Size(160, 31)
        GetActionButton15().TabIndex = 530
        GetActionButton15().Text = CallerVerifier.GetString2(-1143706658)
        GetGroupPanel19().Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GetGroupPanel19().Controls.Add(GetTabHost20())
        GetGroupPanel19().Location = New Point(3, 449)
        GetGroupPanel19().Name = CallerVerifier.GetString2(-1144059326)
        GetGroupPanel19().Size = New Size(957, 182)
        GetGroupPanel19().TabIndex = 532
        GetGroupPanel19().Text = CallerVerifier.GetString2(-1143706741)
        GetTabHost20().Dock = DockStyle.Fill
        GetTabHost20().Location = New Point(2, 23)
        GetTabHost20().Name = CallerVerifier.GetString2(-1143508171)
        GetTabHost20().SelectedTabPage = GetTabSection21()
        GetTabHost20().Size = New Size(953, 157)
        GetTabHost20().TabIndex = 0
        GetTabHost20().TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {GetTabSection21()})
        GetTabSection21().Controls.Add(GetNotesField22())
        GetTabSection21().Name = CallerVerifier.GetString2(-1143706782)
        GetTabSection21().Size = New Size(951, 132)
        GetTabSection21().Text = CallerVerifier.GetString2(-1144504622)
        GetNotesField22().Dock = DockStyle.Fill
        GetNotesField22().Location = New Point(0, 0)
        GetNotesField22().Name = CallerVerifier.GetString2(-1143706764)
        GetNotesField22().Properties.ReadOnly = True
        GetNotesField22().Size = New Size(951, 132)
        GetNotesField22().TabIndex = 515
        GetGroupPanel35().Controls.Add(GetActionButton36())
        GetGroupPanel35().Controls.Add(GetTextField37())
        GetGroupPanel35().Controls.Add(GetCaptionLabel38())
        GetGroupPanel35().Controls.Add(GetActionButton39())
        GetGroupPanel35().Controls.Add(GetTextField40())
        GetGroupPanel35().Controls.Add(GetCaptionLabel41())
        GetGroupPanel35().Location = New Point(401, 289)
        GetGroupPanel35().Name = CallerVerifier.GetString2(-1143706810)
        GetGroupPanel35().Size = New Size(388, 118)
        GetGroupPanel35().TabIndex = 533
        GetGroupPanel35().Text = CallerVerifier.GetString2(-1143706833)
        GetActionButton36().Location = New Point(354, 89)
        GetActionButton36().Name = CallerVerifier.GetString2(-1144003853)
        GetActionButton36().Size = New Size(22, 20)
        GetActionButton36().TabIndex = 140
        GetActionButton36().Text = CallerVerifier.GetString2(-1144056449)
        GetActionButton36().ToolTip = CallerVerifier.GetString2(-1143491911)
        GetTextField37().Location = New Point(14, 89)
        GetTextField37().Name = CallerVerifier.GetString2(-1143706852)
        GetTextField37().Size = New Size(340, 20)
        GetTextField37().TabIndex = 139
        GetCaptionLabel38().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel38().Location = New Point(14, 70)
        GetCaptionLabel38().Name = CallerVerifier.GetString2(-1144058742)
        GetCaptionLabel38().Size = New Size(154, 13)
        GetCaptionLabel38().TabIndex = 138
        GetCaptionLabel38().Text = CallerVerifier.GetString2(-1143706398)
        GetActionButton39().Location = New Point(354, 47)
        GetActionButton39().Name = CallerVerifier.GetString2(-1144059179)
        GetActionButton39().Size = New Size(22, 20)
        GetActionButton39().TabIndex = 137
        GetActionButton39().Text = CallerVerifier.GetString2(-1144056449)
        GetActionButton39().ToolTip = CallerVerifier.GetString2(-1143491911)
        GetTextField40().Location = New Point(14, 47)
        GetTextField40().Name = CallerVerifier.GetString2(-1143706461)
        GetTextField40().Size = New Size(340, 20)
        GetTextField40().TabIndex = 136
        GetCaptionLabel41().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        GetCaptionLabel41().Location = New Point(14, 28)
        GetCaptionLabel41().Name = CallerVerifier.GetString2(-1144058969)
        GetCaptionLabel41().Size = New Size(174, 13)
        GetCaptionLabel41().TabIndex = 135
        GetCaptionLabel41().Text = CallerVerifier.GetString2(-1143706447)
        GetOptionCheck42().Location = New Point(549, 424)
        GetOptionCheck42().Name = CallerVerifier.GetString2(-1143706550)
        GetOptionCheck42().Properties.Caption = CallerVerifier.GetString2(-1143706535)
        GetOptionCheck42().Size = New Size(141, 20)
        ToolTipTitleItem32.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = CallerVerifier.GetString2(-1143706570)
        SuperToolTip20.Items.Add(ToolTipTitleItem32)
        SuperToolTip20.Items.Add(ToolTipItem32)
        GetOptionCheck42().SuperTip = SuperToolTip20
        GetOptionCheck42().TabIndex = 534
        GetOptionCheck43().EditValue = True
        GetOptionCheck43().Location = New Point(413, 424)
        GetOptionCheck43().Name = CallerVerifier.GetString2(-1143706365)
        GetOptionCheck43().Properties.Caption = CallerVerifier.GetString2(-1143706346)
        GetOptionCheck43().Size = New Size(118, 20)
        ToolTipTitleItem33.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = CallerVerifier.GetString2(-1143705911)
        SuperToolTip21.Items.Add(ToolTipTitleItem33)
        SuperToolTip21.Items.Add(ToolTipItem33)
        GetOptionCheck43().SuperTip = SuperToolTip21
        GetOptionCheck43().TabIndex = 535
        GetCaptionLabel50().Appearance.ForeColor = Color.Red
        GetCaptionLabel50().Appearance.Options.UseForeColor = True
        GetCaptionLabel50().Appearance.Options.UseTextOptions = True
        GetCaptionLabel50().Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        GetCaptionLabel50().AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        GetCaptionLabel50().Location = New Point(30, 3)
        GetCaptionLabel50().Name = CallerVerifier.GetString2(-1144056505)
        GetCaptionLabel50().Size = New Size(660, 13)
        ToolTipTitleItem34.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = CallerVerifier.GetString2(-1143705964)
        SuperToolTip22.Items.Add(ToolTipTitleItem34)
        SuperToolTip22.Items.Add(ToolTipItem34)
        GetCaptionLabel50().SuperTip = SuperToolTip22
        GetCaptionLabel50().TabIndex = 536
        GetCaptionLabel50().Text = CallerVerifier.GetString2(-1143705744)
        GetActionButton56().ImageOptions.Image = ImageResources.GetBitmap99()
        GetActionButton56().ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        GetActionButton56().Location = New Point(793, 412)
        GetActionButton56().Name = CallerVerifier.GetString2(-1144227828)
        GetActionButton56().Size = New Size(160, 31)
        GetActionButton56().TabIndex = 539
        GetActionButton56().TabStop = False
        GetActionButton56().Text = CallerVerifier.GetString2(-1143705491)
        GetActionButton59().ImageOptions.Image = ImageResources.LoadBitmap087()
        GetActionButton59().Location = New Point(217, 26)
        GetActionButton59().Name = CallerVerifier.GetString2(-1143727878)
        GetActionButton59().Size = New Size(159, 20)
        GetActionButton59().TabIndex = 362
        GetActionButton59().Text = CallerVerifier.GetString2(-1143727929)
        GetActionButton59().ToolTip = CallerVerifier.GetString2(-1143727948)
        AutoScaleDimensions = New SizeF(6.0F, 13.0F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(960, 695)
        Controls.Add(GetActionButton56())
        Controls.Add(GetCaptionLabel50())
        Controls.Add(GetOptionCheck43())
        Controls.Add(GetCaptionLabel12())
        Controls.Add(GetOptionCheck42())
        Controls.Add(GetGroupPanel35())
        Controls.Add(GetGroupPanel19())
        Controls.Add(ProgressBar13())
        Controls.Add(GetActionButton14())
        Controls.Add(GetActionButton15())
        Controls.Add(GetGroupPanel08())
        Controls.Add(GetGroupPanel01())
        Name = CallerVerifier.GetString2(-1143728051)
        StartPosition = FormStartPosition.CenterScreen
        Text = CallerVerifier.GetString2(-1143705561)
        CType((GetGroupPanel01()), System.ComponentModel.ISupportInitialize).EndInit()
        GetGroupPanel01().ResumeLayout(False)
        GetGroupPanel01().PerformLayout()
        CType((GetOptionCheck58().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetOptionCheck57().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetOptionCheck51().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetGroupPanel52()), System.ComponentModel.ISupportInitialize).EndInit()
        GetGroupPanel52().ResumeLayout(False)
        GetGroupPanel52().PerformLayout()
        CType((GetTextField48().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetChoiceList03().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetChoiceList18().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetChoiceList27().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetOptionCheck53().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetGroupPanel54()), System.ComponentModel.ISupportInitialize).EndInit()
        GetGroupPanel54().ResumeLayout(False)
        GetGroupPanel54().PerformLayout()
        CType((GetChoiceList29().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetTextField46().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetChoiceList32().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetChoiceList34().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetTextField44().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetDateField06().Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetDateField06().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetDateField07().Properties.CalendarTimeProperties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetDateField07().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetGroupPanel08()), System.ComponentModel.ISupportInitialize).EndInit()
        GetGroupPanel08().ResumeLayout(False)
        GetGroupPanel08().PerformLayout()
        CType((GetTextField24().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetTextField10().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((ProgressBar13().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetGroupPanel19()), System.ComponentModel.ISupportInitialize).EndInit()
        GetGroupPanel19().ResumeLayout(False)
        CType((GetTabHost20()), System.ComponentModel.ISupportInitialize).EndInit()
        GetTabHost20().ResumeLayout(False)
        GetTabSection21().ResumeLayout(False)
        CType((GetNotesField22().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetGroupPanel35()), System.ComponentModel.ISupportInitialize).EndInit()
        GetGroupPanel35().ResumeLayout(False)
        GetGroupPanel35().PerformLayout()
        CType((GetTextField37().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetTextField40().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetOptionCheck42().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        CType((GetOptionCheck43().Properties), System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
