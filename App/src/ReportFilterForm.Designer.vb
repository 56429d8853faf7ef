<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm))
        Me.CriteriaGroup = New DevExpress.XtraEditors.GroupControl()
        Me.UseDateRangeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeDetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PagesDialogButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CategorySelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetFiltersButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToDateLabel = New System.Windows.Forms.Label()
        Me.FromDateLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ItemCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridViewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdFilterAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFilterAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextPickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShowProgressCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CriteriaGroup.SuspendLayout()
        CType(Me.UseDateRangeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategorySelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdFilterAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExportGroup.SuspendLayout()
        CType(Me.ExportTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowProgressCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CriteriaGroup
        '
        Me.CriteriaGroup.Controls.Add(Me.UseDateRangeCheck)
        Me.CriteriaGroup.Controls.Add(Me.IncludeDetailsCheck)
        Me.CriteriaGroup.Controls.Add(Me.PagesDialogButton)
        Me.CriteriaGroup.Controls.Add(Me.ProductCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.CategoryCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.ProductSelector)
        Me.CriteriaGroup.Controls.Add(Me.CategorySelector)
        Me.CriteriaGroup.Controls.Add(Me.ResetFiltersButton)
        Me.CriteriaGroup.Controls.Add(Me.ToDateLabel)
        Me.CriteriaGroup.Controls.Add(Me.FromDateLabel)
        Me.CriteriaGroup.Controls.Add(Me.ToDateEdit)
        Me.CriteriaGroup.Controls.Add(Me.FromDateEdit)
        Me.CriteriaGroup.Controls.Add(Me.ItemCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.PageSelector)
        Me.CriteriaGroup.Location = New System.Drawing.Point(3, 12)
        Me.CriteriaGroup.Name = "CriteriaGroup"
        Me.CriteriaGroup.Size = New System.Drawing.Size(456, 266)
        Me.CriteriaGroup.TabIndex = 0
        Me.CriteriaGroup.Text = "Filter Data"
        '
        'UseDateRangeCheck
        '
        Me.UseDateRangeCheck.EditValue = True
        Me.UseDateRangeCheck.Location = New System.Drawing.Point(260, 227)
        Me.UseDateRangeCheck.Name = "UseDateRangeCheck"
        Me.UseDateRangeCheck.Properties.Caption = "Include sub-area"
        Me.UseDateRangeCheck.Size = New System.Drawing.Size(139, 19)
        Me.UseDateRangeCheck.TabIndex = 102
        Me.UseDateRangeCheck.ToolTip = "Include child data in Area"
        '
        'IncludeDetailsCheck
        '
        Me.IncludeDetailsCheck.EditValue = True
        Me.IncludeDetailsCheck.Location = New System.Drawing.Point(95, 227)
        Me.IncludeDetailsCheck.Name = "IncludeDetailsCheck"
        Me.IncludeDetailsCheck.Properties.Caption = "Include sub-group"
        Me.IncludeDetailsCheck.Size = New System.Drawing.Size(129, 19)
        Me.IncludeDetailsCheck.TabIndex = 101
        Me.IncludeDetailsCheck.ToolTip = "Include child data in Group"
        '
        'PagesDialogButton
        '
        Me.PagesDialogButton.Image = ImageResources.GetBitmap42()
        Me.PagesDialogButton.Location = New System.Drawing.Point(373, 110)
        Me.PagesDialogButton.Name = "PagesDialogButton"
        Me.PagesDialogButton.Size = New System.Drawing.Size(26, 20)
        Me.PagesDialogButton.TabIndex = 99
        Me.PagesDialogButton.TabStop = False
        Me.PagesDialogButton.ToolTip = "Open Items Browse Form"
        '
        'ProductCountLabel
        '
        Me.ProductCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ProductCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.ProductCountLabel.Name = "ProductCountLabel"
        Me.ProductCountLabel.Size = New System.Drawing.Size(116, 13)
        Me.ProductCountLabel.TabIndex = 98
        Me.ProductCountLabel.Text = "Owner Group Selected:"
        '
        'CategoryCountLabel
        '
        Me.CategoryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CategoryCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.CategoryCountLabel.Name = "CategoryCountLabel"
        Me.CategoryCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.CategoryCountLabel.TabIndex = 97
        Me.CategoryCountLabel.Text = "Owner Area Selected:"
        '
        'ProductSelector
        '
        Me.ProductSelector.Location = New System.Drawing.Point(97, 196)
        Me.ProductSelector.Name = "ProductSelector"
        Me.ProductSelector.Properties.AllowMultiSelect = True
        Me.ProductSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductSelector.Properties.DropDownRows = 9
        Me.ProductSelector.Properties.SelectAllItemCaption = "All"
        Me.ProductSelector.Size = New System.Drawing.Size(302, 20)
        Me.ProductSelector.TabIndex = 96
        '
        'CategorySelector
        '
        Me.CategorySelector.Location = New System.Drawing.Point(97, 154)
        Me.CategorySelector.Name = "CategorySelector"
        Me.CategorySelector.Properties.AllowMultiSelect = True
        Me.CategorySelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategorySelector.Properties.DropDownRows = 9
        Me.CategorySelector.Properties.SelectAllItemCaption = "All"
        Me.CategorySelector.Size = New System.Drawing.Size(302, 20)
        Me.CategorySelector.TabIndex = 95
        '
        'ResetFiltersButton
        '
        Me.ResetFiltersButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetFiltersButton.Name = "ResetFiltersButton"
        Me.ResetFiltersButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetFiltersButton.TabIndex = 94
        Me.ResetFiltersButton.Text = "Check All"
        '
        'ToDateLabel
        '
        Me.ToDateLabel.AutoSize = True
        Me.ToDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToDateLabel.Name = "ToDateLabel"
        Me.ToDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToDateLabel.TabIndex = 93
        Me.ToDateLabel.Text = "From"
        '
        'FromDateLabel
        '
        Me.FromDateLabel.AutoSize = True
        Me.FromDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromDateLabel.Name = "FromDateLabel"
        Me.FromDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromDateLabel.TabIndex = 90
        Me.FromDateLabel.Text = "Date:"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 92
        Me.ToDateEdit.TabStop = False
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'ItemCountLabel
        '
        Me.ItemCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ItemCountLabel.Location = New System.Drawing.Point(97, 94)
        Me.ItemCountLabel.Name = "ItemCountLabel"
        Me.ItemCountLabel.Size = New System.Drawing.Size(63, 13)
        Me.ItemCountLabel.TabIndex = 79
        Me.ItemCountLabel.Text = "Owner Item:"
        '
        'PageSelector
        '
        Me.PageSelector.Location = New System.Drawing.Point(97, 110)
        Me.PageSelector.Name = "PageSelector"
        Me.PageSelector.Properties.AllowMultiSelect = True
        Me.PageSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageSelector.Properties.DropDownRows = 9
        Me.PageSelector.Properties.SelectAllItemCaption = "All"
        Me.PageSelector.Size = New System.Drawing.Size(275, 20)
        Me.PageSelector.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(3, 409)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(110, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "View Email"
        '
        'GridViewButton
        '
        Me.GridViewButton.Image = ImageResources.GetBitmap090()
        Me.GridViewButton.Location = New System.Drawing.Point(3, 448)
        Me.GridViewButton.Name = "GridViewButton"
        Me.GridViewButton.Size = New System.Drawing.Size(110, 31)
        Me.GridViewButton.TabIndex = 2
        Me.GridViewButton.Text = "Export To .dt"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ThirdFilterAllCheck)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterLabel)
        Me.FilterGroup.Controls.Add(Me.SecondFilterAllCheck)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCombo)
        Me.FilterGroup.Controls.Add(Me.SecondFilterLabel)
        Me.FilterGroup.Controls.Add(Me.FirstFilterAllCheck)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCombo)
        Me.FilterGroup.Controls.Add(Me.FirstFilterLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 284)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(456, 119)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = "Sort By"
        '
        'ThirdFilterAllCheck
        '
        Me.ThirdFilterAllCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdFilterAllCheck.Name = "ThirdFilterAllCheck"
        Me.ThirdFilterAllCheck.Properties.Caption = "Ascending"
        Me.ThirdFilterAllCheck.Size = New System.Drawing.Size(77, 19)
        Me.ThirdFilterAllCheck.TabIndex = 108
        '
        'ThirdFilterCombo
        '
        Me.ThirdFilterCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdFilterCombo.Name = "ThirdFilterCombo"
        Me.ThirdFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFilterCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.ThirdFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdFilterCombo.TabIndex = 106
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = "ThirdFilterLabel"
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 107
        Me.ThirdFilterLabel.Text = "3rd Sort By"
        '
        'SecondFilterAllCheck
        '
        Me.SecondFilterAllCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondFilterAllCheck.Name = "SecondFilterAllCheck"
        Me.SecondFilterAllCheck.Properties.Caption = "Ascending"
        Me.SecondFilterAllCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondFilterAllCheck.TabIndex = 104
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFilterCombo.Name = "SecondFilterCombo"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = "SecondFilterLabel"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = "2nd Sort By"
        '
        'FirstFilterAllCheck
        '
        Me.FirstFilterAllCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstFilterAllCheck.Name = "FirstFilterAllCheck"
        Me.FirstFilterAllCheck.Properties.Caption = "Ascending"
        Me.FirstFilterAllCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstFilterAllCheck.TabIndex = 99
        '
        'FirstFilterCombo
        '
        Me.FirstFilterCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstFilterCombo.Name = "FirstFilterCombo"
        Me.FirstFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.FirstFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstFilterCombo.TabIndex = 95
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFilterLabel.Name = "FirstFilterLabel"
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 96
        Me.FirstFilterLabel.Text = "1st Sort By"
        '
        'ExportGroup
        '
        Me.ExportGroup.Controls.Add(Me.ExportLabel)
        Me.ExportGroup.Controls.Add(Me.ExportTextEdit)
        Me.ExportGroup.Controls.Add(Me.TextPickerButton)
        Me.ExportGroup.Location = New System.Drawing.Point(119, 409)
        Me.ExportGroup.Name = "ExportGroup"
        Me.ExportGroup.Size = New System.Drawing.Size(340, 70)
        Me.ExportGroup.TabIndex = 12
        Me.ExportGroup.Text = "Options"
        '
        'ExportLabel
        '
        Me.ExportLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExportLabel.Location = New System.Drawing.Point(15, 25)
        Me.ExportLabel.Name = "ExportLabel"
        Me.ExportLabel.Size = New System.Drawing.Size(124, 13)
        Me.ExportLabel.TabIndex = 269
        Me.ExportLabel.Text = "Mailing List Customer Name:"
        '
        'ExportTextEdit
        '
        Me.ExportTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.ExportTextEdit.Name = "ExportTextEdit"
        Me.ExportTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ExportTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.ExportTextEdit.TabIndex = 267
        '
        'TextPickerButton
        '
        Me.TextPickerButton.Location = New System.Drawing.Point(307, 44)
        Me.TextPickerButton.Name = "TextPickerButton"
        Me.TextPickerButton.Size = New System.Drawing.Size(23, 19)
        Me.TextPickerButton.TabIndex = 268
        Me.TextPickerButton.Text = "..."
        '
        'ShowProgressCheck
        '
        Me.ShowProgressCheck.EditValue = True
        Me.ShowProgressCheck.Location = New System.Drawing.Point(12, 485)
        Me.ShowProgressCheck.Name = "ShowProgressCheck"
        Me.ShowProgressCheck.Properties.Caption = "Send to all Categorised Customers E-mail List?"
        Me.ShowProgressCheck.Size = New System.Drawing.Size(224, 19)
        ToolTipTitleItem1.Text = "Send"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ShowProgressCheck.SuperTip = SuperToolTip1
        Me.ShowProgressCheck.TabIndex = 141
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(3, 510)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(456, 68)
        Me.ProgressGroup.TabIndex = 142
        Me.ProgressGroup.Text = "Progress Status"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ReportFilterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 585)
        Me.Controls.Add(Me.ShowProgressCheck)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.ExportGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.GridViewButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.CriteriaGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Working Page"
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CriteriaGroup.ResumeLayout(False)
        Me.CriteriaGroup.PerformLayout()
        CType(Me.UseDateRangeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategorySelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdFilterAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExportGroup.ResumeLayout(False)
        Me.ExportGroup.PerformLayout()
        CType(Me.ExportTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowProgressCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents GridViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondFilterAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdFilterAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetFiltersButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToDateLabel As System.Windows.Forms.Label
    Friend WithEvents FromDateLabel As System.Windows.Forms.Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ProductSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CategorySelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PagesDialogButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeDetailsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents UseDateRangeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextPickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowProgressCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
End Class
