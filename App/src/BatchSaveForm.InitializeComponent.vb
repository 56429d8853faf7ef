Partial Public NotInheritable Class BatchSaveForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchSaveForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ParamsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridDataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ResultLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SourceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeEditor = New DevExpress.XtraEditors.TimeEdit()
        Me.DateEditor = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.IncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ColumnLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AutoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FormatRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.ExitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ModeRadio = New DevExpress.XtraEditors.RadioGroup()
        Me.TypeLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PageCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportTab = New DevExpress.XtraTab.XtraTabPage()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QueryMemo = New DevExpress.XtraEditors.MemoEdit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
        CType(Me.ParamsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParamsGroup.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridDataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SourceGroup.SuspendLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormatRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeRadio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportTab.SuspendLayout()
        CType(Me.QueryMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = "TabControl1"
        Me.MainTabs.SelectedTabPage = Me.DetailsTab
        Me.MainTabs.Size = New System.Drawing.Size(571, 564)
        Me.MainTabs.TabIndex = 0
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab, Me.ReportTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.ClearButton)
        Me.DetailsTab.Controls.Add(Me.GridGroup)
        Me.DetailsTab.Controls.Add(Me.OptionsGroup)
        Me.DetailsTab.Controls.Add(Me.RunButton)
        Me.DetailsTab.Controls.Add(Me.SourceGroup)
        Me.DetailsTab.Name = "TabPage1"
        Me.DetailsTab.Size = New System.Drawing.Size(569, 539)
        Me.DetailsTab.Text = "Geral"
        '
        'ClearButton
        '
        Me.ClearButton.Enabled = False
        Me.ClearButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.ClearButton.Location = New System.Drawing.Point(3, 412)
        Me.ClearButton.Name = "SimpleButton1"
        Me.ClearButton.Size = New System.Drawing.Size(187, 31)
        Me.ClearButton.TabIndex = 141
        Me.ClearButton.Text = "Editar manualmente"
        '
        'GridGroup
        '
        Me.GridGroup.Controls.Add(Me.ParamsGroup)
        Me.GridGroup.Controls.Add(Me.SaveButton)
        Me.GridGroup.Controls.Add(Me.ResultTextEdit)
        Me.GridGroup.Controls.Add(Me.ResultLabel)
        Me.GridGroup.Location = New System.Drawing.Point(3, 3)
        Me.GridGroup.Name = "GroupControl3"
        Me.GridGroup.Size = New System.Drawing.Size(557, 180)
        Me.GridGroup.TabIndex = 140
        Me.GridGroup.Text = "Dados DANFE"
        '
        'ParamsGroup
        '
        Me.ParamsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ParamsGroup.Controls.Add(Me.DataGrid)
        Me.ParamsGroup.Location = New System.Drawing.Point(10, 50)
        Me.ParamsGroup.Name = "GroupControl5"
        Me.ParamsGroup.Size = New System.Drawing.Size(487, 125)
        Me.ParamsGroup.TabIndex = 285
        Me.ParamsGroup.Text = "Empresas relacionadas"
        '
        'DataGrid
        '
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(2, 23)
        Me.DataGrid.MainView = Me.GridDataView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(483, 100)
        Me.DataGrid.TabIndex = 14
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridDataView})
        '
        'GridDataView
        '
        Me.GridDataView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridDataView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridDataView.Appearance.GroupRow.Options.UseFont = True
        Me.GridDataView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridDataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridDataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridDataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridDataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridDataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridDataView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridDataView.Appearance.Row.Options.UseFont = True
        Me.GridDataView.ColumnPanelRowHeight = 40
        Me.GridDataView.GridControl = Me.DataGrid
        Me.GridDataView.Name = "GridView1"
        Me.GridDataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridDataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridDataView.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridDataView.OptionsSelection.MultiSelect = True
        Me.GridDataView.OptionsView.RowAutoHeight = True
        Me.GridDataView.OptionsView.ShowGroupPanel = False
        '
        'SaveButton
        '
        Me.SaveButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SaveButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.SaveButton.Location = New System.Drawing.Point(472, 24)
        Me.SaveButton.Name = "LabelControl26"
        Me.SaveButton.Size = New System.Drawing.Size(25, 20)
        Me.SaveButton.TabIndex = 103
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = "LabelControl26"
        '
        'ResultTextEdit
        '
        Me.ResultTextEdit.Location = New System.Drawing.Point(185, 24)
        Me.ResultTextEdit.Name = "dateEmissao"
        Me.ResultTextEdit.Properties.ReadOnly = True
        Me.ResultTextEdit.Size = New System.Drawing.Size(287, 20)
        Me.ResultTextEdit.TabIndex = 102
        '
        'ResultLabel
        '
        Me.ResultLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ResultLabel.Location = New System.Drawing.Point(12, 27)
        Me.ResultLabel.Name = "LabelControl1"
        Me.ResultLabel.Size = New System.Drawing.Size(156, 13)
        Me.ResultLabel.TabIndex = 101
        Me.ResultLabel.Text = "Data de emissão"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.FilterTextEdit)
        Me.OptionsGroup.Controls.Add(Me.FilterLabel)
        Me.OptionsGroup.Controls.Add(Me.LoadProgress)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 449)
        Me.OptionsGroup.Name = "GroupControl2"
        Me.OptionsGroup.Size = New System.Drawing.Size(557, 84)
        Me.OptionsGroup.TabIndex = 139
        Me.OptionsGroup.Text = "Selecionar empresas para autorizar"
        '
        'FilterTextEdit
        '
        Me.FilterTextEdit.EditValue = "0"
        Me.FilterTextEdit.Location = New System.Drawing.Point(501, 26)
        Me.FilterTextEdit.Name = "MemoEdit5"
        Me.FilterTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.FilterTextEdit.Properties.Appearance.Options.UseForeColor = True
        Me.FilterTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FilterTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FilterTextEdit.Properties.Mask.EditMask = "([0-9])[0-9]*/[0-9]{"
        Me.FilterTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FilterTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FilterTextEdit.Properties.ReadOnly = True
        Me.FilterTextEdit.Properties.ValidateOnEnterKey = True
        Me.FilterTextEdit.Size = New System.Drawing.Size(51, 20)
        Me.FilterTextEdit.TabIndex = 511
        '
        'FilterLabel
        '
        Me.FilterLabel.Location = New System.Drawing.Point(303, 29)
        Me.FilterLabel.Name = "LabelControl27"
        Me.FilterLabel.Size = New System.Drawing.Size(192, 13)
        Me.FilterLabel.TabIndex = 116
        Me.FilterLabel.Text = "Empresa: 0 de 0, nome da empresa"
        '
        'LoadProgress
        '
        Me.LoadProgress.Location = New System.Drawing.Point(8, 52)
        Me.LoadProgress.Name = "ProgressBarControl1"
        Me.LoadProgress.Properties.ShowTitle = True
        Me.LoadProgress.Properties.Step = 1
        Me.LoadProgress.Size = New System.Drawing.Size(544, 25)
        Me.LoadProgress.TabIndex = 115
        '
        'RunButton
        '
        Me.RunButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RunButton.Appearance.Options.UseFont = True
        Me.RunButton.ImageOptions.Image = ImageResources.GetAddBitmap()
        Me.RunButton.Location = New System.Drawing.Point(404, 412)
        Me.RunButton.Name = "SimpleButton6"
        Me.RunButton.Size = New System.Drawing.Size(156, 31)
        Me.RunButton.TabIndex = 138
        Me.RunButton.Text = "Adicionar despesa"
        '
        'SourceGroup
        '
        Me.SourceGroup.Controls.Add(Me.ActiveCheck)
        Me.SourceGroup.Controls.Add(Me.TimeLabel)
        Me.SourceGroup.Controls.Add(Me.TypeLookUp)
        Me.SourceGroup.Controls.Add(Me.TimeEditor)
        Me.SourceGroup.Controls.Add(Me.DateEditor)
        Me.SourceGroup.Controls.Add(Me.DateLabel)
        Me.SourceGroup.Controls.Add(Me.IncludeCheck)
        Me.SourceGroup.Controls.Add(Me.ColumnLabel)
        Me.SourceGroup.Controls.Add(Me.TargetLookUp)
        Me.SourceGroup.Controls.Add(Me.AutoCheck)
        Me.SourceGroup.Controls.Add(Me.StatusLabel)
        Me.SourceGroup.Controls.Add(Me.FormatRadio)
        Me.SourceGroup.Controls.Add(Me.ExitButton)
        Me.SourceGroup.Controls.Add(Me.GridLabel)
        Me.SourceGroup.Controls.Add(Me.ModeRadio)
        Me.SourceGroup.Controls.Add(Me.TypeLookUp2)
        Me.SourceGroup.Controls.Add(Me.PageCountLabel)
        Me.SourceGroup.Location = New System.Drawing.Point(3, 189)
        Me.SourceGroup.Name = "GroupControl11"
        Me.SourceGroup.Size = New System.Drawing.Size(557, 217)
        Me.SourceGroup.TabIndex = 101
        Me.SourceGroup.Text = "Geral"
        '
        'ActiveCheck
        '
        Me.ActiveCheck.Location = New System.Drawing.Point(10, 164)
        Me.ActiveCheck.Name = "checkDespesaNF"
        Me.ActiveCheck.Properties.Caption = "Virar despesa"
        Me.ActiveCheck.Size = New System.Drawing.Size(208, 20)
        ToolTipTitleItem1.Text = "Virar despesa"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Deseja que nota venha como despesa?"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ActiveCheck.SuperTip = SuperToolTip1
        Me.ActiveCheck.TabIndex = 562
        '
        'TimeLabel
        '
        Me.TimeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TimeLabel.Location = New System.Drawing.Point(235, 139)
        Me.TimeLabel.Name = "LabelControl5"
        Me.TimeLabel.Size = New System.Drawing.Size(43, 13)
        Me.TimeLabel.TabIndex = 560
        Me.TimeLabel.Text = "Empresa"
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(294, 138)
        Me.TypeLookUp.Name = "lkListaEmpresaNF"
        Me.TypeLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.MaxLength = 12
        Me.TypeLookUp.Properties.NullText = ""
        Me.TypeLookUp.Size = New System.Drawing.Size(142, 20)
        ToolTipTitleItem2.Text = "Virar despesa"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.TypeLookUp.SuperTip = SuperToolTip2
        Me.TypeLookUp.TabIndex = 561
        '
        'TimeEditor
        '
        Me.TimeEditor.EditValue = New Date(2016, 7, 24, 0, 0, 0, 0)
        Me.TimeEditor.Location = New System.Drawing.Point(492, 49)
        Me.TimeEditor.Name = "TextEdit8"
        Me.TimeEditor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeEditor.Properties.Mask.EditMask = "([0-9])[0-9]*:*[0-9]*[0-9]{2}"
        Me.TimeEditor.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TimeEditor.Size = New System.Drawing.Size(51, 20)
        Me.TimeEditor.TabIndex = 559
        '
        'DateEditor
        '
        Me.DateEditor.EditValue = Nothing
        Me.DateEditor.Location = New System.Drawing.Point(401, 49)
        Me.DateEditor.Name = "TextEdit6"
        Me.DateEditor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditor.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditor.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.DateEditor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditor.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.DateEditor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditor.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.DateEditor.Properties.ShowWeekNumbers = True
        Me.DateEditor.Size = New System.Drawing.Size(85, 20)
        Me.DateEditor.TabIndex = 558
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DateLabel.Location = New System.Drawing.Point(332, 52)
        Me.DateLabel.Name = "LabelControl17"
        Me.DateLabel.Size = New System.Drawing.Size(56, 13)
        Me.DateLabel.TabIndex = 557
        Me.DateLabel.Text = "Recorrente?"
        '
        'IncludeCheck
        '
        Me.IncludeCheck.EditValue = True
        Me.IncludeCheck.Location = New System.Drawing.Point(297, 164)
        Me.IncludeCheck.Name = "CheckEdit7"
        Me.IncludeCheck.Properties.Caption = "Alterar data pagamento"
        Me.IncludeCheck.Size = New System.Drawing.Size(151, 20)
        ToolTipTitleItem3.Text = "Virar despesa"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "De despesa de DANFE para DANFE-PAGO."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Pagar)"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.IncludeCheck.SuperTip = SuperToolTip3
        Me.IncludeCheck.TabIndex = 556
        '
        'ColumnLabel
        '
        Me.ColumnLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.ColumnLabel.Appearance.Options.UseForeColor = True
        Me.ColumnLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ColumnLabel.Location = New System.Drawing.Point(235, 195)
        Me.ColumnLabel.Name = "LabelControl29"
        Me.ColumnLabel.Size = New System.Drawing.Size(43, 13)
        Me.ColumnLabel.TabIndex = 554
        Me.ColumnLabel.Text = "Empresa"
        '
        'TargetLookUp
        '
        Me.TargetLookUp.Enabled = False
        Me.TargetLookUp.Location = New System.Drawing.Point(294, 192)
        Me.TargetLookUp.Name = "LookUpEdit3"
        Me.TargetLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TargetLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLookUp.Properties.MaxLength = 12
        Me.TargetLookUp.Properties.NullText = ""
        Me.TargetLookUp.Size = New System.Drawing.Size(142, 20)
        Me.TargetLookUp.TabIndex = 555
        '
        'AutoCheck
        '
        Me.AutoCheck.Location = New System.Drawing.Point(10, 139)
        Me.AutoCheck.Name = "CheckEdit6"
        Me.AutoCheck.Properties.Caption = "Enviar email clientes"
        Me.AutoCheck.Size = New System.Drawing.Size(125, 20)
        ToolTipTitleItem5.Text = "Virar despesa"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.AutoCheck.SuperTip = SuperToolTip4
        Me.AutoCheck.TabIndex = 553
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StatusLabel.Location = New System.Drawing.Point(168, 71)
        Me.StatusLabel.Name = "LabelControl16"
        Me.StatusLabel.Size = New System.Drawing.Size(84, 13)
        Me.StatusLabel.TabIndex = 552
        Me.StatusLabel.Text = "Situação do email"
        '
        'FormatRadio
        '
        Me.FormatRadio.EditValue = CType(1, Byte)
        Me.FormatRadio.Location = New System.Drawing.Point(168, 90)
        Me.FormatRadio.Name = "rgSituacao3"
        Me.FormatRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Byte), "Ativar"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Byte), "Desativar")})
        Me.FormatRadio.Size = New System.Drawing.Size(375, 43)
        Me.FormatRadio.TabIndex = 551
        '
        'ExitButton
        '
        Me.ExitButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ExitButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.ExitButton.Location = New System.Drawing.Point(299, 49)
        Me.ExitButton.Name = "LabelControl46"
        Me.ExitButton.Size = New System.Drawing.Size(25, 20)
        Me.ExitButton.TabIndex = 549
        Me.ExitButton.TabStop = False
        Me.ExitButton.Text = "LabelControl46"
        '
        'GridLabel
        '
        Me.GridLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GridLabel.Location = New System.Drawing.Point(12, 71)
        Me.GridLabel.Name = "LabelControl15"
        Me.GridLabel.Size = New System.Drawing.Size(113, 13)
        Me.GridLabel.TabIndex = 548
        Me.GridLabel.Text = "Situação das vendas"
        '
        'ModeRadio
        '
        Me.ModeRadio.EditValue = CType(1, Byte)
        Me.ModeRadio.Location = New System.Drawing.Point(12, 90)
        Me.ModeRadio.Name = "rgSituacao4"
        Me.ModeRadio.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Byte), "Ativas"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Byte), "Canceladas")})
        Me.ModeRadio.Size = New System.Drawing.Size(150, 43)
        Me.ModeRadio.TabIndex = 547
        '
        'TypeLookUp2
        '
        Me.TypeLookUp2.Location = New System.Drawing.Point(12, 49)
        Me.TypeLookUp2.Name = "lkListaLoja"
        Me.TypeLookUp2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp2.Properties.DropDownRows = 10
        Me.TypeLookUp2.Properties.NullText = ""
        Me.TypeLookUp2.Size = New System.Drawing.Size(287, 20)
        Me.TypeLookUp2.TabIndex = 99
        Me.TypeLookUp2.ToolTip = "Exibir vendas apenas da loja em questão."
        '
        'PageCountLabel
        '
        Me.PageCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PageCountLabel.Location = New System.Drawing.Point(12, 30)
        Me.PageCountLabel.Name = "LabelControl23"
        Me.PageCountLabel.Size = New System.Drawing.Size(149, 13)
        Me.PageCountLabel.TabIndex = 100
        Me.PageCountLabel.Text = "Loja"
        '
        'ReportTab
        '
        Me.ReportTab.Controls.Add(Me.CountLabel)
        Me.ReportTab.Controls.Add(Me.QueryMemo)
        Me.ReportTab.Name = "TabPage4"
        Me.ReportTab.Size = New System.Drawing.Size(569, 539)
        Me.ReportTab.Text = "Documentação"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CountLabel.Location = New System.Drawing.Point(3, 3)
        Me.CountLabel.Name = "LabelControl3"
        Me.CountLabel.Size = New System.Drawing.Size(256, 13)
        Me.CountLabel.TabIndex = 4
        Me.CountLabel.Text = "Edição de texto"
        '
        'QueryMemo
        '
        Me.QueryMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.QueryMemo.Location = New System.Drawing.Point(0, 22)
        Me.QueryMemo.Name = "memoAlterar"
        Me.QueryMemo.Size = New System.Drawing.Size(551, 427)
        Me.QueryMemo.TabIndex = 0
        '
        'BatchSaveForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(571, 564)
        Me.Controls.Add(Me.MainTabs)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Fin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aab"
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        Me.GridGroup.PerformLayout()
        CType(Me.ParamsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParamsGroup.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridDataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SourceGroup.ResumeLayout(False)
        Me.SourceGroup.PerformLayout()
        CType(Me.ActiveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeRadio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportTab.ResumeLayout(False)
        Me.ReportTab.PerformLayout()
        CType(Me.QueryMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
