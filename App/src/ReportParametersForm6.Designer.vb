<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportParametersForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm6))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IncludeRangeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeSubCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ListCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ListCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CodeCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ComposeFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CountLabelFirst = New System.Windows.Forms.Label()
        Me.CountLabelSecond = New System.Windows.Forms.Label()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.MinDateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MaxDateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.IncludeRangeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeSubCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ThirdCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.SearchLabel)
        Me.MainGroup.Controls.Add(Me.LookupEdit)
        Me.MainGroup.Controls.Add(Me.IncludeRangeCheck)
        Me.MainGroup.Controls.Add(Me.IncludeSubCheck)
        Me.MainGroup.Controls.Add(Me.OptionsButton)
        Me.MainGroup.Controls.Add(Me.DetailsButton)
        Me.MainGroup.Controls.Add(Me.RegionCountLabel)
        Me.MainGroup.Controls.Add(Me.RegionCombo)
        Me.MainGroup.Controls.Add(Me.ListCountLabel)
        Me.MainGroup.Controls.Add(Me.CodeCountLabel)
        Me.MainGroup.Controls.Add(Me.ListCombo)
        Me.MainGroup.Controls.Add(Me.CodeCombo)
        Me.MainGroup.Controls.Add(Me.ComposeFilterButton)
        Me.MainGroup.Controls.Add(Me.CountLabelFirst)
        Me.MainGroup.Controls.Add(Me.CountLabelSecond)
        Me.MainGroup.Controls.Add(Me.StartDate)
        Me.MainGroup.Controls.Add(Me.EndDate)
        Me.MainGroup.Location = New System.Drawing.Point(2, 2)
        Me.MainGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.MainGroup.Size = New System.Drawing.Size(457, 322)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = CallerVerifier.GetString2(-1144204401)
        '
        'IncludeRangeCheck
        '
        Me.IncludeRangeCheck.EditValue = True
        Me.IncludeRangeCheck.Location = New System.Drawing.Point(260, 292)
        Me.IncludeRangeCheck.Name = CallerVerifier.GetString2(-1144149989)
        Me.IncludeRangeCheck.Properties.Caption = CallerVerifier.GetString2(-1144807241)
        Me.IncludeRangeCheck.Size = New System.Drawing.Size(139, 20)
        Me.IncludeRangeCheck.TabIndex = 104
        Me.IncludeRangeCheck.ToolTip = CallerVerifier.GetString2(-1144807322)
        '
        'IncludeSubCheck
        '
        Me.IncludeSubCheck.EditValue = True
        Me.IncludeSubCheck.Location = New System.Drawing.Point(95, 292)
        Me.IncludeSubCheck.Name = CallerVerifier.GetString2(-1144806917)
        Me.IncludeSubCheck.Properties.Caption = CallerVerifier.GetString2(-1144806965)
        Me.IncludeSubCheck.Size = New System.Drawing.Size(129, 20)
        Me.IncludeSubCheck.TabIndex = 103
        Me.IncludeSubCheck.ToolTip = CallerVerifier.GetString2(-1144807008)
        '
        'OptionsButton
        '
        Me.OptionsButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.OptionsButton.Location = New System.Drawing.Point(373, 263)
        Me.OptionsButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.OptionsButton.Size = New System.Drawing.Size(26, 20)
        Me.OptionsButton.TabIndex = 102
        Me.OptionsButton.TabStop = False
        Me.OptionsButton.ToolTip = CallerVerifier.GetString2(-1143568547)
        '
        'DetailsButton
        '
        Me.DetailsButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.DetailsButton.Location = New System.Drawing.Point(97, 121)
        Me.DetailsButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.DetailsButton.Size = New System.Drawing.Size(302, 26)
        Me.DetailsButton.TabIndex = 101
        Me.DetailsButton.TabStop = False
        Me.DetailsButton.Tag = String.Empty
        Me.DetailsButton.Text = CallerVerifier.GetString2(-1144921873)
        Me.DetailsButton.ToolTip = CallerVerifier.GetString2(-1144216696)
        '
        'RegionCountLabel
        '
        Me.RegionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RegionCountLabel.Location = New System.Drawing.Point(97, 244)
        Me.RegionCountLabel.Name = CallerVerifier.GetString2(-1142197200)
        Me.RegionCountLabel.Size = New System.Drawing.Size(20, 13)
        Me.RegionCountLabel.TabIndex = 100
        Me.RegionCountLabel.Text = CallerVerifier.GetString2(-1144147420)
        '
        'RegionCombo
        '
        Me.RegionCombo.Location = New System.Drawing.Point(97, 263)
        Me.RegionCombo.Name = CallerVerifier.GetString2(-1144147403)
        Me.RegionCombo.Properties.AllowMultiSelect = True
        Me.RegionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionCombo.Properties.DropDownRows = 9
        Me.RegionCombo.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.RegionCombo.Size = New System.Drawing.Size(275, 20)
        Me.RegionCombo.TabIndex = 99
        '
        'ListCountLabel
        '
        Me.ListCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ListCountLabel.Location = New System.Drawing.Point(97, 202)
        Me.ListCountLabel.Name = CallerVerifier.GetString2(-1143707794)
        Me.ListCountLabel.Size = New System.Drawing.Size(119, 13)
        Me.ListCountLabel.TabIndex = 98
        Me.ListCountLabel.Text = CallerVerifier.GetString2(-1143360576)
        '
        'CodeCountLabel
        '
        Me.CodeCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CodeCountLabel.Location = New System.Drawing.Point(97, 158)
        Me.CodeCountLabel.Name = CallerVerifier.GetString2(-1144272432)
        Me.CodeCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.CodeCountLabel.TabIndex = 97
        Me.CodeCountLabel.Text = CallerVerifier.GetString2(-1144842721)
        '
        'ListCombo
        '
        Me.ListCombo.Location = New System.Drawing.Point(97, 218)
        Me.ListCombo.Name = CallerVerifier.GetString2(-1143707778)
        Me.ListCombo.Properties.AllowMultiSelect = True
        Me.ListCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ListCombo.Properties.DropDownRows = 9
        Me.ListCombo.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.ListCombo.Size = New System.Drawing.Size(302, 20)
        Me.ListCombo.TabIndex = 96
        '
        'CodeCombo
        '
        Me.CodeCombo.Location = New System.Drawing.Point(97, 176)
        Me.CodeCombo.Name = CallerVerifier.GetString2(-1144842296)
        Me.CodeCombo.Properties.AllowMultiSelect = True
        Me.CodeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeCombo.Properties.DropDownRows = 9
        Me.CodeCombo.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.CodeCombo.Size = New System.Drawing.Size(302, 20)
        Me.CodeCombo.TabIndex = 95
        '
        'ComposeFilterButton
        '
        Me.ComposeFilterButton.Location = New System.Drawing.Point(97, 35)
        Me.ComposeFilterButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.ComposeFilterButton.Size = New System.Drawing.Size(84, 22)
        Me.ComposeFilterButton.TabIndex = 94
        Me.ComposeFilterButton.Text = CallerVerifier.GetString2(-1144205786)
        '
        'CountLabelFirst
        '
        Me.CountLabelFirst.AutoSize = True
        Me.CountLabelFirst.Location = New System.Drawing.Point(282, 61)
        Me.CountLabelFirst.Name = CallerVerifier.GetString2(-1144059376)
        Me.CountLabelFirst.Size = New System.Drawing.Size(28, 13)
        Me.CountLabelFirst.TabIndex = 93
        Me.CountLabelFirst.Text = CallerVerifier.GetString2(-1144058909)
        '
        'CountLabelSecond
        '
        Me.CountLabelSecond.AutoSize = True
        Me.CountLabelSecond.Location = New System.Drawing.Point(282, 35)
        Me.CountLabelSecond.Name = CallerVerifier.GetString2(-1144058882)
        Me.CountLabelSecond.Size = New System.Drawing.Size(26, 13)
        Me.CountLabelSecond.TabIndex = 90
        Me.CountLabelSecond.Text = CallerVerifier.GetString2(-1144058935)
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(314, 58)
        Me.StartDate.Name = CallerVerifier.GetString2(-1144058940)
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 92
        Me.StartDate.TabStop = False
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(314, 32)
        Me.EndDate.Name = CallerVerifier.GetString2(-1144058968)
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 91
        Me.EndDate.TabStop = False
        '
        'MinDateButton
        '
        Me.MinDateButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.MinDateButton.Location = New System.Drawing.Point(3, 455)
        Me.MinDateButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.MinDateButton.Size = New System.Drawing.Size(110, 31)
        Me.MinDateButton.TabIndex = 1
        Me.MinDateButton.Text = CallerVerifier.GetString2(-1144149701)
        '
        'MaxDateButton
        '
        Me.MaxDateButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.MaxDateButton.Location = New System.Drawing.Point(3, 494)
        Me.MaxDateButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.MaxDateButton.Size = New System.Drawing.Size(110, 31)
        Me.MaxDateButton.TabIndex = 2
        Me.MaxDateButton.Text = CallerVerifier.GetString2(-1144149734)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ThirdCheck)
        Me.OptionsGroup.Controls.Add(Me.ThirdCombo)
        Me.OptionsGroup.Controls.Add(Me.ThirdLabel)
        Me.OptionsGroup.Controls.Add(Me.FirstCheck)
        Me.OptionsGroup.Controls.Add(Me.FirstCombo)
        Me.OptionsGroup.Controls.Add(Me.FirstLabel)
        Me.OptionsGroup.Controls.Add(Me.SecondCheck)
        Me.OptionsGroup.Controls.Add(Me.SecondCombo)
        Me.OptionsGroup.Controls.Add(Me.SecondLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(2, 330)
        Me.OptionsGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.OptionsGroup.Size = New System.Drawing.Size(457, 119)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = CallerVerifier.GetString2(-1144235074)
        '
        'ThirdCheck
        '
        Me.ThirdCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdCheck.Name = CallerVerifier.GetString2(-1144793994)
        Me.ThirdCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.ThirdCheck.Size = New System.Drawing.Size(77, 20)
        Me.ThirdCheck.TabIndex = 108
        '
        'ThirdCombo
        '
        Me.ThirdCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdCombo.Name = CallerVerifier.GetString2(-1144794042)
        Me.ThirdCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.ThirdCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdCombo.TabIndex = 106
        '
        'ThirdLabel
        '
        Me.ThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.ThirdLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdLabel.TabIndex = 107
        Me.ThirdLabel.Text = CallerVerifier.GetString2(-1144793816)
        '
        'FirstCheck
        '
        Me.FirstCheck.Location = New System.Drawing.Point(339, 61)
        Me.FirstCheck.Name = CallerVerifier.GetString2(-1144793845)
        Me.FirstCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.FirstCheck.Size = New System.Drawing.Size(77, 20)
        Me.FirstCheck.TabIndex = 104
        '
        'FirstCombo
        '
        Me.FirstCombo.Location = New System.Drawing.Point(97, 59)
        Me.FirstCombo.Name = CallerVerifier.GetString2(-1144793829)
        Me.FirstCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.FirstCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstCombo.TabIndex = 100
        '
        'FirstLabel
        '
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstLabel.Location = New System.Drawing.Point(13, 62)
        Me.FirstLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.FirstLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstLabel.TabIndex = 101
        Me.FirstLabel.Text = CallerVerifier.GetString2(-1144793366)
        '
        'SecondCheck
        '
        Me.SecondCheck.Location = New System.Drawing.Point(339, 34)
        Me.SecondCheck.Name = CallerVerifier.GetString2(-1144149267)
        Me.SecondCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.SecondCheck.Size = New System.Drawing.Size(77, 20)
        Me.SecondCheck.TabIndex = 99
        '
        'SecondCombo
        '
        Me.SecondCombo.Location = New System.Drawing.Point(97, 33)
        Me.SecondCombo.Name = CallerVerifier.GetString2(-1144149251)
        Me.SecondCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.SecondCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondCombo.TabIndex = 95
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondLabel.Location = New System.Drawing.Point(13, 36)
        Me.SecondLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.SecondLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondLabel.TabIndex = 96
        Me.SecondLabel.Text = CallerVerifier.GetString2(-1144149340)
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(2, 531)
        Me.PreviewButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.PreviewButton.Size = New System.Drawing.Size(146, 31)
        Me.PreviewButton.TabIndex = 11
        Me.PreviewButton.Text = CallerVerifier.GetString2(-1142197245)
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.FilterLabel)
        Me.FilterGroup.Controls.Add(Me.SearchText)
        Me.FilterGroup.Controls.Add(Me.ClearButton)
        Me.FilterGroup.Location = New System.Drawing.Point(119, 455)
        Me.FilterGroup.Name = CallerVerifier.GetString2(-1144149369)
        Me.FilterGroup.Size = New System.Drawing.Size(340, 70)
        Me.FilterGroup.TabIndex = 12
        Me.FilterGroup.Text = CallerVerifier.GetString2(-1144149399)
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FilterLabel.Location = New System.Drawing.Point(15, 25)
        Me.FilterLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.FilterLabel.Size = New System.Drawing.Size(124, 13)
        Me.FilterLabel.TabIndex = 269
        Me.FilterLabel.Text = CallerVerifier.GetString2(-1144149428)
        '
        'SearchText
        '
        Me.SearchText.Location = New System.Drawing.Point(15, 44)
        Me.SearchText.Name = CallerVerifier.GetString2(-1144149455)
        Me.SearchText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchText.Size = New System.Drawing.Size(292, 20)
        Me.SearchText.TabIndex = 267
        '
        'ClearButton
        '
        Me.ClearButton.Location = New System.Drawing.Point(307, 44)
        Me.ClearButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.ClearButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearButton.TabIndex = 268
        Me.ClearButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SearchLabel.Location = New System.Drawing.Point(97, 77)
        Me.SearchLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.SearchLabel.Size = New System.Drawing.Size(108, 13)
        Me.SearchLabel.TabIndex = 592
        Me.SearchLabel.Text = CallerVerifier.GetString2(-1142287824)
        '
        'LookupEdit
        '
        Me.LookupEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookupEdit.Location = New System.Drawing.Point(97, 95)
        Me.LookupEdit.Name = CallerVerifier.GetString2(-1142287389)
        Me.LookupEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LookupEdit.Properties.Appearance.Options.UseBackColor = True
        Me.LookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookupEdit.Properties.NullText = String.Empty
        Me.LookupEdit.Size = New System.Drawing.Size(302, 20)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LookupEdit.SuperTip = SuperToolTip1
        Me.LookupEdit.TabIndex = 591
        '
        'ReportParametersForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 569)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.MaxDateButton)
        Me.Controls.Add(Me.MinDateButton)
        Me.Controls.Add(Me.MainGroup)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142196740)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1143661411)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142235842)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.IncludeRangeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeSubCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ThirdCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MinDateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaxDateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComposeFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabelFirst As System.Windows.Forms.Label
    Friend WithEvents CountLabelSecond As System.Windows.Forms.Label
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ListCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CodeCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ListCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents DetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeRangeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeSubCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupEdit As DevExpress.XtraEditors.LookUpEdit
End Class
