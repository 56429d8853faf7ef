Partial Public NotInheritable Class BatchPostingForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchPostingForm))
        Me.GeneralTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.MinimizeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AutoStartCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExtraLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExtraChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.LanguageChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.LanguageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProfileChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProfileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerText = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathText = New DevExpress.XtraEditors.TextEdit()
        Me.FourthChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterText = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondText = New DevExpress.XtraEditors.TextEdit()
        Me.ShowLog = New DevExpress.XtraEditors.CheckEdit()
        Me.RememberCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ModeChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LevelChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.LevelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ImportProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThemeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThemeChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTabPage.SuspendLayout()
        CType(Me.MinimizeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoStartCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ExtraChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LanguageChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProfileChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowLog.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LevelChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemeChoice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTabPage.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'GeneralTabPage
        '
        Me.GeneralTabPage.Controls.Add(Me.MinimizeCheck)
        Me.GeneralTabPage.Controls.Add(Me.AutoStartCheck)
        Me.GeneralTabPage.Controls.Add(Me.OptionsGroup)
        Me.GeneralTabPage.Controls.Add(Me.PathLabel)
        Me.GeneralTabPage.Controls.Add(Me.ImportProgress)
        Me.GeneralTabPage.Controls.Add(Me.SearchGroup)
        Me.GeneralTabPage.Name = "GeneralTabPage"
        Me.GeneralTabPage.Size = New System.Drawing.Size(939, 281)
        Me.GeneralTabPage.Text = "ΓΕΝΙΚΑ"
        '
        'MinimizeCheck
        '
        Me.MinimizeCheck.EditValue = True
        Me.MinimizeCheck.Location = New System.Drawing.Point(673, 3)
        Me.MinimizeCheck.Name = "MinimizeCheck"
        Me.MinimizeCheck.Properties.Caption = "ΝΕΟ ΠΡΟΤΥΠΟ ΕΝΕΡΓΟ"
        Me.MinimizeCheck.Size = New System.Drawing.Size(222, 20)
        ToolTipTitleItem1.Text = "ΕΠΙΛΕΓΜΕΝΟ"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Αν είναι επιλεγμένο οι τρέχουσες παραμετροποιήσεις θα αποθηκευτούν σε πρότυπο πρ" &
    "ος χρήση."
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Εφ'εξής οι Εντολές εργασίας θα παράγονται σύμφωνα με τις παραπάνω παραμετροποιήσ" &
    "εις."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem16)
        Me.MinimizeCheck.SuperTip = SuperToolTip1
        Me.MinimizeCheck.TabIndex = 521
        '
        'AutoStartCheck
        '
        Me.AutoStartCheck.EditValue = True
        Me.AutoStartCheck.Location = New System.Drawing.Point(426, 3)
        Me.AutoStartCheck.Name = "AutoStartCheck"
        Me.AutoStartCheck.Properties.Caption = "ΑΠΟΘΗΚΕΥΣΗ ΝΕΟΥ ΠΡΟΤΥΠΟΥ"
        Me.AutoStartCheck.Size = New System.Drawing.Size(222, 20)
        ToolTipTitleItem2.Text = "ΕΠΙΛΕΓΜΕΝΟ"
        ToolTipItem2.LeftIndent = 6
        SuperToolTip6.Items.Add(ToolTipTitleItem2)
        SuperToolTip6.Items.Add(ToolTipItem2)
        Me.AutoStartCheck.SuperTip = SuperToolTip6
        Me.AutoStartCheck.TabIndex = 520
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.ExtraLabel)
        Me.OptionsGroup.Controls.Add(Me.ExtraChoice)
        Me.OptionsGroup.Controls.Add(Me.LanguageChoice)
        Me.OptionsGroup.Controls.Add(Me.LanguageLabel)
        Me.OptionsGroup.Controls.Add(Me.ProfileChoice)
        Me.OptionsGroup.Controls.Add(Me.ProfileLabel)
        Me.OptionsGroup.Controls.Add(Me.ServerLabel)
        Me.OptionsGroup.Controls.Add(Me.ServerText)
        Me.OptionsGroup.Controls.Add(Me.OptionsLabel)
        Me.OptionsGroup.Controls.Add(Me.PathText)
        Me.OptionsGroup.Controls.Add(Me.FourthChoice)
        Me.OptionsGroup.Controls.Add(Me.FourthLabel)
        Me.OptionsGroup.Controls.Add(Me.FifthLabel)
        Me.OptionsGroup.Controls.Add(Me.FilterText)
        Me.OptionsGroup.Controls.Add(Me.FilterLabel)
        Me.OptionsGroup.Controls.Add(Me.SixthLabel)
        Me.OptionsGroup.Controls.Add(Me.SecondText)
        Me.OptionsGroup.Controls.Add(Me.ShowLog)
        Me.OptionsGroup.Controls.Add(Me.RememberCheck)
        Me.OptionsGroup.Controls.Add(Me.EndDate)
        Me.OptionsGroup.Controls.Add(Me.EndDateLabel)
        Me.OptionsGroup.Controls.Add(Me.ModeChoice)
        Me.OptionsGroup.Controls.Add(Me.ModeLabel)
        Me.OptionsGroup.Controls.Add(Me.LevelChoice)
        Me.OptionsGroup.Controls.Add(Me.LevelLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(426, 30)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(506, 205)
        Me.OptionsGroup.TabIndex = 519
        Me.OptionsGroup.Text = "ΚΥΡΙΩΣ"
        '
        'ExtraLabel
        '
        Me.ExtraLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExtraLabel.Appearance.Options.UseFont = True
        Me.ExtraLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ExtraLabel.Location = New System.Drawing.Point(315, 182)
        Me.ExtraLabel.Name = "ExtraLabel"
        Me.ExtraLabel.Size = New System.Drawing.Size(75, 13)
        Me.ExtraLabel.TabIndex = 540
        Me.ExtraLabel.Text = "Τρόπος Πληρωμής"
        '
        'ExtraChoice
        '
        Me.ExtraChoice.Location = New System.Drawing.Point(399, 179)
        Me.ExtraChoice.Name = "ExtraChoice"
        Me.ExtraChoice.Properties.BestFitRowCount = 100
        Me.ExtraChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExtraChoice.Properties.DropDownRows = 14
        Me.ExtraChoice.Properties.NullText = ""
        Me.ExtraChoice.Properties.ValidateOnEnterKey = True
        Me.ExtraChoice.Size = New System.Drawing.Size(98, 20)
        Me.ExtraChoice.TabIndex = 539
        '
        'LanguageChoice
        '
        Me.LanguageChoice.Location = New System.Drawing.Point(121, 179)
        Me.LanguageChoice.Name = "LanguageChoice"
        Me.LanguageChoice.Properties.BestFitRowCount = 100
        Me.LanguageChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LanguageChoice.Properties.DropDownRows = 14
        Me.LanguageChoice.Properties.NullText = ""
        Me.LanguageChoice.Properties.ValidateOnEnterKey = True
        Me.LanguageChoice.Size = New System.Drawing.Size(122, 20)
        Me.LanguageChoice.TabIndex = 538
        '
        'LanguageLabel
        '
        Me.LanguageLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LanguageLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LanguageLabel.Appearance.Options.UseFont = True
        Me.LanguageLabel.Appearance.Options.UseForeColor = True
        Me.LanguageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LanguageLabel.Location = New System.Drawing.Point(13, 182)
        Me.LanguageLabel.Name = "LanguageLabel"
        Me.LanguageLabel.Size = New System.Drawing.Size(45, 13)
        Me.LanguageLabel.TabIndex = 537
        Me.LanguageLabel.Text = "Τρόπο Π:"
        '
        'ProfileChoice
        '
        Me.ProfileChoice.Location = New System.Drawing.Point(121, 153)
        Me.ProfileChoice.Name = "ProfileChoice"
        Me.ProfileChoice.Properties.BestFitRowCount = 100
        Me.ProfileChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProfileChoice.Properties.DropDownRows = 14
        Me.ProfileChoice.Properties.NullText = ""
        Me.ProfileChoice.Properties.ValidateOnEnterKey = True
        Me.ProfileChoice.Size = New System.Drawing.Size(122, 20)
        Me.ProfileChoice.TabIndex = 536
        '
        'ProfileLabel
        '
        Me.ProfileLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ProfileLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ProfileLabel.Appearance.Options.UseFont = True
        Me.ProfileLabel.Appearance.Options.UseForeColor = True
        Me.ProfileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ProfileLabel.Location = New System.Drawing.Point(13, 156)
        Me.ProfileLabel.Name = "ProfileLabel"
        Me.ProfileLabel.Size = New System.Drawing.Size(30, 13)
        Me.ProfileLabel.TabIndex = 535
        Me.ProfileLabel.Text = "Ανάλ:"
        '
        'ServerLabel
        '
        Me.ServerLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ServerLabel.Appearance.Options.UseFont = True
        Me.ServerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ServerLabel.Location = New System.Drawing.Point(315, 156)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(78, 13)
        Me.ServerLabel.TabIndex = 528
        Me.ServerLabel.Text = "Τιμή Εγκατάστασης"
        '
        'ServerText
        '
        Me.ServerText.Location = New System.Drawing.Point(399, 153)
        Me.ServerText.Name = "ServerText"
        Me.ServerText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ServerText.Size = New System.Drawing.Size(98, 20)
        Me.ServerText.TabIndex = 527
        '
        'OptionsLabel
        '
        Me.OptionsLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OptionsLabel.Appearance.Options.UseFont = True
        Me.OptionsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OptionsLabel.Location = New System.Drawing.Point(358, 130)
        Me.OptionsLabel.Name = "OptionsLabel"
        Me.OptionsLabel.Size = New System.Drawing.Size(35, 13)
        Me.OptionsLabel.TabIndex = 525
        Me.OptionsLabel.Text = "Δικτυο:"
        '
        'PathText
        '
        Me.PathText.Location = New System.Drawing.Point(399, 127)
        Me.PathText.Name = "PathText"
        Me.PathText.Properties.Mask.BeepOnError = True
        Me.PathText.Properties.Mask.SaveLiteral = False
        Me.PathText.Properties.Mask.ShowPlaceHolders = False
        Me.PathText.Properties.MaxLength = 12
        Me.PathText.Size = New System.Drawing.Size(98, 20)
        Me.PathText.TabIndex = 526
        '
        'FourthChoice
        '
        Me.FourthChoice.Location = New System.Drawing.Point(121, 127)
        Me.FourthChoice.Name = "FourthChoice"
        Me.FourthChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FourthChoice.Properties.DropDownRows = 14
        Me.FourthChoice.Properties.NullText = ""
        Me.FourthChoice.Size = New System.Drawing.Size(220, 20)
        Me.FourthChoice.TabIndex = 524
        '
        'FourthLabel
        '
        Me.FourthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FourthLabel.Appearance.Options.UseFont = True
        Me.FourthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FourthLabel.Location = New System.Drawing.Point(13, 130)
        Me.FourthLabel.Name = "FourthLabel"
        Me.FourthLabel.Size = New System.Drawing.Size(29, 13)
        Me.FourthLabel.TabIndex = 523
        Me.FourthLabel.Text = "Ανφορ:"
        '
        'FifthLabel
        '
        Me.FifthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifthLabel.Appearance.Options.UseFont = True
        Me.FifthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FifthLabel.Location = New System.Drawing.Point(325, 29)
        Me.FifthLabel.Name = "FifthLabel"
        Me.FifthLabel.Size = New System.Drawing.Size(94, 13)
        Me.FifthLabel.TabIndex = 522
        Me.FifthLabel.Text = "Απαιτούνται ΑΑ"
        '
        'FilterText
        '
        Me.FilterText.Location = New System.Drawing.Point(425, 26)
        Me.FilterText.Name = "FilterText"
        Me.FilterText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterText.Size = New System.Drawing.Size(72, 20)
        Me.FilterText.TabIndex = 521
        '
        'FilterLabel
        '
        Me.FilterLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FilterLabel.Appearance.Options.UseFont = True
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(13, 27)
        Me.FilterLabel.Name = "FilterLabel"
        Me.FilterLabel.Size = New System.Drawing.Size(47, 13)
        Me.FilterLabel.TabIndex = 303
        Me.FilterLabel.Text = "Φιλε ΕΠ"
        '
        'SixthLabel
        '
        Me.SixthLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixthLabel.Appearance.Options.UseFont = True
        Me.SixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SixthLabel.Location = New System.Drawing.Point(283, 27)
        Me.SixthLabel.Name = "SixthLabel"
        Me.SixthLabel.Size = New System.Drawing.Size(30, 13)
        Me.SixthLabel.TabIndex = 302
        Me.SixthLabel.Text = "Ελεγχ:"
        '
        'SecondText
        '
        Me.SecondText.EditValue = ""
        Me.SecondText.Location = New System.Drawing.Point(249, 24)
        Me.SecondText.Name = "SecondText"
        Me.SecondText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondText.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SecondText.Properties.Appearance.Options.UseFont = True
        Me.SecondText.Properties.Appearance.Options.UseForeColor = True
        Me.SecondText.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondText.Size = New System.Drawing.Size(28, 22)
        Me.SecondText.TabIndex = 301
        '
        'ShowLog
        '
        Me.ShowLog.EditValue = True
        Me.ShowLog.Enabled = False
        Me.ShowLog.Location = New System.Drawing.Point(119, 24)
        Me.ShowLog.Name = "ShowLog"
        Me.ShowLog.Properties.Caption = "Παλαιός αρ.ΕΠ:"
        Me.ShowLog.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem4.Text = "ΕΠΙΛΕΓΜΕΝΟ"
        ToolTipItem7.LeftIndent = 6
        SuperToolTip7.Items.Add(ToolTipTitleItem4)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.ShowLog.SuperTip = SuperToolTip7
        Me.ShowLog.TabIndex = 300
        '
        'RememberCheck
        '
        Me.RememberCheck.EditValue = True
        Me.RememberCheck.Location = New System.Drawing.Point(262, 102)
        Me.RememberCheck.Name = "RememberCheck"
        Me.RememberCheck.Properties.Caption = "Τιμολογημενα"
        Me.RememberCheck.Size = New System.Drawing.Size(79, 20)
        Me.RememberCheck.TabIndex = 277
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(121, 49)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 275
        Me.EndDate.TabStop = False
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EndDateLabel.Location = New System.Drawing.Point(13, 52)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(101, 13)
        Me.EndDateLabel.TabIndex = 276
        Me.EndDateLabel.Text = "Ημερ/αι σύνταξης"
        '
        'ModeChoice
        '
        Me.ModeChoice.Location = New System.Drawing.Point(121, 101)
        Me.ModeChoice.Name = "ModeChoice"
        Me.ModeChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeChoice.Properties.NullText = ""
        Me.ModeChoice.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem10.Text = "ΕΠΙΛΕΓΜΕΝΟ"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Το Τελευταίο Status του αρχείου εντολής καθώς και η ημερομηνία τροποποίησής του."
        SuperToolTip11.Items.Add(ToolTipTitleItem10)
        SuperToolTip11.Items.Add(ToolTipItem14)
        Me.ModeChoice.SuperTip = SuperToolTip11
        Me.ModeChoice.TabIndex = 26
        '
        'ModeLabel
        '
        Me.ModeLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ModeLabel.Appearance.Options.UseFont = True
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ModeLabel.Location = New System.Drawing.Point(13, 104)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Size = New System.Drawing.Size(88, 13)
        Me.ModeLabel.TabIndex = 25
        Me.ModeLabel.Text = "Τρέχοντα Status"
        '
        'LevelChoice
        '
        Me.LevelChoice.Location = New System.Drawing.Point(121, 75)
        Me.LevelChoice.Name = "LevelChoice"
        Me.LevelChoice.Properties.BestFitRowCount = 100
        Me.LevelChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LevelChoice.Properties.DropDownRows = 9
        Me.LevelChoice.Properties.NullText = ""
        Me.LevelChoice.Properties.ValidateOnEnterKey = True
        Me.LevelChoice.Size = New System.Drawing.Size(220, 20)
        Me.LevelChoice.TabIndex = 24
        '
        'LevelLabel
        '
        Me.LevelLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LevelLabel.Appearance.Options.UseFont = True
        Me.LevelLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LevelLabel.Location = New System.Drawing.Point(13, 78)
        Me.LevelLabel.Name = "LevelLabel"
        Me.LevelLabel.Size = New System.Drawing.Size(61, 13)
        Me.LevelLabel.TabIndex = 23
        Me.LevelLabel.Text = "Προτυπο:"
        '
        'PathLabel
        '
        Me.PathLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PathLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.PathLabel.Appearance.Options.UseForeColor = True
        Me.PathLabel.Location = New System.Drawing.Point(3, 234)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(0, 13)
        Me.PathLabel.TabIndex = 518
        '
        'ImportProgress
        '
        Me.ImportProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportProgress.Location = New System.Drawing.Point(3, 249)
        Me.ImportProgress.Name = "ImportProgress"
        Me.ImportProgress.Properties.ShowTitle = True
        Me.ImportProgress.Properties.Step = 1
        Me.ImportProgress.Size = New System.Drawing.Size(929, 25)
        Me.ImportProgress.TabIndex = 517
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.OptionCheck)
        Me.SearchGroup.Controls.Add(Me.SecondaryLabel)
        Me.SearchGroup.Controls.Add(Me.ThirdChoice)
        Me.SearchGroup.Controls.Add(Me.ThemeLabel)
        Me.SearchGroup.Controls.Add(Me.SecondaryChoice)
        Me.SearchGroup.Controls.Add(Me.BrowseButton)
        Me.SearchGroup.Controls.Add(Me.EnableCheck)
        Me.SearchGroup.Controls.Add(Me.StartDate)
        Me.SearchGroup.Controls.Add(Me.StartDateLabel)
        Me.SearchGroup.Controls.Add(Me.ProgressLabel)
        Me.SearchGroup.Controls.Add(Me.ThemeChoice)
        Me.SearchGroup.Controls.Add(Me.ApplyButton)
        Me.SearchGroup.Location = New System.Drawing.Point(3, 3)
        Me.SearchGroup.Name = "SearchGroup"
        Me.SearchGroup.Size = New System.Drawing.Size(417, 232)
        Me.SearchGroup.TabIndex = 68
        Me.SearchGroup.Text = ""
        '
        'OptionCheck
        '
        Me.OptionCheck.Location = New System.Drawing.Point(121, 129)
        Me.OptionCheck.Name = "OptionCheck"
        Me.OptionCheck.Properties.Caption = "Ενημέρωση Αποθηκών"
        Me.OptionCheck.Size = New System.Drawing.Size(222, 20)
        ToolTipTitleItem6.Text = "ΕΠΙΛΕΓΜΕΝΟ"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem6)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.OptionCheck.SuperTip = SuperToolTip2
        Me.OptionCheck.TabIndex = 314
        Me.OptionCheck.Visible = False
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SecondaryLabel.Appearance.Options.UseFont = True
        Me.SecondaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondaryLabel.Location = New System.Drawing.Point(8, 105)
        Me.SecondaryLabel.Name = "SecondaryLabel"
        Me.SecondaryLabel.Size = New System.Drawing.Size(50, 13)
        Me.SecondaryLabel.TabIndex = 312
        Me.SecondaryLabel.Text = ""
        '
        'ThirdChoice
        '
        Me.ThirdChoice.Location = New System.Drawing.Point(121, 102)
        Me.ThirdChoice.Name = "ThirdChoice"
        Me.ThirdChoice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ThirdChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdChoice.Properties.MaxLength = 12
        Me.ThirdChoice.Properties.NullText = ""
        Me.ThirdChoice.Size = New System.Drawing.Size(186, 20)
        Me.ThirdChoice.TabIndex = 313
        '
        'ThemeLabel
        '
        Me.ThemeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ThemeLabel.Location = New System.Drawing.Point(8, 79)
        Me.ThemeLabel.Name = "ThemeLabel"
        Me.ThemeLabel.Size = New System.Drawing.Size(43, 13)
        Me.ThemeLabel.TabIndex = 310
        Me.ThemeLabel.Text = ""
        '
        'SecondaryChoice
        '
        Me.SecondaryChoice.Location = New System.Drawing.Point(121, 76)
        Me.SecondaryChoice.Name = "SecondaryChoice"
        Me.SecondaryChoice.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondaryChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryChoice.Properties.MaxLength = 12
        Me.SecondaryChoice.Properties.NullText = ""
        Me.SecondaryChoice.Size = New System.Drawing.Size(186, 20)
        Me.SecondaryChoice.TabIndex = 311
        '
        'BrowseButton
        '
        Me.BrowseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BrowseButton.Appearance.Options.UseFont = True
        Me.BrowseButton.ImageOptions.Image = CType(ImageResources.GetBitmap092(), System.Drawing.Image)
        Me.BrowseButton.Location = New System.Drawing.Point(8, 191)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(198, 33)
        Me.BrowseButton.TabIndex = 309
        Me.BrowseButton.Text = "ΤΥΠΩΣΗ ΤΑΚΤΙΚΩΝ ΔΕΛΤΙΩΝ"
        Me.BrowseButton.Visible = False
        '
        'EnableCheck
        '
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(229, 51)
        Me.EnableCheck.Name = "EnableCheck"
        Me.EnableCheck.Properties.Caption = "Παραγωγή Αναλυτικής"
        Me.EnableCheck.Size = New System.Drawing.Size(152, 20)
        ToolTipTitleItem12.Text = "ΕΠΙΛΕΓΜΕΝΟ"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Παραγωγή χρήσης Αναλυτικής"
        SuperToolTip5.Items.Add(ToolTipTitleItem12)
        SuperToolTip5.Items.Add(ToolTipItem10)
        Me.EnableCheck.SuperTip = SuperToolTip5
        Me.EnableCheck.TabIndex = 308
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(121, 50)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 306
        Me.StartDate.TabStop = False
        Me.StartDate.Visible = False
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartDateLabel.Location = New System.Drawing.Point(8, 53)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(101, 13)
        Me.StartDateLabel.TabIndex = 307
        Me.StartDateLabel.Text = "Ημερ/αι σύνταξης"
        Me.StartDateLabel.Visible = False
        '
        'ProgressLabel
        '
        Me.ProgressLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ProgressLabel.Location = New System.Drawing.Point(8, 27)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(94, 13)
        Me.ProgressLabel.TabIndex = 305
        Me.ProgressLabel.Text = ""
        '
        'ThemeChoice
        '
        Me.ThemeChoice.Location = New System.Drawing.Point(121, 24)
        Me.ThemeChoice.Name = "ThemeChoice"
        Me.ThemeChoice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThemeChoice.Properties.DropDownRows = 10
        Me.ThemeChoice.Properties.NullText = ""
        Me.ThemeChoice.Size = New System.Drawing.Size(287, 20)
        Me.ThemeChoice.TabIndex = 304
        Me.ThemeChoice.ToolTip = "Αν είναι εφαρμόσιμο Εδώ επιλέγονται Οι υπο-κατηγορίες των εργασιών."
        '
        'ApplyButton
        '
        Me.ApplyButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ApplyButton.Appearance.Options.UseFont = True
        Me.ApplyButton.ImageOptions.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(8, 151)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(198, 34)
        ToolTipTitleItem21.Text = "ΕΠΙΛΕΓΜΕΝΟ"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "ΤΥΠΩΣΗ ΤΑΚΤΙΚΩΝ ΔΕΛΤΙΩΝ!"
        SuperToolTip3.Items.Add(ToolTipTitleItem21)
        SuperToolTip3.Items.Add(ToolTipItem6)
        Me.ApplyButton.SuperTip = SuperToolTip3
        Me.ApplyButton.TabIndex = 1
        Me.ApplyButton.Text = "ΤΑΚΤΙΚΑ/ΔΕΛΤ ΑΠΟΣΤΟΛΗΣ"
        '
        'OptionsTabPage
        '
        Me.OptionsTabPage.Controls.Add(Me.NotesMemo)
        Me.OptionsTabPage.Name = "OptionsTabPage"
        Me.OptionsTabPage.PageVisible = False
        Me.OptionsTabPage.Size = New System.Drawing.Size(939, 272)
        Me.OptionsTabPage.Text = "XtraTabPage2"
        '
        'NotesMemo
        '
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(0, 0)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Properties.ReadOnly = True
        Me.NotesMemo.Size = New System.Drawing.Size(939, 272)
        Me.NotesMemo.TabIndex = 0
        '
        'MainTabControl
        '
        Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.GeneralTabPage
        Me.MainTabControl.Size = New System.Drawing.Size(941, 306)
        Me.MainTabControl.TabIndex = 64
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTabPage, Me.OptionsTabPage})
        '
        'BatchPostingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(941, 306)
        Me.Controls.Add(Me.MainTabControl)
        Me.IconOptions.Icon = CType(resources.GetObject("BatchPostingForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "BatchPostingForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BatchPostingForm"
        Me.GeneralTabPage.ResumeLayout(False)
        Me.GeneralTabPage.PerformLayout()
        CType(Me.MinimizeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoStartCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ExtraChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LanguageChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProfileChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowLog.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RememberCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LevelChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.OptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemeChoice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTabPage.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.GroupChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypeChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondChoice = New DevExpress.XtraEditors.LookUpEdit()
        Me.NoteText = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.Controls.Add(DockedPanel(Me.GroupChoice, Me.TypeChoice, Me.FirstChoice, Me.SecondChoice, Me.NoteText, Me.HeaderLabel))
    End Sub

End Class
