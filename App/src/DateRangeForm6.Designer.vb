Partial Class DateRangeForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CodeFilterText = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.MainLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.NameText = New DevExpress.XtraEditors.TextEdit()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeText = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportText = New DevExpress.XtraEditors.TextEdit()
        Me.ReportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResultLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CategoryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailPage = New DevExpress.XtraTab.XtraTabPage()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ShowAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.CodeFilterText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.RegionList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ReportText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CategoryGroup.SuspendLayout()
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailTabs.SuspendLayout()
        Me.DetailPage.SuspendLayout()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.ShowAllCheck)
        Me.MainGroup.Controls.Add(Me.OptionsGroup)
        Me.MainGroup.Controls.Add(Me.ExportCheck)
        Me.MainGroup.Controls.Add(Me.ActionGroup)
        Me.MainGroup.Controls.Add(Me.DateLabel)
        Me.MainGroup.Controls.Add(Me.CodeText)
        Me.MainGroup.Controls.Add(Me.StatusLabel)
        Me.MainGroup.Controls.Add(Me.VersionLabel)
        Me.MainGroup.Controls.Add(Me.StartDate)
        Me.MainGroup.Controls.Add(Me.EndDate)
        Me.MainGroup.Location = New System.Drawing.Point(2, 72)
        Me.MainGroup.Name = "GroupControl3"
        Me.MainGroup.Size = New System.Drawing.Size(786, 206)
        Me.MainGroup.TabIndex = 1
        Me.MainGroup.Text = "Selectie Criteria"
        '
        'ShowAllCheck
        '
        Me.ShowAllCheck.EditValue = True
        Me.ShowAllCheck.Location = New System.Drawing.Point(15, 51)
        Me.ShowAllCheck.Name = "chkActieceDatumVan"
        Me.ShowAllCheck.Properties.Caption = "Actieve Datum Tot"
        Me.ShowAllCheck.Size = New System.Drawing.Size(83, 20)
        ToolTipTitleItem1.Text = "Let op:"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Indien aangevinkt, enkel actieve klanten tonen"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ShowAllCheck.SuperTip = SuperToolTip1
        Me.ShowAllCheck.TabIndex = 538
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.CodeFilterText)
        Me.OptionsGroup.Controls.Add(Me.NameLabel)
        Me.OptionsGroup.Controls.Add(Me.ProductList)
        Me.OptionsGroup.Controls.Add(Me.MainLabel)
        Me.OptionsGroup.Controls.Add(Me.CategoryList)
        Me.OptionsGroup.Controls.Add(Me.NoteLabel)
        Me.OptionsGroup.Controls.Add(Me.CloseButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(6, 79)
        Me.OptionsGroup.Name = "GroupControl4"
        Me.OptionsGroup.Size = New System.Drawing.Size(331, 119)
        Me.OptionsGroup.TabIndex = 537
        Me.OptionsGroup.Text = "Actieve Datum Tot"
        '
        'CodeFilterText
        '
        Me.CodeFilterText.EditValue = "_"
        Me.CodeFilterText.Location = New System.Drawing.Point(291, 26)
        Me.CodeFilterText.Name = "txtStatusnaamBevat"
        Me.CodeFilterText.Properties.MaxLength = 2
        Me.CodeFilterText.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem2.Text = "Let op:"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Vul hier de statusnaam in die bevaten moet zijn. Voorbeel: Project liggen in fac" & _
    "tor, kan bevatten factor"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.CodeFilterText.SuperTip = SuperToolTip2
        Me.CodeFilterText.TabIndex = 114
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(189, 29)
        Me.NameLabel.Name = "LabelControl39"
        Me.NameLabel.Size = New System.Drawing.Size(85, 13)
        Me.NameLabel.TabIndex = 115
        Me.NameLabel.Text = "Bevat Specifiek:"
        '
        'ProductList
        '
        Me.ProductList.Location = New System.Drawing.Point(15, 47)
        Me.ProductList.Name = "cmbProjectStatus"
        Me.ProductList.Properties.AllowMultiSelect = True
        Me.ProductList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductList.Properties.DropDownRows = 14
        Me.ProductList.Properties.SelectAllItemCaption = "Alles Selecteren"
        Me.ProductList.Size = New System.Drawing.Size(302, 20)
        Me.ProductList.TabIndex = 98
        '
        'MainLabel
        '
        Me.MainLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.MainLabel.Location = New System.Drawing.Point(15, 29)
        Me.MainLabel.Name = "LabelControl5"
        Me.MainLabel.Size = New System.Drawing.Size(115, 13)
        Me.MainLabel.TabIndex = 99
        Me.MainLabel.Text = "Selecteer Projectstatus:"
        '
        'CategoryList
        '
        Me.CategoryList.Location = New System.Drawing.Point(15, 85)
        Me.CategoryList.Name = "cmbKlantStatus"
        Me.CategoryList.Properties.AllowMultiSelect = True
        Me.CategoryList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryList.Properties.DropDownRows = 14
        Me.CategoryList.Properties.SelectAllItemCaption = "Alles Selecteren"
        Me.CategoryList.Size = New System.Drawing.Size(275, 20)
        Me.CategoryList.TabIndex = 100
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NoteLabel.Location = New System.Drawing.Point(15, 69)
        Me.NoteLabel.Name = "GroupControl1"
        Me.NoteLabel.Size = New System.Drawing.Size(39, 13)
        Me.NoteLabel.TabIndex = 101
        Me.NoteLabel.Text = "Klantstatus:"
        '
        'CloseButton
        '
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.CloseButton.Location = New System.Drawing.Point(292, 85)
        Me.CloseButton.Name = "btnGroupKlanten"
        Me.CloseButton.Size = New System.Drawing.Size(26, 20)
        Me.CloseButton.TabIndex = 102
        Me.CloseButton.TabStop = False
        Me.CloseButton.ToolTip = "Ophalen klanten"
        '
        'ExportCheck
        '
        Me.ExportCheck.EditValue = True
        Me.ExportCheck.Location = New System.Drawing.Point(426, 54)
        Me.ExportCheck.Name = "chkEindDatumIleegLaten"
        Me.ExportCheck.Properties.Caption = "Einddatum Leeg Laten"
        Me.ExportCheck.Size = New System.Drawing.Size(83, 20)
        ToolTipTitleItem3.Text = "Let op:"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Indien aangevinkt, enkel actieve klanten tonen"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.ExportCheck.SuperTip = SuperToolTip3
        Me.ExportCheck.TabIndex = 536
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.CodeLabel)
        Me.ActionGroup.Controls.Add(Me.RegionList)
        Me.ActionGroup.Controls.Add(Me.NameText)
        Me.ActionGroup.Controls.Add(Me.FooterLabel)
        Me.ActionGroup.Controls.Add(Me.StatusList)
        Me.ActionGroup.Controls.Add(Me.TotalLabel)
        Me.ActionGroup.Controls.Add(Me.ApplyButton)
        Me.ActionGroup.Location = New System.Drawing.Point(415, 79)
        Me.ActionGroup.Name = "Container1"
        Me.ActionGroup.Size = New System.Drawing.Size(340, 119)
        Me.ActionGroup.TabIndex = 116
        Me.ActionGroup.Text = "Einddatum Leeg Laten"
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(174, 27)
        Me.CodeLabel.Name = "EmailTexteditLabel2"
        Me.CodeLabel.Size = New System.Drawing.Size(109, 13)
        Me.CodeLabel.TabIndex = 117
        Me.CodeLabel.Text = "Bevat Specifiek Veld:"
        '
        'RegionList
        '
        Me.RegionList.Location = New System.Drawing.Point(13, 46)
        Me.RegionList.Name = "cmbInfoVeldenKlanten"
        Me.RegionList.Properties.AllowMultiSelect = True
        Me.RegionList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionList.Properties.DropDownRows = 14
        Me.RegionList.Properties.SelectAllItemCaption = "Alles Selecteren"
        Me.RegionList.Size = New System.Drawing.Size(302, 20)
        Me.RegionList.TabIndex = 105
        '
        'NameText
        '
        Me.NameText.EditValue = "_"
        Me.NameText.Location = New System.Drawing.Point(289, 24)
        Me.NameText.Name = "txtKlantinfoBevat"
        Me.NameText.Properties.MaxLength = 2
        Me.NameText.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem4.Text = "Let op:"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Vul hier het te zoeken veld in - adreslijn1"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.NameText.SuperTip = SuperToolTip4
        Me.NameText.TabIndex = 116
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FooterLabel.Location = New System.Drawing.Point(13, 28)
        Me.FooterLabel.Name = "txtNaamBevat"
        Me.FooterLabel.Size = New System.Drawing.Size(102, 13)
        Me.FooterLabel.TabIndex = 106
        Me.FooterLabel.Text = "Selecteer Klantinfo:"
        '
        'StatusList
        '
        Me.StatusList.Location = New System.Drawing.Point(13, 84)
        Me.StatusList.Name = "cmbView"
        Me.StatusList.Properties.AllowMultiSelect = True
        Me.StatusList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusList.Properties.DropDownRows = 14
        Me.StatusList.Properties.SelectAllItemCaption = "Alles Selecteren"
        Me.StatusList.Size = New System.Drawing.Size(275, 20)
        Me.StatusList.TabIndex = 107
        '
        'TotalLabel
        '
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(13, 68)
        Me.TotalLabel.Name = "cmbCategorie"
        Me.TotalLabel.Size = New System.Drawing.Size(63, 13)
        Me.TotalLabel.TabIndex = 108
        Me.TotalLabel.Text = "Klantstatus:"
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ApplyButton.Location = New System.Drawing.Point(289, 84)
        Me.ApplyButton.Name = "cbhGroupkllanten"
        Me.ApplyButton.Size = New System.Drawing.Size(26, 20)
        Me.ApplyButton.TabIndex = 109
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.ToolTip = "Ophalen klanten"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(120, 27)
        Me.DateLabel.Name = "cmbstatus"
        Me.DateLabel.Size = New System.Drawing.Size(128, 13)
        Me.DateLabel.TabIndex = 113
        Me.DateLabel.Text = "Selecteer Type Mail:"
        '
        'CodeText
        '
        Me.CodeText.EditValue = "_"
        Me.CodeText.Location = New System.Drawing.Point(254, 24)
        Me.CodeText.Name = "txtZoektext"
        Me.CodeText.Properties.MaxLength = 1
        Me.CodeText.Size = New System.Drawing.Size(26, 20)
        ToolTipTitleItem5.Text = "Let op:"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Vul hier het te zoeken tekstfragment in"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.CodeText.SuperTip = SuperToolTip5
        Me.CodeText.TabIndex = 112
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(288, 53)
        Me.StatusLabel.Name = "Label4"
        Me.StatusLabel.Size = New System.Drawing.Size(28, 13)
        Me.StatusLabel.TabIndex = 97
        Me.StatusLabel.Text = "Tot: "
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(288, 27)
        Me.VersionLabel.Name = "Label3"
        Me.VersionLabel.Size = New System.Drawing.Size(26, 13)
        Me.VersionLabel.TabIndex = 94
        Me.VersionLabel.Text = "Van:"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(320, 50)
        Me.StartDate.Name = "cmbDdatumVan"
        CType(Me.StartDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 96
        Me.StartDate.TabStop = False
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(320, 24)
        Me.EndDate.Name = "Datum"
        CType(Me.EndDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 95
        Me.EndDate.TabStop = False
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.RefreshButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.ReportText)
        Me.FilterGroup.Controls.Add(Me.ReportLabel)
        Me.FilterGroup.Controls.Add(Me.SearchButton)
        Me.FilterGroup.Controls.Add(Me.SearchText)
        Me.FilterGroup.Controls.Add(Me.SearchLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(4, 284)
        Me.FilterGroup.Name = "Container2"
        Me.FilterGroup.Size = New System.Drawing.Size(435, 117)
        Me.FilterGroup.TabIndex = 527
        Me.FilterGroup.Text = "Export Options"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(403, 89)
        Me.ResetButton.Name = "cmbExportFactuurKlanten"
        Me.ResetButton.Size = New System.Drawing.Size(22, 20)
        Me.ResetButton.TabIndex = 140
        Me.ResetButton.Text = "..."
        Me.ResetButton.ToolTip = "Open in Explorer"
        '
        'ReportText
        '
        Me.ReportText.Location = New System.Drawing.Point(14, 89)
        Me.ReportText.Name = "Txtexpectedchurn"
        Me.ReportText.Size = New System.Drawing.Size(389, 20)
        Me.ReportText.TabIndex = 139
        '
        'ReportLabel
        '
        Me.ReportLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReportLabel.Location = New System.Drawing.Point(14, 70)
        Me.ReportLabel.Name = "LabelControl1"
        Me.ReportLabel.Size = New System.Drawing.Size(200, 13)
        Me.ReportLabel.TabIndex = 138
        Me.ReportLabel.Text = "Automatisch Opslaan Bestand Locatie:"
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(403, 47)
        Me.SearchButton.Name = "btnExportklanten"
        Me.SearchButton.Size = New System.Drawing.Size(22, 20)
        Me.SearchButton.TabIndex = 137
        Me.SearchButton.Text = "..."
        Me.SearchButton.ToolTip = "Open in Explorer"
        '
        'SearchText
        '
        Me.SearchText.Location = New System.Drawing.Point(14, 47)
        Me.SearchText.Name = "Txtaantalprojecten"
        Me.SearchText.Size = New System.Drawing.Size(389, 20)
        Me.SearchText.TabIndex = 136
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SearchLabel.Location = New System.Drawing.Point(14, 28)
        Me.SearchLabel.Name = "ExpectedChurnLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(229, 13)
        Me.SearchLabel.TabIndex = 135
        Me.SearchLabel.Text = "Aantal Projecten / Klant Export Bestand Locatie:"
        '
        'ResultLabel
        '
        Me.ResultLabel.Location = New System.Drawing.Point(383, 593)
        Me.ResultLabel.Name = "LabelControl36"
        Me.ResultLabel.Size = New System.Drawing.Size(36, 13)
        Me.ResultLabel.TabIndex = 116
        Me.ResultLabel.Text = "Opslaan:"
        '
        'LoadProgress
        '
        Me.LoadProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadProgress.Location = New System.Drawing.Point(5, 612)
        Me.LoadProgress.Name = "ProgressBarControl1"
        Me.LoadProgress.Properties.ShowTitle = True
        Me.LoadProgress.Properties.Step = 1
        Me.LoadProgress.Size = New System.Drawing.Size(787, 31)
        Me.LoadProgress.TabIndex = 115
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.ExportButton.Location = New System.Drawing.Point(16, 407)
        Me.ExportButton.Name = "BtnVernieuwKlanten"
        Me.ExportButton.Size = New System.Drawing.Size(99, 31)
        Me.ExportButton.TabIndex = 531
        Me.ExportButton.Text = "Stop Laden"
        Me.ExportButton.Visible = False
        '
        'PrintButton
        '
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.PrintButton.Location = New System.Drawing.Point(599, 370)
        Me.PrintButton.Name = "btnOpslaan"
        Me.PrintButton.Size = New System.Drawing.Size(160, 31)
        Me.PrintButton.TabIndex = 530
        Me.PrintButton.Text = "Exporteren Werkblad"
        '
        'CategoryGroup
        '
        Me.CategoryGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CategoryGroup.Controls.Add(Me.DetailTabs)
        Me.CategoryGroup.Location = New System.Drawing.Point(3, 447)
        Me.CategoryGroup.Name = "GroupControl2"
        Me.CategoryGroup.Size = New System.Drawing.Size(792, 140)
        Me.CategoryGroup.TabIndex = 532
        Me.CategoryGroup.Text = "Klantenlijst Bewerken"
        '
        'DetailTabs
        '
        Me.DetailTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailTabs.Location = New System.Drawing.Point(2, 23)
        Me.DetailTabs.Name = "XtraTabControl1"
        Me.DetailTabs.SelectedTabPage = Me.DetailPage
        Me.DetailTabs.Size = New System.Drawing.Size(788, 115)
        Me.DetailTabs.TabIndex = 0
        Me.DetailTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailPage})
        '
        'DetailPage
        '
        Me.DetailPage.Controls.Add(Me.NotesMemo)
        Me.DetailPage.Name = "XtraTabPage1"
        Me.DetailPage.Size = New System.Drawing.Size(786, 90)
        Me.DetailPage.Text = "Commentaar"
        '
        'NotesMemo
        '
        Me.NotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesMemo.Location = New System.Drawing.Point(0, 0)
        Me.NotesMemo.Name = "txtBodyCommentaar1"
        Me.NotesMemo.Properties.ReadOnly = True
        Me.NotesMemo.Size = New System.Drawing.Size(786, 90)
        Me.NotesMemo.TabIndex = 515
        '
        'ActiveCheck
        '
        Me.ActiveCheck.EditValue = True
        Me.ActiveCheck.Location = New System.Drawing.Point(321, 407)
        Me.ActiveCheck.Name = "chkCommentaar"
        Me.ActiveCheck.Properties.Caption = "Leveren Commentaar Hier in."
        Me.ActiveCheck.Size = New System.Drawing.Size(118, 20)
        ToolTipTitleItem6.Text = "Let op:"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Indien aangevinkt, werkblad met commentaar hier in leveren."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ActiveCheck.SuperTip = SuperToolTip6
        Me.ActiveCheck.TabIndex = 535
        '
        'AmountLabel
        '
        Me.AmountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AmountLabel.Appearance.Options.UseForeColor = True
        Me.AmountLabel.Appearance.Options.UseTextOptions = True
        Me.AmountLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AmountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.AmountLabel.Location = New System.Drawing.Point(60, 3)
        Me.AmountLabel.Name = "CustomLabelControl6"
        Me.AmountLabel.Size = New System.Drawing.Size(660, 13)
        ToolTipTitleItem7.Text = "Let op:"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Eindigt met getal van maanden te tonen"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.AmountLabel.SuperTip = SuperToolTip7
        Me.AmountLabel.TabIndex = 536
        Me.AmountLabel.Text = "*) Waarden blauw in selectie worden reeds getoond, ---Waarden rood worden verborg" & _
    "en."
        '
        'HintLabel
        '
        Me.HintLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HintLabel.Appearance.Options.UseForeColor = True
        Me.HintLabel.Appearance.Options.UseTextOptions = True
        Me.HintLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(60, 22)
        Me.HintLabel.Name = "Tijdtemp"
        Me.HintLabel.Size = New System.Drawing.Size(660, 13)
        ToolTipTitleItem8.Text = "Let op:"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Eindigt met getal van maanden te tonen"
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.HintLabel.SuperTip = SuperToolTip8
        Me.HintLabel.TabIndex = 537
        Me.HintLabel.Text = "Dubbelklik op rij om commentaar toe te voegen:"
        '
        'BrowseButton
        '
        Me.BrowseButton.ImageOptions.Image = ImageResources.GetBitmap99()
        Me.BrowseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BrowseButton.Location = New System.Drawing.Point(599, 407)
        Me.BrowseButton.Name = "LabelControl40"
        Me.BrowseButton.Size = New System.Drawing.Size(160, 31)
        Me.BrowseButton.TabIndex = 538
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = "Verwijder Gemarkeerde"
        '
        'RefreshButton
        '
        Me.RefreshButton.ImageOptions.Image = ImageResources.LoadBitmap087()
        Me.RefreshButton.Location = New System.Drawing.Point(271, 25)
        Me.RefreshButton.Name = "btnselecteerAlleRecords"
        Me.RefreshButton.Size = New System.Drawing.Size(154, 20)
        Me.RefreshButton.TabIndex = 363
        Me.RefreshButton.Text = "Excel Exporteren"
        Me.RefreshButton.ToolTip = "Exporteren Naar Excel / Werkblad"
        '
        'DateRangeForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 645)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.HintLabel)
        Me.Controls.Add(Me.AmountLabel)
        Me.Controls.Add(Me.ActiveCheck)
        Me.Controls.Add(Me.ResultLabel)
        Me.Controls.Add(Me.CategoryGroup)
        Me.Controls.Add(Me.LoadProgress)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.MainGroup)
        Me.Name = "frmRwskn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analyse Factuur"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ShowAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.CodeFilterText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        Me.ActionGroup.PerformLayout()
        CType(Me.RegionList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ReportText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CategoryGroup.ResumeLayout(False)
        CType(Me.DetailTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailTabs.ResumeLayout(False)
        Me.DetailPage.ResumeLayout(False)
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        ' The controls the code uses that the designer does not create, in one scrolling panel.
        Me.ContractList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ItemList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.txt_Content = New DevExpress.XtraEditors.MemoEdit()
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Bottom
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.ContractList, Me.ItemList, Me.txt_Content})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShowAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CodeFilterText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents MainLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents NameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LoadProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CategoryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ActiveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton

    ' Controls the code uses that no piece declares.
    Friend WithEvents ContractList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ItemList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents txt_Content As DevExpress.XtraEditors.MemoEdit

End Class
