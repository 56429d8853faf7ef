<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportParametersForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm5))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ApplyFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CategoryPickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemPickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SupplierCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CategorySelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ItemCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToDateCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstOperatorCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondOperatorCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DataReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ApplyFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategorySelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstOperatorCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondOperatorCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonGroup.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.ApplyFilterCheck)
        Me.MainGroup.Controls.Add(Me.IncludeOptionCheck)
        Me.MainGroup.Controls.Add(Me.CategoryPickerButton)
        Me.MainGroup.Controls.Add(Me.ItemPickerButton)
        Me.MainGroup.Controls.Add(Me.RegionCountLabel)
        Me.MainGroup.Controls.Add(Me.RegionSelector)
        Me.MainGroup.Controls.Add(Me.SupplierCountLabel)
        Me.MainGroup.Controls.Add(Me.CategoryCountLabel)
        Me.MainGroup.Controls.Add(Me.SupplierSelector)
        Me.MainGroup.Controls.Add(Me.CategorySelector)
        Me.MainGroup.Controls.Add(Me.ResetButton)
        Me.MainGroup.Controls.Add(Me.ToLabel)
        Me.MainGroup.Controls.Add(Me.FromLabel)
        Me.MainGroup.Controls.Add(Me.ToDateEdit)
        Me.MainGroup.Controls.Add(Me.FromDateEdit)
        Me.MainGroup.Controls.Add(Me.ItemCountLabel)
        Me.MainGroup.Controls.Add(Me.ItemSelector)
        Me.MainGroup.Location = New System.Drawing.Point(12, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(447, 287)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Pilihan"
        '
        'ApplyFilterCheck
        '
        Me.ApplyFilterCheck.EditValue = True
        Me.ApplyFilterCheck.Location = New System.Drawing.Point(260, 258)
        Me.ApplyFilterCheck.Name = "ApplyFilterCheck"
        Me.ApplyFilterCheck.Properties.Caption = "Faktur Blm Jatuh Tempo"
        Me.ApplyFilterCheck.Size = New System.Drawing.Size(139, 19)
        Me.ApplyFilterCheck.TabIndex = 104
        Me.ApplyFilterCheck.ToolTip = "faktur yg belum jatuh tempo"
        '
        'IncludeOptionCheck
        '
        Me.IncludeOptionCheck.EditValue = True
        Me.IncludeOptionCheck.Location = New System.Drawing.Point(95, 258)
        Me.IncludeOptionCheck.Name = "IncludeOptionCheck"
        Me.IncludeOptionCheck.Properties.Caption = "Faktur Blm Lunas"
        Me.IncludeOptionCheck.Size = New System.Drawing.Size(129, 19)
        Me.IncludeOptionCheck.TabIndex = 103
        Me.IncludeOptionCheck.ToolTip = "faktur yg belum lunas"
        '
        'CategoryPickerButton
        '
        Me.CategoryPickerButton.Image = ImageResources.GetBitmap42()
        Me.CategoryPickerButton.Location = New System.Drawing.Point(373, 229)
        Me.CategoryPickerButton.Name = "CategoryPickerButton"
        Me.CategoryPickerButton.Size = New System.Drawing.Size(26, 20)
        Me.CategoryPickerButton.TabIndex = 102
        Me.CategoryPickerButton.TabStop = False
        Me.CategoryPickerButton.ToolTip = "refresh data"
        '
        'ItemPickerButton
        '
        Me.ItemPickerButton.Image = ImageResources.GetBitmap42()
        Me.ItemPickerButton.Location = New System.Drawing.Point(373, 98)
        Me.ItemPickerButton.Name = "ItemPickerButton"
        Me.ItemPickerButton.Size = New System.Drawing.Size(26, 20)
        Me.ItemPickerButton.TabIndex = 101
        Me.ItemPickerButton.TabStop = False
        Me.ItemPickerButton.ToolTip = "Membuat data baru"
        '
        'RegionCountLabel
        '
        Me.RegionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RegionCountLabel.Location = New System.Drawing.Point(97, 210)
        Me.RegionCountLabel.Name = "RegionCountLabel"
        Me.RegionCountLabel.Size = New System.Drawing.Size(20, 13)
        Me.RegionCountLabel.TabIndex = 100
        Me.RegionCountLabel.Text = "total"
        '
        'RegionSelector
        '
        Me.RegionSelector.Location = New System.Drawing.Point(97, 229)
        Me.RegionSelector.Name = "RegionSelector"
        Me.RegionSelector.Properties.AllowMultiSelect = True
        Me.RegionSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionSelector.Properties.DropDownRows = 9
        Me.RegionSelector.Properties.SelectAllItemCaption = "Pilih semua"
        Me.RegionSelector.Size = New System.Drawing.Size(275, 20)
        Me.RegionSelector.TabIndex = 99
        '
        'SupplierCountLabel
        '
        Me.SupplierCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SupplierCountLabel.Location = New System.Drawing.Point(97, 168)
        Me.SupplierCountLabel.Name = "SupplierCountLabel"
        Me.SupplierCountLabel.Size = New System.Drawing.Size(116, 13)
        Me.SupplierCountLabel.TabIndex = 98
        Me.SupplierCountLabel.Text = "Pelanggan (0 box tercentang)"
        '
        'CategoryCountLabel
        '
        Me.CategoryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CategoryCountLabel.Location = New System.Drawing.Point(97, 124)
        Me.CategoryCountLabel.Name = "CategoryCountLabel"
        Me.CategoryCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.CategoryCountLabel.TabIndex = 97
        Me.CategoryCountLabel.Text = "Nama Nelayan (0 box)"
        '
        'SupplierSelector
        '
        Me.SupplierSelector.Location = New System.Drawing.Point(97, 184)
        Me.SupplierSelector.Name = "SupplierSelector"
        Me.SupplierSelector.Properties.AllowMultiSelect = True
        Me.SupplierSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierSelector.Properties.DropDownRows = 9
        Me.SupplierSelector.Properties.SelectAllItemCaption = "Pilih semua"
        Me.SupplierSelector.Size = New System.Drawing.Size(302, 20)
        Me.SupplierSelector.TabIndex = 96
        '
        'CategorySelector
        '
        Me.CategorySelector.Location = New System.Drawing.Point(97, 142)
        Me.CategorySelector.Name = "CategorySelector"
        Me.CategorySelector.Properties.AllowMultiSelect = True
        Me.CategorySelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategorySelector.Properties.DropDownRows = 9
        Me.CategorySelector.Properties.SelectAllItemCaption = "Pilih semua"
        Me.CategorySelector.Size = New System.Drawing.Size(302, 20)
        Me.CategorySelector.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Visual List"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "s/d :"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "dr :"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "dd/MMM/yyyy"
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
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "dd/MMM/yyyy"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "dd/MMM/yyyy"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "dd/MMM/yyyy"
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
        Me.ItemCountLabel.Location = New System.Drawing.Point(97, 82)
        Me.ItemCountLabel.Name = "ItemCountLabel"
        Me.ItemCountLabel.Size = New System.Drawing.Size(63, 13)
        Me.ItemCountLabel.TabIndex = 79
        Me.ItemCountLabel.Text = "Tanggal SJ"
        '
        'ItemSelector
        '
        Me.ItemSelector.Location = New System.Drawing.Point(97, 98)
        Me.ItemSelector.Name = "ItemSelector"
        Me.ItemSelector.Properties.AllowMultiSelect = True
        Me.ItemSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemSelector.Properties.DropDownRows = 9
        Me.ItemSelector.Properties.SelectAllItemCaption = "Pilih semua"
        Me.ItemSelector.Size = New System.Drawing.Size(275, 20)
        Me.ItemSelector.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(5, 430)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(108, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Preview"
        '
        'ListButton
        '
        Me.ListButton.Image = ImageResources.GetBitmap090()
        Me.ListButton.Location = New System.Drawing.Point(5, 469)
        Me.ListButton.Name = "ListButton"
        Me.ListButton.Size = New System.Drawing.Size(108, 31)
        Me.ListButton.TabIndex = 2
        Me.ListButton.Text = "Rekap Faktur"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SecondFilterCheck)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterLabel)
        Me.FilterGroup.Controls.Add(Me.ToDateCheck)
        Me.FilterGroup.Controls.Add(Me.FirstOperatorCombo)
        Me.FilterGroup.Controls.Add(Me.FirstFilterLabel)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCheck)
        Me.FilterGroup.Controls.Add(Me.SecondOperatorCombo)
        Me.FilterGroup.Controls.Add(Me.SecondFilterLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 305)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 119)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = CallerVerifier.GetString2(-1144235074)
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(339, 87)
        Me.SecondFilterCheck.Name = "SecondFilterCheck"
        Me.SecondFilterCheck.Properties.Caption = "only me"
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondFilterCheck.TabIndex = 108
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 85)
        Me.SecondFilterCombo.Name = "SecondFilterCombo"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 106
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = "ThirdFilterLabel"
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 107
        Me.ThirdFilterLabel.Text = CallerVerifier.GetString2(-1144793816)
        '
        'ToDateCheck
        '
        Me.ToDateCheck.Location = New System.Drawing.Point(339, 61)
        Me.ToDateCheck.Name = "ToDateCheck"
        Me.ToDateCheck.Properties.Caption = "only me"
        Me.ToDateCheck.Size = New System.Drawing.Size(77, 19)
        Me.ToDateCheck.TabIndex = 104
        '
        'FirstOperatorCombo
        '
        Me.FirstOperatorCombo.Location = New System.Drawing.Point(97, 59)
        Me.FirstOperatorCombo.Name = "FirstOperatorCombo"
        Me.FirstOperatorCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstOperatorCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.FirstOperatorCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstOperatorCombo.TabIndex = 100
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.FirstFilterLabel.Name = "FirstFilterLabel"
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 101
        Me.FirstFilterLabel.Text = CallerVerifier.GetString2(-1144793366)
        '
        'FirstFilterCheck
        '
        Me.FirstFilterCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstFilterCheck.Name = "FirstFilterCheck"
        Me.FirstFilterCheck.Properties.Caption = "only me"
        Me.FirstFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstFilterCheck.TabIndex = 99
        '
        'SecondOperatorCombo
        '
        Me.SecondOperatorCombo.Location = New System.Drawing.Point(97, 33)
        Me.SecondOperatorCombo.Name = "SecondOperatorCombo"
        Me.SecondOperatorCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondOperatorCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144105735), CallerVerifier.GetString2(-1144106143), CallerVerifier.GetString2(-1144118336), CallerVerifier.GetString2(-1144234784), CallerVerifier.GetString2(-1144118350), CallerVerifier.GetString2(-1144921918), CallerVerifier.GetString2(-1144265920), CallerVerifier.GetString2(-1144335767), CallerVerifier.GetString2(-1144328669)})
        Me.SecondOperatorCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondOperatorCombo.TabIndex = 95
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.SecondFilterLabel.Name = "SecondFilterLabel"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 96
        Me.SecondFilterLabel.Text = CallerVerifier.GetString2(-1144149340)
        '
        'DataReportButton
        '
        Me.DataReportButton.Image = ImageResources.LoadBitmap049()
        Me.DataReportButton.Location = New System.Drawing.Point(5, 506)
        Me.DataReportButton.Name = "DataReportButton"
        Me.DataReportButton.Size = New System.Drawing.Size(144, 31)
        Me.DataReportButton.TabIndex = 11
        Me.DataReportButton.Text = CallerVerifier.GetString2(-1142197245)
        '
        'ButtonGroup
        '
        Me.ButtonGroup.Controls.Add(Me.TitleLabel)
        Me.ButtonGroup.Controls.Add(Me.TitleEdit)
        Me.ButtonGroup.Controls.Add(Me.BrowseButton)
        Me.ButtonGroup.Location = New System.Drawing.Point(119, 430)
        Me.ButtonGroup.Name = "ButtonGroup"
        Me.ButtonGroup.Size = New System.Drawing.Size(340, 70)
        Me.ButtonGroup.TabIndex = 12
        Me.ButtonGroup.Text = "Filter Data"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(15, 25)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(124, 13)
        Me.TitleLabel.TabIndex = 269
        Me.TitleLabel.Text = "Name (0 karakter tercari)"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(15, 44)
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Size = New System.Drawing.Size(292, 20)
        Me.TitleEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ReportParametersForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 544)
        Me.Controls.Add(Me.ButtonGroup)
        Me.Controls.Add(Me.DataReportButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.ListButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.MainGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportParametersForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143641944)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ApplyFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategorySelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstOperatorCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondOperatorCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonGroup.ResumeLayout(False)
        Me.ButtonGroup.PerformLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToDateCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstOperatorCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondOperatorCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SupplierSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents CategorySelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SupplierCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ItemPickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CategoryPickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents IncludeOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
End Class
