<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportParametersForm2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm2))
        Me.CriteriaGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CompactModeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AdvancedFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SiteCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProjectCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SiteCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ProjectCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromDateCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StartFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StartFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleEditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TemplateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CriteriaGroup.SuspendLayout()
        CType(Me.CompactModeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SiteCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CriteriaGroup
        '
        Me.CriteriaGroup.Controls.Add(Me.TitleLabel)
        Me.CriteriaGroup.Controls.Add(Me.TemplateLookUp)
        Me.CriteriaGroup.Controls.Add(Me.CompactModeCheck)
        Me.CriteriaGroup.Controls.Add(Me.DetailsButton)
        Me.CriteriaGroup.Controls.Add(Me.IncludeAllCheck)
        Me.CriteriaGroup.Controls.Add(Me.AdvancedFilterButton)
        Me.CriteriaGroup.Controls.Add(Me.SiteCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.ProjectCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.SiteCheckedCombo)
        Me.CriteriaGroup.Controls.Add(Me.ProjectCheckedCombo)
        Me.CriteriaGroup.Controls.Add(Me.ResetButton)
        Me.CriteriaGroup.Controls.Add(Me.EndDateLabel)
        Me.CriteriaGroup.Controls.Add(Me.StartDateLabel)
        Me.CriteriaGroup.Controls.Add(Me.EndDateEdit)
        Me.CriteriaGroup.Controls.Add(Me.StartDateEdit)
        Me.CriteriaGroup.Location = New System.Drawing.Point(2, 12)
        Me.CriteriaGroup.Name = "CriteriaGroup"
        Me.CriteriaGroup.Size = New System.Drawing.Size(457, 302)
        Me.CriteriaGroup.TabIndex = 0
        Me.CriteriaGroup.Text = "Filtri di selezione"
        '
        'CompactModeCheck
        '
        Me.CompactModeCheck.EditValue = True
        Me.CompactModeCheck.Location = New System.Drawing.Point(95, 69)
        Me.CompactModeCheck.Name = "CompactModeCheck"
        Me.CompactModeCheck.Properties.Caption = "Marcadi"
        Me.CompactModeCheck.Size = New System.Drawing.Size(104, 20)
        Me.CompactModeCheck.TabIndex = 102
        Me.CompactModeCheck.ToolTip = "Marcadi"
        '
        'DetailsButton
        '
        Me.DetailsButton.ImageOptions.Image = ImageResources.GetBitmap81()
        Me.DetailsButton.Location = New System.Drawing.Point(304, 258)
        Me.DetailsButton.Name = "DetailsButton"
        Me.DetailsButton.Size = New System.Drawing.Size(95, 32)
        Me.DetailsButton.TabIndex = 101
        Me.DetailsButton.TabStop = False
        Me.DetailsButton.Text = "Reset date"
        Me.DetailsButton.ToolTip = "Resetta solo il tempo"
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.EditValue = True
        Me.IncludeAllCheck.Location = New System.Drawing.Point(95, 258)
        Me.IncludeAllCheck.Name = "IncludeAllCheck"
        Me.IncludeAllCheck.Properties.Caption = "Solo spedite rapide"
        Me.IncludeAllCheck.Size = New System.Drawing.Size(129, 20)
        Me.IncludeAllCheck.TabIndex = 100
        '
        'AdvancedFilterButton
        '
        Me.AdvancedFilterButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.AdvancedFilterButton.Location = New System.Drawing.Point(97, 140)
        Me.AdvancedFilterButton.Name = "AdvancedFilterButton"
        Me.AdvancedFilterButton.Size = New System.Drawing.Size(302, 24)
        Me.AdvancedFilterButton.TabIndex = 99
        Me.AdvancedFilterButton.TabStop = False
        Me.AdvancedFilterButton.Text = "Selezionate <PARAMETER>0</PARAMETER> lavorazioni"
        Me.AdvancedFilterButton.ToolTip = "Lavorazioni selezionate sulla griglia"
        '
        'SiteCountLabel
        '
        Me.SiteCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SiteCountLabel.Location = New System.Drawing.Point(97, 216)
        Me.SiteCountLabel.Name = "SiteCountLabel"
        Me.SiteCountLabel.Size = New System.Drawing.Size(119, 13)
        Me.SiteCountLabel.TabIndex = 98
        Me.SiteCountLabel.Text = "Selezionate  5 ditte"
        '
        'ProjectCountLabel
        '
        Me.ProjectCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProjectCountLabel.Location = New System.Drawing.Point(97, 172)
        Me.ProjectCountLabel.Name = "ProjectCountLabel"
        Me.ProjectCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.ProjectCountLabel.TabIndex = 97
        Me.ProjectCountLabel.Text = "Selezionate fasi"
        '
        'SiteCheckedCombo
        '
        Me.SiteCheckedCombo.Location = New System.Drawing.Point(97, 232)
        Me.SiteCheckedCombo.Name = "SiteCheckedCombo"
        Me.SiteCheckedCombo.Properties.AllowMultiSelect = True
        Me.SiteCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SiteCheckedCombo.Properties.DropDownRows = 9
        Me.SiteCheckedCombo.Properties.SelectAllItemCaption = "Select &All"
        Me.SiteCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.SiteCheckedCombo.TabIndex = 96
        '
        'ProjectCheckedCombo
        '
        Me.ProjectCheckedCombo.Location = New System.Drawing.Point(97, 190)
        Me.ProjectCheckedCombo.Name = "ProjectCheckedCombo"
        Me.ProjectCheckedCombo.Properties.AllowMultiSelect = True
        Me.ProjectCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProjectCheckedCombo.Properties.DropDownRows = 9
        Me.ProjectCheckedCombo.Properties.SelectAllItemCaption = "Select &All"
        Me.ProjectCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.ProjectCheckedCombo.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Selezionati 4 lotti"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "Cerca"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "Cerca"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 92
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(2, 445)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(111, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Anteprima"
        '
        'ExportButton
        '
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.ExportButton.Location = New System.Drawing.Point(2, 484)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(111, 31)
        Me.ExportButton.TabIndex = 2
        Me.ExportButton.Text = "Esporta"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SecondFilterCheck)
        Me.OptionsGroup.Controls.Add(Me.ThirdFilterCombo)
        Me.OptionsGroup.Controls.Add(Me.ThirdFilterLabel)
        Me.OptionsGroup.Controls.Add(Me.FromDateCheck)
        Me.OptionsGroup.Controls.Add(Me.SecondFilterCombo)
        Me.OptionsGroup.Controls.Add(Me.SecondFilterLabel)
        Me.OptionsGroup.Controls.Add(Me.StartFilterCheck)
        Me.OptionsGroup.Controls.Add(Me.StartFilterCombo)
        Me.OptionsGroup.Controls.Add(Me.StartFilterLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(2, 320)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(457, 119)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Report"
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(339, 87)
        Me.SecondFilterCheck.Name = "SecondFilterCheck"
        Me.SecondFilterCheck.Properties.Caption = "Spedite da messi"
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 20)
        Me.SecondFilterCheck.TabIndex = 108
        '
        'ThirdFilterCombo
        '
        Me.ThirdFilterCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdFilterCombo.Name = "ThirdFilterCombo"
        Me.ThirdFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFilterCombo.Properties.Items.AddRange(New Object() {"<TUTTE>", "ZUCCHETTI", "dealerPOINT", "SUN ERP", "<TUTTE TRANNE ZUCCHETTI>", "<TUTTE TRANNE dealerPOINT>", "<TUTTE TRANNE SUN ERP>"})
        Me.ThirdFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdFilterCombo.TabIndex = 106
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = "ThirdFilterLabel"
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 107
        Me.ThirdFilterLabel.Text = "Fonte"
        '
        'FromDateCheck
        '
        Me.FromDateCheck.Location = New System.Drawing.Point(339, 61)
        Me.FromDateCheck.Name = "FromDateCheck"
        Me.FromDateCheck.Properties.Caption = "Spedite da messi"
        Me.FromDateCheck.Size = New System.Drawing.Size(77, 20)
        Me.FromDateCheck.TabIndex = 104
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFilterCombo.Name = "SecondFilterCombo"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {"<TUTTE>", "ZUCCHETTI", "dealerPOINT", "SUN ERP", "<TUTTE TRANNE ZUCCHETTI>", "<TUTTE TRANNE dealerPOINT>", "<TUTTE TRANNE SUN ERP>"})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = "SecondFilterLabel"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = "Registro"
        '
        'StartFilterCheck
        '
        Me.StartFilterCheck.Location = New System.Drawing.Point(339, 34)
        Me.StartFilterCheck.Name = "StartFilterCheck"
        Me.StartFilterCheck.Properties.Caption = "Spedite da messi"
        Me.StartFilterCheck.Size = New System.Drawing.Size(77, 20)
        Me.StartFilterCheck.TabIndex = 99
        '
        'StartFilterCombo
        '
        Me.StartFilterCombo.Location = New System.Drawing.Point(97, 33)
        Me.StartFilterCombo.Name = "StartFilterCombo"
        Me.StartFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartFilterCombo.Properties.Items.AddRange(New Object() {"<TUTTE>", "ZUCCHETTI", "dealerPOINT", "SUN ERP", "<TUTTE TRANNE ZUCCHETTI>", "<TUTTE TRANNE dealerPOINT>", "<TUTTE TRANNE SUN ERP>"})
        Me.StartFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.StartFilterCombo.TabIndex = 95
        '
        'StartFilterLabel
        '
        Me.StartFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.StartFilterLabel.Name = "StartFilterLabel"
        Me.StartFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.StartFilterLabel.TabIndex = 96
        Me.StartFilterLabel.Text = "Linee"
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.DescriptionLabel)
        Me.FooterGroup.Controls.Add(Me.TitleEdit)
        Me.FooterGroup.Controls.Add(Me.TitleEditButton)
        Me.FooterGroup.Location = New System.Drawing.Point(119, 445)
        Me.FooterGroup.Name = "FooterGroup"
        Me.FooterGroup.Size = New System.Drawing.Size(340, 70)
        Me.FooterGroup.TabIndex = 12
        Me.FooterGroup.Text = "Esportazione"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DescriptionLabel.Location = New System.Drawing.Point(15, 25)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(124, 13)
        Me.DescriptionLabel.TabIndex = 269
        Me.DescriptionLabel.Text = "Carica in IMPORTA"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(15, 44)
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TitleEdit.Size = New System.Drawing.Size(292, 20)
        Me.TitleEdit.TabIndex = 267
        '
        'TitleEditButton
        '
        Me.TitleEditButton.Location = New System.Drawing.Point(307, 44)
        Me.TitleEditButton.Name = "TitleEditButton"
        Me.TitleEditButton.Size = New System.Drawing.Size(23, 19)
        Me.TitleEditButton.TabIndex = 268
        Me.TitleEditButton.Text = "..."
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TitleLabel.Location = New System.Drawing.Point(97, 96)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(108, 13)
        Me.TitleLabel.TabIndex = 592
        Me.TitleLabel.Text = "Percorso remoto"
        '
        'TemplateLookUp
        '
        Me.TemplateLookUp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TemplateLookUp.Location = New System.Drawing.Point(97, 114)
        Me.TemplateLookUp.Name = "TemplateLookUp"
        Me.TemplateLookUp.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TemplateLookUp.Properties.Appearance.Options.UseBackColor = True
        Me.TemplateLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TemplateLookUp.Properties.NullText = ""
        Me.TemplateLookUp.Size = New System.Drawing.Size(302, 20)
        ToolTipTitleItem1.Text = "Modello di report"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.TemplateLookUp.SuperTip = SuperToolTip1
        Me.TemplateLookUp.TabIndex = 591
        '
        'ReportParametersForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 526)
        Me.Controls.Add(Me.FooterGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.CriteriaGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportParametersForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report messaggi"
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CriteriaGroup.ResumeLayout(False)
        Me.CriteriaGroup.PerformLayout()
        CType(Me.CompactModeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SiteCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromDateCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StartFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StartFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SiteCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProjectCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SiteCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AdvancedFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DescriptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleEditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CompactModeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TemplateLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
