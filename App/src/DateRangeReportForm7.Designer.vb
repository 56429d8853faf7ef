<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form substitui o descarte para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido(a) peloDesigner do Windows Form
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido(a) peloDesigner do Windows Form
    'Pode ser modificado usando oDesigner do Windows Form.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm7))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectPagesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PagesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectedPagesCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PagesCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.FromDate = New DevExpress.XtraEditors.DateEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RangeCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RangeCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.OptionFromLabel = New System.Windows.Forms.Label()
        Me.OptionToLabel = New System.Windows.Forms.Label()
        Me.OptionStartDate = New DevExpress.XtraEditors.DateEdit()
        Me.OptionEndDate = New DevExpress.XtraEditors.DateEdit()
        Me.UseRangeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MonthCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OrderCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.OrderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CustomRangeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SelectedPagesCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PagesCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.RangeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseRangeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExtraGroup.SuspendLayout()
        CType(Me.MonthCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomRangeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SelectPagesButton)
        Me.FilterGroup.Controls.Add(Me.PagesLabel)
        Me.FilterGroup.Controls.Add(Me.SelectedPagesCombo)
        Me.FilterGroup.Controls.Add(Me.ProductLabel)
        Me.FilterGroup.Controls.Add(Me.PagesCombo)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.StartDate)
        Me.FilterGroup.Controls.Add(Me.FromDate)
        Me.FilterGroup.Location = New System.Drawing.Point(7, 3)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(416, 162)
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.Text = "Periodo de Importação"
        '
        'SelectPagesButton
        '
        Me.SelectPagesButton.Image = ImageResources.GetBitmap42()
        Me.SelectPagesButton.Location = New System.Drawing.Point(373, 132)
        Me.SelectPagesButton.Name = "SelectPagesButton"
        Me.SelectPagesButton.Size = New System.Drawing.Size(26, 20)
        Me.SelectPagesButton.TabIndex = 102
        Me.SelectPagesButton.TabStop = False
        Me.SelectPagesButton.ToolTip = "Seleciona clientes do tipo transportador"
        '
        'PagesLabel
        '
        Me.PagesLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PagesLabel.Location = New System.Drawing.Point(97, 116)
        Me.PagesLabel.Name = "PagesLabel"
        Me.PagesLabel.Size = New System.Drawing.Size(39, 13)
        Me.PagesLabel.TabIndex = 101
        Me.PagesLabel.Text = "Deposito"
        '
        'SelectedPagesCombo
        '
        Me.SelectedPagesCombo.Location = New System.Drawing.Point(97, 132)
        Me.SelectedPagesCombo.Name = "SelectedPagesCombo"
        Me.SelectedPagesCombo.Properties.AllowMultiSelect = True
        Me.SelectedPagesCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectedPagesCombo.Properties.DropDownRows = 14
        Me.SelectedPagesCombo.Properties.SelectAllItemCaption = "Todos"
        Me.SelectedPagesCombo.Size = New System.Drawing.Size(275, 20)
        Me.SelectedPagesCombo.TabIndex = 100
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ProductLabel.Location = New System.Drawing.Point(97, 73)
        Me.ProductLabel.Name = "ProductLabel"
        Me.ProductLabel.Size = New System.Drawing.Size(115, 13)
        Me.ProductLabel.TabIndex = 97
        Me.ProductLabel.Text = "Data de Carregamento"
        '
        'PagesCombo
        '
        Me.PagesCombo.Location = New System.Drawing.Point(97, 91)
        Me.PagesCombo.Name = "PagesCombo"
        Me.PagesCombo.Properties.AllowMultiSelect = True
        Me.PagesCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PagesCombo.Properties.DropDownRows = 14
        Me.PagesCombo.Properties.SelectAllItemCaption = "Todos"
        Me.PagesCombo.Size = New System.Drawing.Size(302, 20)
        Me.PagesCombo.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Exercícios"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "Final"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "Inicio"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(314, 61)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 92
        Me.StartDate.TabStop = False
        '
        'FromDate
        '
        Me.FromDate.EditValue = Nothing
        Me.FromDate.Location = New System.Drawing.Point(314, 35)
        Me.FromDate.Name = "FromDate"
        Me.FromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.FromDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.FromDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.FromDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDate.Properties.ShowWeekNumbers = True
        Me.FromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDate.Size = New System.Drawing.Size(85, 20)
        Me.FromDate.TabIndex = 91
        Me.FromDate.TabStop = False
        '
        'PrintButton
        '
        Me.PrintButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrintButton.Appearance.Options.UseFont = True
        Me.PrintButton.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Location = New System.Drawing.Point(7, 439)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(125, 31)
        Me.PrintButton.TabIndex = 2
        Me.PrintButton.Text = "Mostrar"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.TitleLabel)
        Me.HeaderGroup.Controls.Add(Me.NameEdit)
        Me.HeaderGroup.Controls.Add(Me.BrowseButton)
        Me.HeaderGroup.Location = New System.Drawing.Point(7, 363)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(416, 70)
        Me.HeaderGroup.TabIndex = 13
        Me.HeaderGroup.Text = "Título do relatório"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(15, 25)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(124, 13)
        Me.TitleLabel.TabIndex = 269
        Me.TitleLabel.Text = "Deixar em branco caso não"
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(15, 44)
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameEdit.Size = New System.Drawing.Size(361, 20)
        Me.NameEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(376, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "Limpar"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(7, 476)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(416, 68)
        Me.ProgressGroup.TabIndex = 141
        Me.ProgressGroup.Text = "Progresso"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(406, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.RangeCaptionLabel)
        Me.OptionsGroup.Controls.Add(Me.RangeCombo)
        Me.OptionsGroup.Controls.Add(Me.OptionFromLabel)
        Me.OptionsGroup.Controls.Add(Me.OptionToLabel)
        Me.OptionsGroup.Controls.Add(Me.OptionStartDate)
        Me.OptionsGroup.Controls.Add(Me.OptionEndDate)
        Me.OptionsGroup.Location = New System.Drawing.Point(7, 196)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(416, 79)
        Me.OptionsGroup.TabIndex = 142
        Me.OptionsGroup.Text = "Exercício"
        Me.OptionsGroup.Visible = False
        '
        'RangeCaptionLabel
        '
        Me.RangeCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RangeCaptionLabel.Location = New System.Drawing.Point(8, 28)
        Me.RangeCaptionLabel.Name = "RangeCaptionLabel"
        Me.RangeCaptionLabel.Size = New System.Drawing.Size(102, 13)
        Me.RangeCaptionLabel.TabIndex = 104
        Me.RangeCaptionLabel.Text = "Lotes de Romaneiro"
        '
        'RangeCombo
        '
        Me.RangeCombo.Location = New System.Drawing.Point(8, 50)
        Me.RangeCombo.Name = "RangeCombo"
        Me.RangeCombo.Properties.AllowMultiSelect = True
        Me.RangeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RangeCombo.Properties.DropDownRows = 9
        Me.RangeCombo.Properties.SelectAllItemCaption = "Todos"
        Me.RangeCombo.Size = New System.Drawing.Size(271, 20)
        Me.RangeCombo.TabIndex = 103
        '
        'OptionFromLabel
        '
        Me.OptionFromLabel.AutoSize = True
        Me.OptionFromLabel.Location = New System.Drawing.Point(282, 53)
        Me.OptionFromLabel.Name = "OptionFromLabel"
        Me.OptionFromLabel.Size = New System.Drawing.Size(28, 13)
        Me.OptionFromLabel.TabIndex = 97
        Me.OptionFromLabel.Text = "Final"
        '
        'OptionToLabel
        '
        Me.OptionToLabel.AutoSize = True
        Me.OptionToLabel.Location = New System.Drawing.Point(282, 27)
        Me.OptionToLabel.Name = "OptionToLabel"
        Me.OptionToLabel.Size = New System.Drawing.Size(26, 13)
        Me.OptionToLabel.TabIndex = 94
        Me.OptionToLabel.Text = "Inicio"
        '
        'OptionStartDate
        '
        Me.OptionStartDate.EditValue = Nothing
        Me.OptionStartDate.Location = New System.Drawing.Point(314, 50)
        Me.OptionStartDate.Name = "OptionStartDate"
        Me.OptionStartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OptionStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OptionStartDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.OptionStartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.OptionStartDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.OptionStartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.OptionStartDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.OptionStartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OptionStartDate.Properties.ShowWeekNumbers = True
        Me.OptionStartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OptionStartDate.Size = New System.Drawing.Size(85, 20)
        Me.OptionStartDate.TabIndex = 96
        Me.OptionStartDate.TabStop = False
        '
        'OptionEndDate
        '
        Me.OptionEndDate.EditValue = Nothing
        Me.OptionEndDate.Location = New System.Drawing.Point(314, 24)
        Me.OptionEndDate.Name = "OptionEndDate"
        Me.OptionEndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OptionEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OptionEndDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.OptionEndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.OptionEndDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.OptionEndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.OptionEndDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.OptionEndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OptionEndDate.Properties.ShowWeekNumbers = True
        Me.OptionEndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.OptionEndDate.Size = New System.Drawing.Size(85, 20)
        Me.OptionEndDate.TabIndex = 95
        Me.OptionEndDate.TabStop = False
        '
        'UseRangeCheck
        '
        Me.UseRangeCheck.Location = New System.Drawing.Point(10, 171)
        Me.UseRangeCheck.Name = "UseRangeCheck"
        Me.UseRangeCheck.Properties.Caption = "Juntar Romaneios em um único registro (Mesmo Remetente, cidade-uf e Cliente)"
        Me.UseRangeCheck.Size = New System.Drawing.Size(276, 19)
        Me.UseRangeCheck.TabIndex = 143
        '
        'ExtraGroup
        '
        Me.ExtraGroup.Controls.Add(Me.MonthCheck)
        Me.ExtraGroup.Controls.Add(Me.OrderCombo)
        Me.ExtraGroup.Controls.Add(Me.OrderLabel)
        Me.ExtraGroup.Controls.Add(Me.CustomRangeCheck)
        Me.ExtraGroup.Controls.Add(Me.GroupCombo)
        Me.ExtraGroup.Controls.Add(Me.GroupLabel)
        Me.ExtraGroup.Location = New System.Drawing.Point(7, 281)
        Me.ExtraGroup.Name = "ExtraGroup"
        Me.ExtraGroup.Size = New System.Drawing.Size(416, 76)
        Me.ExtraGroup.TabIndex = 144
        Me.ExtraGroup.Text = "Ordenação do Relatório"
        '
        'MonthCheck
        '
        Me.MonthCheck.Location = New System.Drawing.Point(319, 52)
        Me.MonthCheck.Name = "MonthCheck"
        Me.MonthCheck.Properties.Caption = "Decrescente"
        Me.MonthCheck.Size = New System.Drawing.Size(77, 19)
        Me.MonthCheck.TabIndex = 110
        '
        'OrderCombo
        '
        Me.OrderCombo.Location = New System.Drawing.Point(77, 50)
        Me.OrderCombo.Name = "OrderCombo"
        Me.OrderCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OrderCombo.Properties.Items.AddRange(New Object() {"CLIENTE ALFA", "CLIENTE BETA", "CLIENTE GAMA", "filial", "CLIENTE DELTA", "CLIENTE GENÉRICO"})
        Me.OrderCombo.Size = New System.Drawing.Size(233, 20)
        Me.OrderCombo.TabIndex = 108
        '
        'OrderLabel
        '
        Me.OrderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OrderLabel.Location = New System.Drawing.Point(15, 53)
        Me.OrderLabel.Name = "OrderLabel"
        Me.OrderLabel.Size = New System.Drawing.Size(54, 13)
        Me.OrderLabel.TabIndex = 109
        Me.OrderLabel.Text = "Linha nível"
        '
        'CustomRangeCheck
        '
        Me.CustomRangeCheck.Location = New System.Drawing.Point(319, 25)
        Me.CustomRangeCheck.Name = "CustomRangeCheck"
        Me.CustomRangeCheck.Properties.Caption = "Decrescente"
        Me.CustomRangeCheck.Size = New System.Drawing.Size(77, 19)
        Me.CustomRangeCheck.TabIndex = 107
        '
        'GroupCombo
        '
        Me.GroupCombo.EditValue = "CLIENTE ALFA"
        Me.GroupCombo.Location = New System.Drawing.Point(77, 24)
        Me.GroupCombo.Name = "GroupCombo"
        Me.GroupCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupCombo.Properties.Items.AddRange(New Object() {"CLIENTE ALFA", "CLIENTE BETA", "CLIENTE GAMA", "filial", "CLIENTE DELTA", "CLIENTE GENÉRICO"})
        Me.GroupCombo.Size = New System.Drawing.Size(233, 20)
        Me.GroupCombo.TabIndex = 105
        '
        'GroupLabel
        '
        Me.GroupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GroupLabel.Location = New System.Drawing.Point(15, 27)
        Me.GroupLabel.Name = "GroupLabel"
        Me.GroupLabel.Size = New System.Drawing.Size(54, 13)
        Me.GroupLabel.TabIndex = 106
        Me.GroupLabel.Text = "Linha nível"
        '
        'DateRangeReportForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(427, 545)
        Me.Controls.Add(Me.ExtraGroup)
        Me.Controls.Add(Me.UseRangeCheck)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.HeaderGroup)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeReportForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custos Motoristas"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SelectedPagesCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PagesCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        Me.HeaderGroup.PerformLayout()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.RangeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionStartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionEndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseRangeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExtraGroup.ResumeLayout(False)
        Me.ExtraGroup.PerformLayout()
        CType(Me.MonthCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomRangeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PagesCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As Label
    Friend WithEvents FromLabel As Label
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectPagesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PagesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectedPagesCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RangeCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RangeCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents OptionFromLabel As Label
    Friend WithEvents OptionToLabel As Label
    Friend WithEvents OptionStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents OptionEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents UseRangeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExtraGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents OrderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MonthCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents OrderCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CustomRangeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupLabel As DevExpress.XtraEditors.LabelControl
End Class
