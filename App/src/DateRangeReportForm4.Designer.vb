<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm4))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CategoryList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDate = New DevExpress.XtraEditors.DateEdit()
        Me.FromDate = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenGridButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsGroupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceText = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ShowProgressCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTab = New DevExpress.XtraTab.XtraTabPage()
        Me.FirstTabCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstTabCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstTabLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstTabOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstTabSecondCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstTabSecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstTabThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstTabThirdCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstTabThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTab = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondTabCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondTabCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondTabLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTabSecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondTabSecondCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondTabSecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTabThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondTabThirdCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondTabThirdLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ApplyFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ReferenceText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowProgressCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTabs.SuspendLayout()
        Me.FirstTab.SuspendLayout()
        CType(Me.FirstTabCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTabCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTabOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTabSecondCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTabThirdCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTabThirdCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTab.SuspendLayout()
        CType(Me.SecondTabCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTabCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTabSecondCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTabSecondCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTabThirdCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTabThirdCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ApplyFilterCheck)
        Me.FilterGroup.Controls.Add(Me.IncludeAllCheck)
        Me.FilterGroup.Controls.Add(Me.LookupButton)
        Me.FilterGroup.Controls.Add(Me.ProductCountLabel)
        Me.FilterGroup.Controls.Add(Me.CategoryCountLabel)
        Me.FilterGroup.Controls.Add(Me.ProductList)
        Me.FilterGroup.Controls.Add(Me.CategoryList)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.ToDate)
        Me.FilterGroup.Controls.Add(Me.FromDate)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "GroupControl1"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 249)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "Okresy sprzedaży"
        '
        'ApplyFilterCheck
        '
        Me.ApplyFilterCheck.Location = New System.Drawing.Point(260, 222)
        Me.ApplyFilterCheck.Name = "CheckEdit2"
        Me.ApplyFilterCheck.Properties.Caption = "Wszystkie firmy"
        Me.ApplyFilterCheck.Size = New System.Drawing.Size(139, 19)
        Me.ApplyFilterCheck.TabIndex = 102
        Me.ApplyFilterCheck.ToolTip = "Bez względu na nr firmy"
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.EditValue = True
        Me.IncludeAllCheck.Location = New System.Drawing.Point(95, 222)
        Me.IncludeAllCheck.Name = "CheckEdit1"
        Me.IncludeAllCheck.Properties.Caption = "Zaznacz wszystkie"
        Me.IncludeAllCheck.Size = New System.Drawing.Size(129, 19)
        Me.IncludeAllCheck.TabIndex = 101
        Me.IncludeAllCheck.ToolTip = "Kliknij znacznik aby zaznaczyć wszystkie Grupy towarowe, Operatorów i Gatunki"
        '
        'LookupButton
        '
        Me.LookupButton.Image = ImageResources.GetBitmap42()
        Me.LookupButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.LookupButton.Location = New System.Drawing.Point(97, 105)
        Me.LookupButton.Name = "SimpleButton1"
        Me.LookupButton.Size = New System.Drawing.Size(302, 25)
        Me.LookupButton.TabIndex = 99
        Me.LookupButton.TabStop = False
        Me.LookupButton.Text = "Sortuj"
        '
        'ProductCountLabel
        '
        Me.ProductCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProductCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.ProductCountLabel.Name = "LabelControl6"
        Me.ProductCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.ProductCountLabel.TabIndex = 98
        Me.ProductCountLabel.Text = "Wybierz Gatunek"
        '
        'CategoryCountLabel
        '
        Me.CategoryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CategoryCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.CategoryCountLabel.Name = "LabelControl5"
        Me.CategoryCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.CategoryCountLabel.TabIndex = 97
        Me.CategoryCountLabel.Text = "Wybierz sprzedawców"
        '
        'ProductList
        '
        Me.ProductList.Location = New System.Drawing.Point(97, 196)
        Me.ProductList.Name = "CheckedComboBoxEdit2"
        Me.ProductList.Properties.AllowMultiSelect = True
        Me.ProductList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductList.Properties.DropDownRows = 9
        Me.ProductList.Properties.SelectAllItemCaption = "Zaznacz wszystkie"
        Me.ProductList.Size = New System.Drawing.Size(302, 20)
        Me.ProductList.TabIndex = 96
        '
        'CategoryList
        '
        Me.CategoryList.Location = New System.Drawing.Point(97, 154)
        Me.CategoryList.Name = "CheckedComboBoxEdit1"
        Me.CategoryList.Properties.AllowMultiSelect = True
        Me.CategoryList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryList.Properties.DropDownRows = 9
        Me.CategoryList.Properties.SelectAllItemCaption = "Zaznacz wszystkie"
        Me.CategoryList.Size = New System.Drawing.Size(302, 20)
        Me.CategoryList.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "SimpleButton4"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Blokady"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToLabel.Name = "Label4"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "Rok2"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromLabel.Name = "Label3"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "Rok"
        '
        'ToDate
        '
        Me.ToDate.EditValue = Nothing
        Me.ToDate.Location = New System.Drawing.Point(314, 61)
        Me.ToDate.Name = "DateEdit2"
        CType(Me.ToDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDate.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.ToDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.ToDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.ToDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy"
        CType(Me.ToDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        Me.ToDate.Properties.ShowWeekNumbers = True
        Me.ToDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDate.Size = New System.Drawing.Size(85, 20)
        Me.ToDate.TabIndex = 92
        Me.ToDate.TabStop = False
        '
        'FromDate
        '
        Me.FromDate.EditValue = Nothing
        Me.FromDate.Location = New System.Drawing.Point(314, 35)
        Me.FromDate.Name = "DateEdit1"
        CType(Me.FromDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDate.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
        Me.FromDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.EditFormat.FormatString = "dd.MM.yyyy"
        Me.FromDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.FromDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd.MM.yyyy"
        CType(Me.FromDate.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        Me.FromDate.Properties.ShowWeekNumbers = True
        Me.FromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDate.Size = New System.Drawing.Size(85, 20)
        Me.FromDate.TabIndex = 91
        Me.FromDate.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 409)
        Me.PreviewButton.Name = "SimpleButton7"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Podgląd"
        '
        'OpenGridButton
        '
        Me.OpenGridButton.Image = ImageResources.GetBitmap090()
        Me.OpenGridButton.Location = New System.Drawing.Point(12, 448)
        Me.OpenGridButton.Name = "SimpleButton8"
        Me.OpenGridButton.Size = New System.Drawing.Size(101, 31)
        Me.OpenGridButton.TabIndex = 2
        Me.OpenGridButton.Text = "Anuluj"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.OptionsGroupLabel)
        Me.OptionsGroup.Controls.Add(Me.ReferenceText)
        Me.OptionsGroup.Controls.Add(Me.BrowseButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(119, 410)
        Me.OptionsGroup.Name = "GroupControl2"
        Me.OptionsGroup.Size = New System.Drawing.Size(340, 70)
        Me.OptionsGroup.TabIndex = 12
        Me.OptionsGroup.Text = " Wybierz plik raportu "
        '
        'OptionsGroupLabel
        '
        Me.OptionsGroupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.OptionsGroupLabel.Location = New System.Drawing.Point(15, 25)
        Me.OptionsGroupLabel.Name = "LabelControl7"
        Me.OptionsGroupLabel.Size = New System.Drawing.Size(124, 13)
        Me.OptionsGroupLabel.TabIndex = 269
        Me.OptionsGroupLabel.Text = "Plik raportu"
        '
        'ReferenceText
        '
        Me.ReferenceText.Location = New System.Drawing.Point(15, 44)
        Me.ReferenceText.Name = "TextEdit1"
        CType(Me.ReferenceText.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReferenceText.Size = New System.Drawing.Size(292, 20)
        Me.ReferenceText.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "SimpleButton10"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(12, 522)
        Me.ProgressGroup.Name = "GroupControl4"
        Me.ProgressGroup.Size = New System.Drawing.Size(447, 68)
        Me.ProgressGroup.TabIndex = 139
        Me.ProgressGroup.Text = "Pasek postępu"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBarControl1"
        CType(Me.ProgressBar.Properties, DevExpress.XtraEditors.Repository.RepositoryItemBaseProgressBar).ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ShowProgressCheck
        '
        Me.ShowProgressCheck.EditValue = True
        Me.ShowProgressCheck.Location = New System.Drawing.Point(15, 497)
        Me.ShowProgressCheck.Name = "CheckEdit3"
        Me.ShowProgressCheck.Properties.Caption = "Paraller - kilka rapotrtów na raz"
        Me.ShowProgressCheck.Size = New System.Drawing.Size(235, 19)
        ToolTipTitleItem1.Text = "Uwaga"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("resource.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ShowProgressCheck.SuperTip = SuperToolTip1
        Me.ShowProgressCheck.TabIndex = 103
        '
        'CancelButton
        '
        Me.CancelButton.Image = ImageResources.GetBitmap0142()
        Me.CancelButton.Location = New System.Drawing.Point(353, 488)
        Me.CancelButton.Name = "SimpleButton9"
        Me.CancelButton.Size = New System.Drawing.Size(101, 28)
        Me.CancelButton.TabIndex = 140
        Me.CancelButton.Text = "Pomoc"
        Me.CancelButton.Visible = False
        '
        'OptionsTabs
        '
        Me.OptionsTabs.Location = New System.Drawing.Point(12, 267)
        Me.OptionsTabs.Name = "XtraTabControl2"
        Me.OptionsTabs.SelectedTabPage = Me.FirstTab
        Me.OptionsTabs.Size = New System.Drawing.Size(447, 136)
        Me.OptionsTabs.TabIndex = 141
        Me.OptionsTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.FirstTab, Me.SecondTab})
        '
        'FirstTab
        '
        Me.FirstTab.Controls.Add(Me.FirstTabCheck)
        Me.FirstTab.Controls.Add(Me.FirstTabCombo)
        Me.FirstTab.Controls.Add(Me.FirstTabLabel)
        Me.FirstTab.Controls.Add(Me.FirstTabOptionCheck)
        Me.FirstTab.Controls.Add(Me.FirstTabSecondCombo)
        Me.FirstTab.Controls.Add(Me.FirstTabSecondLabel)
        Me.FirstTab.Controls.Add(Me.FirstTabThirdCheck)
        Me.FirstTab.Controls.Add(Me.FirstTabThirdCombo)
        Me.FirstTab.Controls.Add(Me.FirstTabThirdLabel)
        Me.FirstTab.Name = "XtraTabPage2"
        Me.FirstTab.Size = New System.Drawing.Size(441, 108)
        Me.FirstTab.Text = "Sortowanie 1"
        '
        'FirstTabCheck
        '
        Me.FirstTabCheck.Location = New System.Drawing.Point(345, 76)
        Me.FirstTabCheck.Name = "CheckEdit5"
        Me.FirstTabCheck.Properties.Caption = "Rosnąco"
        Me.FirstTabCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstTabCheck.TabIndex = 126
        '
        'FirstTabCombo
        '
        Me.FirstTabCombo.Location = New System.Drawing.Point(103, 74)
        Me.FirstTabCombo.Name = "ComboBoxEdit2"
        Me.FirstTabCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstTabCombo.Properties.Items.AddRange(New Object() {"Brak", "Data od-do", "Data od", "Data do", "Firma", "Operator", "Rodzaj dokumentu", "Grupa glowna ", "Grupa", "Symbol", "Kontrahent", "Miejscowosc dostawy", "Wojewodztwo", "Kurs waluty", "Data faktury", "Data realizacji", "Data platnosci"})
        Me.FirstTabCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstTabCombo.TabIndex = 124
        '
        'FirstTabLabel
        '
        Me.FirstTabLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstTabLabel.Location = New System.Drawing.Point(19, 77)
        Me.FirstTabLabel.Name = "LabelControl3"
        Me.FirstTabLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstTabLabel.TabIndex = 125
        Me.FirstTabLabel.Text = "Sortuj wg:"
        '
        'FirstTabOptionCheck
        '
        Me.FirstTabOptionCheck.Location = New System.Drawing.Point(345, 50)
        Me.FirstTabOptionCheck.Name = "CheckEdit6"
        Me.FirstTabOptionCheck.Properties.Caption = "Rosnąco"
        Me.FirstTabOptionCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstTabOptionCheck.TabIndex = 123
        '
        'FirstTabSecondCombo
        '
        Me.FirstTabSecondCombo.Location = New System.Drawing.Point(103, 48)
        Me.FirstTabSecondCombo.Name = "ComboBoxEdit7"
        Me.FirstTabSecondCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstTabSecondCombo.Properties.Items.AddRange(New Object() {"Brak", "Data od-do", "Data od", "Data do", "Firma", "Operator", "Rodzaj dokumentu", "Grupa glowna ", "Grupa", "Symbol", "Kontrahent", "Miejscowosc dostawy", "Wojewodztwo", "Kurs waluty", "Data faktury", "Data realizacji", "Data platnosci"})
        Me.FirstTabSecondCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstTabSecondCombo.TabIndex = 121
        '
        'FirstTabSecondLabel
        '
        Me.FirstTabSecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstTabSecondLabel.Location = New System.Drawing.Point(19, 51)
        Me.FirstTabSecondLabel.Name = "LabelControl2"
        Me.FirstTabSecondLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstTabSecondLabel.TabIndex = 122
        Me.FirstTabSecondLabel.Text = "Sortuj wg:"
        '
        'FirstTabThirdCheck
        '
        Me.FirstTabThirdCheck.Location = New System.Drawing.Point(345, 23)
        Me.FirstTabThirdCheck.Name = "CheckEdit7"
        Me.FirstTabThirdCheck.Properties.Caption = "Rosnąco"
        Me.FirstTabThirdCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstTabThirdCheck.TabIndex = 120
        '
        'FirstTabThirdCombo
        '
        Me.FirstTabThirdCombo.Location = New System.Drawing.Point(103, 22)
        Me.FirstTabThirdCombo.Name = "ComboBoxEdit1"
        Me.FirstTabThirdCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstTabThirdCombo.Properties.Items.AddRange(New Object() {"Brak", "Data od-do", "Data od", "Data do", "Firma", "Operator", "Rodzaj dokumentu", "Grupa glowna ", "Grupa", "Symbol", "Kontrahent", "Miejscowosc dostawy", "Wojewodztwo", "Kurs waluty", "Data faktury", "Data realizacji", "Data platnosci"})
        Me.FirstTabThirdCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstTabThirdCombo.TabIndex = 118
        '
        'FirstTabThirdLabel
        '
        Me.FirstTabThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstTabThirdLabel.Location = New System.Drawing.Point(19, 25)
        Me.FirstTabThirdLabel.Name = "LabelControl12"
        Me.FirstTabThirdLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstTabThirdLabel.TabIndex = 119
        Me.FirstTabThirdLabel.Text = "Sortuj wg:"
        '
        'SecondTab
        '
        Me.SecondTab.Controls.Add(Me.SecondTabCheck)
        Me.SecondTab.Controls.Add(Me.SecondTabCombo)
        Me.SecondTab.Controls.Add(Me.SecondTabLabel)
        Me.SecondTab.Controls.Add(Me.SecondTabSecondCheck)
        Me.SecondTab.Controls.Add(Me.SecondTabSecondCombo)
        Me.SecondTab.Controls.Add(Me.SecondTabSecondLabel)
        Me.SecondTab.Controls.Add(Me.SecondTabThirdCheck)
        Me.SecondTab.Controls.Add(Me.SecondTabThirdCombo)
        Me.SecondTab.Controls.Add(Me.SecondTabThirdLabel)
        Me.SecondTab.Name = "XtraTabPage1"
        Me.SecondTab.Size = New System.Drawing.Size(441, 108)
        Me.SecondTab.Text = "Sortowanie 0"
        '
        'SecondTabCheck
        '
        Me.SecondTabCheck.Location = New System.Drawing.Point(345, 76)
        Me.SecondTabCheck.Name = "CheckEdit11"
        Me.SecondTabCheck.Properties.Caption = "Rosnąco"
        Me.SecondTabCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondTabCheck.TabIndex = 117
        '
        'SecondTabCombo
        '
        Me.SecondTabCombo.Location = New System.Drawing.Point(103, 74)
        Me.SecondTabCombo.Name = "ComboBoxEdit8"
        Me.SecondTabCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondTabCombo.Properties.Items.AddRange(New Object() {"Firma+Dzień", "Data od-do", "Data od", "Data do"})
        Me.SecondTabCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondTabCombo.TabIndex = 115
        '
        'SecondTabLabel
        '
        Me.SecondTabLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondTabLabel.Location = New System.Drawing.Point(19, 77)
        Me.SecondTabLabel.Name = "LabelControl10"
        Me.SecondTabLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondTabLabel.TabIndex = 116
        Me.SecondTabLabel.Text = "Sortuj wg:"
        '
        'SecondTabSecondCheck
        '
        Me.SecondTabSecondCheck.Location = New System.Drawing.Point(345, 50)
        Me.SecondTabSecondCheck.Name = "CheckEdit12"
        Me.SecondTabSecondCheck.Properties.Caption = "Rosnąco"
        Me.SecondTabSecondCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondTabSecondCheck.TabIndex = 114
        '
        'SecondTabSecondCombo
        '
        Me.SecondTabSecondCombo.Location = New System.Drawing.Point(103, 48)
        Me.SecondTabSecondCombo.Name = "ComboBoxEdit9"
        Me.SecondTabSecondCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondTabSecondCombo.Properties.Items.AddRange(New Object() {"Firma+Dzień", "Data od-do", "Data od", "Data do"})
        Me.SecondTabSecondCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondTabSecondCombo.TabIndex = 112
        '
        'SecondTabSecondLabel
        '
        Me.SecondTabSecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondTabSecondLabel.Location = New System.Drawing.Point(19, 51)
        Me.SecondTabSecondLabel.Name = "LabelControl8"
        Me.SecondTabSecondLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondTabSecondLabel.TabIndex = 113
        Me.SecondTabSecondLabel.Text = "Sortuj wg:"
        '
        'SecondTabThirdCheck
        '
        Me.SecondTabThirdCheck.Location = New System.Drawing.Point(345, 23)
        Me.SecondTabThirdCheck.Name = "CheckEdit13"
        Me.SecondTabThirdCheck.Properties.Caption = "Rosnąco"
        Me.SecondTabThirdCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondTabThirdCheck.TabIndex = 111
        '
        'SecondTabThirdCombo
        '
        Me.SecondTabThirdCombo.Location = New System.Drawing.Point(103, 22)
        Me.SecondTabThirdCombo.Name = "ComboBoxEdit6"
        Me.SecondTabThirdCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondTabThirdCombo.Properties.Items.AddRange(New Object() {"Firma+Dzień", "Data od-do", "Data od", "Data do"})
        Me.SecondTabThirdCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondTabThirdCombo.TabIndex = 109
        '
        'SecondTabThirdLabel
        '
        Me.SecondTabThirdLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondTabThirdLabel.Location = New System.Drawing.Point(19, 25)
        Me.SecondTabThirdLabel.Name = "LabelControl11"
        Me.SecondTabThirdLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondTabThirdLabel.TabIndex = 110
        Me.SecondTabThirdLabel.Text = "Sortuj wg:"
        '
        'DateRangeReportForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 593)
        Me.Controls.Add(Me.OptionsTabs)
        Me.Controls.Add(Me.CancelButton)
        Me.Controls.Add(Me.ShowProgressCheck)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.OpenGridButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeReportForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Wydruk operatora"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ApplyFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ReferenceText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowProgressCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTabs.ResumeLayout(False)
        Me.FirstTab.ResumeLayout(False)
        Me.FirstTab.PerformLayout()
        CType(Me.FirstTabCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTabCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTabOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTabSecondCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTabThirdCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTabThirdCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTab.ResumeLayout(False)
        Me.SecondTab.PerformLayout()
        CType(Me.SecondTabCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTabCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTabSecondCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTabSecondCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTabThirdCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTabThirdCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenGridButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ProductList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CategoryList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ApplyFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OptionsGroupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ShowProgressCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FirstTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FirstTabCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstTabCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstTabLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstTabOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstTabSecondCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstTabSecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstTabThirdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstTabThirdCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstTabThirdLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondTabCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondTabCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondTabLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTabSecondCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondTabSecondCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondTabSecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondTabThirdCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondTabThirdCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondTabThirdLabel As DevExpress.XtraEditors.LabelControl
End Class
