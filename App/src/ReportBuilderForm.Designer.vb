Partial Class ReportBuilderForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportBuilderForm))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HostTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ProxyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProxyGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PortTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GroupSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.UserLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SslCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SslGroup = New DevExpress.XtraEditors.GroupControl()
        Me.UserNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExcludeSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PasswordBox = New DevExpress.XtraEditors.TextEdit()
        Me.PortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ColumnSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProxyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UserNameBox = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DomainTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DomainLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServerTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SettingsTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ColumnGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TimeoutTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProxyHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.HostTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProxyGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProxyGroup.SuspendLayout()
        CType(Me.PortTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SslCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SslGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SslGroup.SuspendLayout()
        CType(Me.ExcludeSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PasswordBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UserNameBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.DomainTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdvancedGroup.SuspendLayout()
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTabs.SuspendLayout()
        Me.GeneralTab.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ColumnGroup.SuspendLayout()
        CType(Me.FilterTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeoutTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.HostTextBox)
        Me.MainGroup.Controls.Add(Me.ProxyCheck)
        Me.MainGroup.Controls.Add(Me.ProxyGroup)
        Me.MainGroup.Controls.Add(Me.SslCheck)
        Me.MainGroup.Controls.Add(Me.SslGroup)
        Me.MainGroup.Controls.Add(Me.ProxyLabel)
        Me.MainGroup.Controls.Add(Me.UserNameBox)
        Me.MainGroup.Controls.Add(Me.StatusLabel)
        Me.MainGroup.Controls.Add(Me.DetailLabel)
        Me.MainGroup.Controls.Add(Me.StartDate)
        Me.MainGroup.Controls.Add(Me.EndDate)
        Me.MainGroup.Location = New System.Drawing.Point(3, 33)
        Me.MainGroup.Name = "gbOptFil"
        Me.MainGroup.Size = New System.Drawing.Size(786, 205)
        Me.MainGroup.TabIndex = 1
        Me.MainGroup.Text = "Option Filters"
        '
        'HostTextBox
        '
        Me.HostTextBox.EditValue = "M-Ai"
        Me.HostTextBox.Location = New System.Drawing.Point(431, 24)
        Me.HostTextBox.Name = "txtfilterentry"
        Me.HostTextBox.Properties.MaxLength = 1
        Me.HostTextBox.Size = New System.Drawing.Size(78, 20)
        ToolTipTitleItem1.Text = "Provide Filter"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Filter in COLUMN and you need to specify the value that you want the to filter in" &
    " the records."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.HostTextBox.SuperTip = SuperToolTip1
        Me.HostTextBox.TabIndex = 545
        '
        'ProxyCheck
        '
        Me.ProxyCheck.EditValue = True
        Me.ProxyCheck.Location = New System.Drawing.Point(15, 51)
        Me.ProxyCheck.Name = "chkfilter"
        Me.ProxyCheck.Properties.Caption = "Filter"
        Me.ProxyCheck.Size = New System.Drawing.Size(83, 19)
        ToolTipTitleItem2.Text = "Provide Filter"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Add filter if you want to filter the result from the value you provided"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ProxyCheck.SuperTip = SuperToolTip2
        Me.ProxyCheck.TabIndex = 538
        '
        'ProxyGroup
        '
        Me.ProxyGroup.Controls.Add(Me.PortTextBox)
        Me.ProxyGroup.Controls.Add(Me.PasswordLabel)
        Me.ProxyGroup.Controls.Add(Me.PageSelector)
        Me.ProxyGroup.Controls.Add(Me.TitleLabel)
        Me.ProxyGroup.Controls.Add(Me.GroupSelector)
        Me.ProxyGroup.Controls.Add(Me.UserLabel)
        Me.ProxyGroup.Controls.Add(Me.CancelButton)
        Me.ProxyGroup.Location = New System.Drawing.Point(6, 79)
        Me.ProxyGroup.Name = "gOpt"
        Me.ProxyGroup.Size = New System.Drawing.Size(331, 118)
        Me.ProxyGroup.TabIndex = 537
        Me.ProxyGroup.Text = "Filter"
        '
        'PortTextBox
        '
        Me.PortTextBox.EditValue = "0"
        Me.PortTextBox.Location = New System.Drawing.Point(291, 26)
        Me.PortTextBox.Name = "txtwhere"
        Me.PortTextBox.Properties.MaxLength = 2
        Me.PortTextBox.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem3.Text = "Provide Filter"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143708058)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.PortTextBox.SuperTip = SuperToolTip3
        Me.PortTextBox.TabIndex = 114
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PasswordLabel.Location = New System.Drawing.Point(189, 29)
        Me.PasswordLabel.Name = "LabelControl83"
        Me.PasswordLabel.Size = New System.Drawing.Size(85, 13)
        Me.PasswordLabel.TabIndex = 115
        Me.PasswordLabel.Text = "Where Column:"
        '
        'PageSelector
        '
        Me.PageSelector.Location = New System.Drawing.Point(15, 47)
        Me.PageSelector.Name = "silable"
        Me.PageSelector.Properties.AllowMultiSelect = True
        Me.PageSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageSelector.Properties.DropDownRows = 14
        Me.PageSelector.Properties.SelectAllItemCaption = "Select All"
        Me.PageSelector.Size = New System.Drawing.Size(302, 20)
        Me.PageSelector.TabIndex = 98
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(15, 29)
        Me.TitleLabel.Name = "LabelControl11"
        Me.TitleLabel.Size = New System.Drawing.Size(115, 13)
        Me.TitleLabel.TabIndex = 99
        Me.TitleLabel.Text = "Select Table/State"
        '
        'GroupSelector
        '
        Me.GroupSelector.Location = New System.Drawing.Point(15, 85)
        Me.GroupSelector.Name = "cbotbl"
        Me.GroupSelector.Properties.AllowMultiSelect = True
        Me.GroupSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupSelector.Properties.DropDownRows = 9
        Me.GroupSelector.Properties.SelectAllItemCaption = "Select All"
        Me.GroupSelector.Size = New System.Drawing.Size(275, 20)
        Me.GroupSelector.TabIndex = 100
        '
        'UserLabel
        '
        Me.UserLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UserLabel.Location = New System.Drawing.Point(15, 69)
        Me.UserLabel.Name = "LabelControl87"
        Me.UserLabel.Size = New System.Drawing.Size(39, 13)
        Me.UserLabel.TabIndex = 101
        Me.UserLabel.Text = "Column"
        '
        'CancelButton
        '
        Me.CancelButton.Image = ImageResources.GetBitmap42()
        Me.CancelButton.Location = New System.Drawing.Point(292, 85)
        Me.CancelButton.Name = "cmdComparator"
        Me.CancelButton.Size = New System.Drawing.Size(26, 20)
        Me.CancelButton.TabIndex = 102
        Me.CancelButton.TabStop = False
        Me.CancelButton.ToolTip = "Click to add new Comparator in the table"
        '
        'SslCheck
        '
        Me.SslCheck.EditValue = True
        Me.SslCheck.Location = New System.Drawing.Point(426, 54)
        Me.SslCheck.Name = "chkcomparison"
        Me.SslCheck.Properties.Caption = "Comparison"
        Me.SslCheck.Size = New System.Drawing.Size(83, 19)
        ToolTipTitleItem4.Text = "Provide Filter"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "where the comparison should be based"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.SslCheck.SuperTip = SuperToolTip4
        Me.SslCheck.TabIndex = 536
        '
        'SslGroup
        '
        Me.SslGroup.Controls.Add(Me.UserNameLabel)
        Me.SslGroup.Controls.Add(Me.ExcludeSelector)
        Me.SslGroup.Controls.Add(Me.PasswordBox)
        Me.SslGroup.Controls.Add(Me.PortLabel)
        Me.SslGroup.Controls.Add(Me.ColumnSelector)
        Me.SslGroup.Controls.Add(Me.HintLabel)
        Me.SslGroup.Controls.Add(Me.ResetButton)
        Me.SslGroup.Location = New System.Drawing.Point(415, 79)
        Me.SslGroup.Name = "gpcolms"
        Me.SslGroup.Size = New System.Drawing.Size(340, 118)
        Me.SslGroup.TabIndex = 116
        Me.SslGroup.Text = "Comparison"
        '
        'UserNameLabel
        '
        Me.UserNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UserNameLabel.Location = New System.Drawing.Point(174, 27)
        Me.UserNameLabel.Name = "LabelControl84"
        Me.UserNameLabel.Size = New System.Drawing.Size(109, 13)
        Me.UserNameLabel.TabIndex = 117
        Me.UserNameLabel.Text = "Select Column/ Delimiters"
        '
        'ExcludeSelector
        '
        Me.ExcludeSelector.Location = New System.Drawing.Point(13, 46)
        Me.ExcludeSelector.Name = "cbocols"
        Me.ExcludeSelector.Properties.AllowMultiSelect = True
        Me.ExcludeSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ExcludeSelector.Properties.DropDownRows = 14
        Me.ExcludeSelector.Properties.SelectAllItemCaption = "Select All"
        Me.ExcludeSelector.Size = New System.Drawing.Size(302, 20)
        Me.ExcludeSelector.TabIndex = 105
        '
        'PasswordBox
        '
        Me.PasswordBox.EditValue = "0"
        Me.PasswordBox.Location = New System.Drawing.Point(289, 24)
        Me.PasswordBox.Name = "txtcomparist"
        Me.PasswordBox.Properties.MaxLength = 2
        Me.PasswordBox.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem5.Text = "Provide Filter"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "The column selected in this textbox is the combined value of the column selected " &
    "by the delimiter that you selected in the combobox"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.PasswordBox.SuperTip = SuperToolTip5
        Me.PasswordBox.TabIndex = 116
        '
        'PortLabel
        '
        Me.PortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PortLabel.Location = New System.Drawing.Point(13, 28)
        Me.PortLabel.Name = "LabelControl73"
        Me.PortLabel.Size = New System.Drawing.Size(102, 13)
        Me.PortLabel.TabIndex = 106
        Me.PortLabel.Text = "Select Table/State"
        '
        'ColumnSelector
        '
        Me.ColumnSelector.Location = New System.Drawing.Point(13, 84)
        Me.ColumnSelector.Name = "cbocmp"
        Me.ColumnSelector.Properties.AllowMultiSelect = True
        Me.ColumnSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColumnSelector.Properties.DropDownRows = 9
        Me.ColumnSelector.Properties.SelectAllItemCaption = "Select All"
        Me.ColumnSelector.Size = New System.Drawing.Size(275, 20)
        Me.ColumnSelector.TabIndex = 107
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HintLabel.Location = New System.Drawing.Point(13, 68)
        Me.HintLabel.Name = "LabelControl74"
        Me.HintLabel.Size = New System.Drawing.Size(63, 13)
        Me.HintLabel.TabIndex = 108
        Me.HintLabel.Text = "Comparison"
        '
        'ResetButton
        '
        Me.ResetButton.Image = ImageResources.GetBitmap42()
        Me.ResetButton.Location = New System.Drawing.Point(289, 84)
        Me.ResetButton.Name = "cmdcolms"
        Me.ResetButton.Size = New System.Drawing.Size(26, 20)
        Me.ResetButton.TabIndex = 109
        Me.ResetButton.TabStop = False
        Me.ResetButton.ToolTip = "Click to add new Comparator in the table"
        '
        'ProxyLabel
        '
        Me.ProxyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProxyLabel.Location = New System.Drawing.Point(120, 27)
        Me.ProxyLabel.Name = "LabelControl6"
        Me.ProxyLabel.Size = New System.Drawing.Size(128, 13)
        Me.ProxyLabel.TabIndex = 113
        Me.ProxyLabel.Text = "where Data Update to  "
        '
        'UserNameBox
        '
        Me.UserNameBox.EditValue = "0"
        Me.UserNameBox.Location = New System.Drawing.Point(254, 24)
        Me.UserNameBox.Name = "txtupdtoColms"
        Me.UserNameBox.Properties.MaxLength = 1
        Me.UserNameBox.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem6.Text = "Provide Filter"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = CallerVerifier.GetString2(-1143719785)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.UserNameBox.SuperTip = SuperToolTip6
        Me.UserNameBox.TabIndex = 112
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(288, 53)
        Me.StatusLabel.Name = "lblhostfile"
        Me.StatusLabel.Size = New System.Drawing.Size(28, 13)
        Me.StatusLabel.TabIndex = 97
        Me.StatusLabel.Text = "lblhf"
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSize = True
        Me.DetailLabel.Location = New System.Drawing.Point(288, 27)
        Me.DetailLabel.Name = "lblrecipfile"
        Me.DetailLabel.Size = New System.Drawing.Size(26, 13)
        Me.DetailLabel.TabIndex = 94
        Me.DetailLabel.Text = "lblr"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(320, 50)
        Me.StartDate.Name = "dtpTo"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.DisplayFormat.FormatString = "d/MM/yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "d/MM/yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "d/MM/yyyy"
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 96
        Me.StartDate.TabStop = False
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(320, 24)
        Me.EndDate.Name = "dtpFrom"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.DisplayFormat.FormatString = "d/MM/yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "d/MM/yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "d/MM/yyyy"
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 95
        Me.EndDate.TabStop = False
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SaveButton)
        Me.OptionsGroup.Controls.Add(Me.DomainTextBox)
        Me.OptionsGroup.Controls.Add(Me.DomainLabel)
        Me.OptionsGroup.Controls.Add(Me.ApplyButton)
        Me.OptionsGroup.Controls.Add(Me.ServerTextBox)
        Me.OptionsGroup.Controls.Add(Me.ServerLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 244)
        Me.OptionsGroup.Name = "gbFilters"
        Me.OptionsGroup.Size = New System.Drawing.Size(388, 117)
        Me.OptionsGroup.TabIndex = 527
        Me.OptionsGroup.Text = "Find and Replace"
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(354, 89)
        Me.SaveButton.Name = "cmdClear"
        Me.SaveButton.Size = New System.Drawing.Size(22, 20)
        Me.SaveButton.TabIndex = 140
        Me.SaveButton.Text = "X"
        Me.SaveButton.ToolTip = "Remove"
        '
        'DomainTextBox
        '
        Me.DomainTextBox.Location = New System.Drawing.Point(14, 89)
        Me.DomainTextBox.Name = "txtFind"
        Me.DomainTextBox.Size = New System.Drawing.Size(340, 20)
        Me.DomainTextBox.TabIndex = 139
        '
        'DomainLabel
        '
        Me.DomainLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DomainLabel.Location = New System.Drawing.Point(14, 70)
        Me.DomainLabel.Name = "LabelControl57"
        Me.DomainLabel.Size = New System.Drawing.Size(206, 13)
        Me.DomainLabel.TabIndex = 138
        Me.DomainLabel.Text = "Find"
        '
        'ApplyButton
        '
        Me.ApplyButton.Location = New System.Drawing.Point(354, 47)
        Me.ApplyButton.Name = "cmdFind"
        Me.ApplyButton.Size = New System.Drawing.Size(22, 20)
        Me.ApplyButton.TabIndex = 137
        Me.ApplyButton.Text = "X"
        Me.ApplyButton.ToolTip = "Remove"
        '
        'ServerTextBox
        '
        Me.ServerTextBox.Location = New System.Drawing.Point(14, 47)
        Me.ServerTextBox.Name = "txtTo"
        Me.ServerTextBox.Size = New System.Drawing.Size(340, 20)
        Me.ServerTextBox.TabIndex = 136
        '
        'ServerLabel
        '
        Me.ServerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ServerLabel.Location = New System.Drawing.Point(14, 28)
        Me.ServerLabel.Name = "LabelControl58"
        Me.ServerLabel.Size = New System.Drawing.Size(235, 13)
        Me.ServerLabel.TabIndex = 135
        Me.ServerLabel.Text = "Replace with this value (this can be a space)"
        '
        'PathLabel
        '
        Me.PathLabel.Location = New System.Drawing.Point(372, 593)
        Me.PathLabel.Name = "lblStat"
        Me.PathLabel.Size = New System.Drawing.Size(36, 13)
        Me.PathLabel.TabIndex = 116
        Me.PathLabel.Text = "LabelC"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 612)
        Me.ProgressBar.Name = "Pb1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(788, 31)
        Me.ProgressBar.TabIndex = 115
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.GetBitmap090()
        Me.RefreshButton.Location = New System.Drawing.Point(15, 368)
        Me.RefreshButton.Name = "cmdExcluded"
        Me.RefreshButton.Size = New System.Drawing.Size(99, 31)
        Me.RefreshButton.TabIndex = 531
        Me.RefreshButton.Text = "&Excluded"
        Me.RefreshButton.Visible = False
        '
        'BrowseButton
        '
        Me.BrowseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BrowseButton.Appearance.Options.UseFont = True
        Me.BrowseButton.Image = ImageResources.LoadBitmap094()
        Me.BrowseButton.Location = New System.Drawing.Point(629, 368)
        Me.BrowseButton.Name = "cmdProceess"
        Me.BrowseButton.Size = New System.Drawing.Size(160, 31)
        Me.BrowseButton.TabIndex = 530
        Me.BrowseButton.Text = "&Proceed"
        '
        'AdvancedGroup
        '
        Me.AdvancedGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvancedGroup.Controls.Add(Me.SettingsTabs)
        Me.AdvancedGroup.Location = New System.Drawing.Point(3, 405)
        Me.AdvancedGroup.Name = "gbemail"
        Me.AdvancedGroup.Size = New System.Drawing.Size(793, 182)
        Me.AdvancedGroup.TabIndex = 532
        Me.AdvancedGroup.Text = "EMail"
        '
        'SettingsTabs
        '
        Me.SettingsTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SettingsTabs.Location = New System.Drawing.Point(2, 21)
        Me.SettingsTabs.Name = "xtb"
        Me.SettingsTabs.SelectedTabPage = Me.GeneralTab
        Me.SettingsTabs.Size = New System.Drawing.Size(789, 159)
        Me.SettingsTabs.TabIndex = 0
        Me.SettingsTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GeneralTab})
        '
        'GeneralTab
        '
        Me.GeneralTab.Controls.Add(Me.NotesMemo)
        Me.GeneralTab.Name = "xtbBody"
        Me.GeneralTab.Size = New System.Drawing.Size(783, 131)
        Me.GeneralTab.Text = "Data"
        '
        'NotesMemo
        '
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(0, 0)
        Me.NotesMemo.Name = "txtBody"
        Me.NotesMemo.Properties.ReadOnly = True
        Me.NotesMemo.Size = New System.Drawing.Size(783, 131)
        Me.NotesMemo.TabIndex = 515
        '
        'ColumnGroup
        '
        Me.ColumnGroup.Controls.Add(Me.OpenButton)
        Me.ColumnGroup.Controls.Add(Me.FilterTextBox)
        Me.ColumnGroup.Controls.Add(Me.FilterLabel)
        Me.ColumnGroup.Controls.Add(Me.TestButton)
        Me.ColumnGroup.Controls.Add(Me.TimeoutTextBox)
        Me.ColumnGroup.Controls.Add(Me.TimeoutLabel)
        Me.ColumnGroup.Location = New System.Drawing.Point(401, 244)
        Me.ColumnGroup.Name = "XtraTabPage1"
        Me.ColumnGroup.Size = New System.Drawing.Size(388, 118)
        Me.ColumnGroup.TabIndex = 533
        Me.ColumnGroup.Text = "Find and Replace"
        '
        'OpenButton
        '
        Me.OpenButton.Location = New System.Drawing.Point(354, 89)
        Me.OpenButton.Name = "cmdAddCol"
        Me.OpenButton.Size = New System.Drawing.Size(22, 20)
        Me.OpenButton.TabIndex = 140
        Me.OpenButton.Text = "X"
        Me.OpenButton.ToolTip = "Remove"
        '
        'FilterTextBox
        '
        Me.FilterTextBox.Location = New System.Drawing.Point(14, 89)
        Me.FilterTextBox.Name = "txtBodyCol"
        Me.FilterTextBox.Size = New System.Drawing.Size(340, 20)
        Me.FilterTextBox.TabIndex = 139
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FilterLabel.Location = New System.Drawing.Point(14, 70)
        Me.FilterLabel.Name = "LabelControl3"
        Me.FilterLabel.Size = New System.Drawing.Size(160, 13)
        Me.FilterLabel.TabIndex = 138
        Me.FilterLabel.Text = "Add Column"
        '
        'TestButton
        '
        Me.TestButton.Location = New System.Drawing.Point(354, 47)
        Me.TestButton.Name = "cmdInserBody"
        Me.TestButton.Size = New System.Drawing.Size(22, 20)
        Me.TestButton.TabIndex = 137
        Me.TestButton.Text = "X"
        Me.TestButton.ToolTip = "Remove"
        '
        'TimeoutTextBox
        '
        Me.TimeoutTextBox.Location = New System.Drawing.Point(14, 47)
        Me.TimeoutTextBox.Name = "cmbTable"
        Me.TimeoutTextBox.Size = New System.Drawing.Size(340, 20)
        Me.TimeoutTextBox.TabIndex = 136
        '
        'TimeoutLabel
        '
        Me.TimeoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TimeoutLabel.Location = New System.Drawing.Point(14, 28)
        Me.TimeoutLabel.Name = "LabelControl2"
        Me.TimeoutLabel.Size = New System.Drawing.Size(117, 13)
        Me.TimeoutLabel.TabIndex = 135
        Me.TimeoutLabel.Text = "Insert Body Table"
        '
        'EnableCheck
        '
        Me.EnableCheck.EditValue = True
        Me.EnableCheck.Location = New System.Drawing.Point(273, 367)
        Me.EnableCheck.Name = "Label2"
        Me.EnableCheck.Properties.Caption = "Only Email Text display"
        Me.EnableCheck.Size = New System.Drawing.Size(118, 19)
        ToolTipTitleItem7.Text = "Provide Filter"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "If you wan to see the list of Email Text from Emails, it means choosing this opti" &
    "on will only show emails that has email Address in the result of your Query.. con" &
    "tains-(@)"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.EnableCheck.SuperTip = SuperToolTip7
        Me.EnableCheck.TabIndex = 535
        '
        'ProxyHintLabel
        '
        Me.ProxyHintLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ProxyHintLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProxyHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProxyHintLabel.Location = New System.Drawing.Point(46, 12)
        Me.ProxyHintLabel.Name = "LabelControl1"
        Me.ProxyHintLabel.Size = New System.Drawing.Size(660, 13)
        ToolTipTitleItem8.Text = "Provide Filter"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.ProxyHintLabel.SuperTip = SuperToolTip8
        Me.ProxyHintLabel.TabIndex = 536
        Me.ProxyHintLabel.Text = "NOTE: You can convert TO TABLE to edit some information in a table, DO NOT CONVER" &
    "T TO TABLE to paste information into the Body Display Panel "
        '
        'ClearButton
        '
        Me.ClearButton.Image = ImageResources.GetBitmap99()
        Me.ClearButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ClearButton.Location = New System.Drawing.Point(463, 368)
        Me.ClearButton.Name = "cmdCustomer"
        Me.ClearButton.Size = New System.Drawing.Size(160, 31)
        Me.ClearButton.TabIndex = 539
        Me.ClearButton.TabStop = False
        Me.ClearButton.Text = "&Customer Filter"
        '
        'ReportBuilderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 646)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.ProxyHintLabel)
        Me.Controls.Add(Me.EnableCheck)
        Me.Controls.Add(Me.PathLabel)
        Me.Controls.Add(Me.ColumnGroup)
        Me.Controls.Add(Me.AdvancedGroup)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.MainGroup)
        Me.Name = "ReportBuilderForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email Blast"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.HostTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProxyGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProxyGroup.ResumeLayout(False)
        Me.ProxyGroup.PerformLayout()
        CType(Me.PortTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SslCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SslGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SslGroup.ResumeLayout(False)
        Me.SslGroup.PerformLayout()
        CType(Me.ExcludeSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PasswordBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UserNameBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.DomainTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvancedGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdvancedGroup.ResumeLayout(False)
        CType(Me.SettingsTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTabs.ResumeLayout(False)
        Me.GeneralTab.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ColumnGroup.ResumeLayout(False)
        Me.ColumnGroup.PerformLayout()
        CType(Me.FilterTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeoutTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The second group list of the SSL part, under the list it filters with, and the file list the
        ' picker fills; no piece created them.
        Me.AltGroupSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.AltGroupSelector.Location = New System.Drawing.Point(13, 84)
        Me.AltGroupSelector.Size = New System.Drawing.Size(302, 20)
        Me.SslGroup.Controls.Add(Me.AltGroupSelector)
        Me.FilePicker = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.FilePicker.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Controls.Add(Me.FilePicker)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
