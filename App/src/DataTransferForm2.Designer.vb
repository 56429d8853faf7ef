<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataTransferForm2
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataTransferForm2))
        Me.TabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.PageData = New DevExpress.XtraTab.XtraTabPage()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PageSchema = New DevExpress.XtraTab.XtraTabPage()
        Me.SchemaGrid = New DevExpress.XtraGrid.GridControl()
        Me.SchemaGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SaveXmlButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.MappingGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LoadXmlButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ColumnCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LastIndexEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LastIndexLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KeyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KeyColumnLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ValueColumnLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.PageData.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageSchema.SuspendLayout()
        CType(Me.SchemaGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchemaGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MappingGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MappingGroup.SuspendLayout()
        CType(Me.ColumnCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LastIndexEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Location = New System.Drawing.Point(1, 0)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedTabPage = Me.PageData
        Me.TabControl.Size = New System.Drawing.Size(692, 569)
        Me.TabControl.TabIndex = 543
        Me.TabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PageData, Me.PageSchema})
        '
        'PageData
        '
        Me.PageData.Controls.Add(Me.DataGrid)
        Me.PageData.Name = "PageData"
        Me.PageData.Size = New System.Drawing.Size(686, 541)
        Me.PageData.Text = ""
        '
        'DataGrid
        '
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.DataGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(686, 541)
        Me.DataGrid.TabIndex = 540
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.GroupRow.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DataGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataGridView.Appearance.Row.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataGridView.Appearance.Row.Options.UseFont = True
        Me.DataGridView.ColumnPanelRowHeight = 35
        Me.DataGridView.GridControl = Me.DataGrid
        Me.DataGridView.IndicatorWidth = 56
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataGridView.OptionsSelection.MultiSelect = True
        Me.DataGridView.OptionsView.ColumnAutoWidth = False
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowAutoFilterRow = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'PageSchema
        '
        Me.PageSchema.Controls.Add(Me.SchemaGrid)
        Me.PageSchema.Name = "PageSchema"
        Me.PageSchema.Size = New System.Drawing.Size(686, 541)
        Me.PageSchema.Text = ""
        '
        'SchemaGrid
        '
        Me.SchemaGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchemaGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SchemaGrid.Location = New System.Drawing.Point(0, 0)
        Me.SchemaGrid.MainView = Me.SchemaGridView
        Me.SchemaGrid.Name = "SchemaGrid"
        Me.SchemaGrid.Size = New System.Drawing.Size(686, 541)
        Me.SchemaGrid.TabIndex = 537
        Me.SchemaGrid.UseEmbeddedNavigator = True
        Me.SchemaGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SchemaGridView})
        '
        'SchemaGridView
        '
        Me.SchemaGridView.Appearance.GroupRow.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SchemaGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.SchemaGridView.Appearance.GroupRow.Options.UseFont = True
        Me.SchemaGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.SchemaGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SchemaGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SchemaGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SchemaGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SchemaGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SchemaGridView.Appearance.Row.Font = New System.Drawing.Font("", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SchemaGridView.Appearance.Row.Options.UseFont = True
        Me.SchemaGridView.ColumnPanelRowHeight = 23
        Me.SchemaGridView.GridControl = Me.SchemaGrid
        Me.SchemaGridView.IndicatorWidth = 43
        Me.SchemaGridView.Name = "SchemaGridView"
        Me.SchemaGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SchemaGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SchemaGridView.OptionsBehavior.Editable = False
        Me.SchemaGridView.OptionsBehavior.ReadOnly = True
        Me.SchemaGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.SchemaGridView.OptionsSelection.MultiSelect = True
        Me.SchemaGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.SchemaGridView.OptionsView.EnableAppearanceOddRow = True
        Me.SchemaGridView.OptionsView.RowAutoHeight = True
        Me.SchemaGridView.OptionsView.ShowGroupPanel = False
        '
        'SourceLookUp
        '
        Me.SourceLookUp.Location = New System.Drawing.Point(73, 37)
        Me.SourceLookUp.Name = "SourceLookUp"
        Me.SourceLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookUp.Properties.NullText = ""
        Me.SourceLookUp.Size = New System.Drawing.Size(209, 20)
        Me.SourceLookUp.TabIndex = 545
        '
        'SourceLabel
        '
        Me.SourceLabel.Appearance.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SourceLabel.Location = New System.Drawing.Point(14, 40)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(38, 13)
        Me.SourceLabel.TabIndex = 544
        Me.SourceLabel.Text = ""
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.SaveXmlButton)
        Me.SettingsGroup.Controls.Add(Me.ExportButton)
        Me.SettingsGroup.Controls.Add(Me.RefreshButton)
        Me.SettingsGroup.Controls.Add(Me.ModeLabel)
        Me.SettingsGroup.Controls.Add(Me.ModeLookUp)
        Me.SettingsGroup.Controls.Add(Me.SourceLookUp)
        Me.SettingsGroup.Controls.Add(Me.SourceLabel)
        Me.SettingsGroup.Location = New System.Drawing.Point(694, 23)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(287, 161)
        Me.SettingsGroup.TabIndex = 546
        Me.SettingsGroup.Text = ""
        '
        'SaveXmlButton
        '
        Me.SaveXmlButton.Image = ImageResources.LoadBitmap094()
        Me.SaveXmlButton.Location = New System.Drawing.Point(157, 122)
        Me.SaveXmlButton.Name = "SaveXmlButton"
        Me.SaveXmlButton.Size = New System.Drawing.Size(125, 27)
        ToolTipTitleItem1.Text = ""
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        Me.SaveXmlButton.SuperTip = SuperToolTip1
        Me.SaveXmlButton.TabIndex = 550
        Me.SaveXmlButton.Text = ""
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.LoadBitmap094()
        Me.ExportButton.Location = New System.Drawing.Point(5, 122)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(125, 27)
        ToolTipTitleItem2.Text = ""
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.ExportButton.SuperTip = SuperToolTip2
        Me.ExportButton.TabIndex = 549
        Me.ExportButton.Text = ""
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = ImageResources.GetBitmap090()
        Me.RefreshButton.Location = New System.Drawing.Point(5, 89)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(277, 27)
        ToolTipTitleItem3.Text = ""
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.RefreshButton.SuperTip = SuperToolTip3
        Me.RefreshButton.TabIndex = 548
        Me.RefreshButton.Text = ""
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ModeLabel.Location = New System.Drawing.Point(14, 66)
        Me.ModeLabel.Name = "ModeLabel"
        Me.ModeLabel.Size = New System.Drawing.Size(47, 13)
        Me.ModeLabel.TabIndex = 546
        Me.ModeLabel.Text = ""
        '
        'ModeLookUp
        '
        Me.ModeLookUp.Location = New System.Drawing.Point(73, 63)
        Me.ModeLookUp.Name = "ModeLookUp"
        Me.ModeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeLookUp.Properties.NullText = ""
        Me.ModeLookUp.Size = New System.Drawing.Size(209, 20)
        Me.ModeLookUp.TabIndex = 547
        '
        'MappingGroup
        '
        Me.MappingGroup.Controls.Add(Me.LoadXmlButton)
        Me.MappingGroup.Controls.Add(Me.ColumnCountEdit)
        Me.MappingGroup.Controls.Add(Me.CountLabel)
        Me.MappingGroup.Controls.Add(Me.SeparatorLabel)
        Me.MappingGroup.Controls.Add(Me.SeparatorEdit)
        Me.MappingGroup.Controls.Add(Me.ImportButton)
        Me.MappingGroup.Controls.Add(Me.LastIndexEdit)
        Me.MappingGroup.Controls.Add(Me.LastIndexLabel)
        Me.MappingGroup.Controls.Add(Me.ApplyButton)
        Me.MappingGroup.Controls.Add(Me.KeyLabel)
        Me.MappingGroup.Controls.Add(Me.KeyColumnLookUp)
        Me.MappingGroup.Controls.Add(Me.ValueColumnLookUp)
        Me.MappingGroup.Controls.Add(Me.ValueLabel)
        Me.MappingGroup.Location = New System.Drawing.Point(694, 204)
        Me.MappingGroup.Name = "MappingGroup"
        Me.MappingGroup.Size = New System.Drawing.Size(287, 237)
        Me.MappingGroup.TabIndex = 547
        Me.MappingGroup.Text = ""
        '
        'LoadXmlButton
        '
        Me.LoadXmlButton.Image = ImageResources.GetBitmap090()
        Me.LoadXmlButton.Location = New System.Drawing.Point(157, 173)
        Me.LoadXmlButton.Name = "LoadXmlButton"
        Me.LoadXmlButton.Size = New System.Drawing.Size(125, 27)
        ToolTipTitleItem4.Text = ""
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        Me.LoadXmlButton.SuperTip = SuperToolTip4
        Me.LoadXmlButton.TabIndex = 552
        Me.LoadXmlButton.Text = ""
        '
        'ColumnCountEdit
        '
        Me.ColumnCountEdit.EditValue = ""
        Me.ColumnCountEdit.Location = New System.Drawing.Point(254, 142)
        Me.ColumnCountEdit.Name = "ColumnCountEdit"
        Me.ColumnCountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColumnCountEdit.Properties.Appearance.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ColumnCountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ColumnCountEdit.Properties.Appearance.Options.UseFont = True
        Me.ColumnCountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ColumnCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ColumnCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ColumnCountEdit.Size = New System.Drawing.Size(28, 22)
        Me.ColumnCountEdit.TabIndex = 555
        '
        'CountLabel
        '
        Me.CountLabel.Appearance.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CountLabel.Location = New System.Drawing.Point(14, 150)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(222, 13)
        Me.CountLabel.TabIndex = 554
        Me.CountLabel.Text = ""
        '
        'SeparatorLabel
        '
        Me.SeparatorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SeparatorLabel.Location = New System.Drawing.Point(14, 89)
        Me.SeparatorLabel.Name = "SeparatorLabel"
        Me.SeparatorLabel.Size = New System.Drawing.Size(228, 13)
        Me.SeparatorLabel.TabIndex = 553
        Me.SeparatorLabel.Text = ""
        '
        'SeparatorEdit
        '
        Me.SeparatorEdit.EditValue = "&"
        Me.SeparatorEdit.Location = New System.Drawing.Point(254, 86)
        Me.SeparatorEdit.Name = "SeparatorEdit"
        Me.SeparatorEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SeparatorEdit.Properties.Appearance.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeparatorEdit.Properties.Appearance.Options.UseFont = True
        Me.SeparatorEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SeparatorEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SeparatorEdit.Size = New System.Drawing.Size(28, 22)
        Me.SeparatorEdit.TabIndex = 552
        '
        'ImportButton
        '
        Me.ImportButton.Image = ImageResources.GetBitmap090()
        Me.ImportButton.Location = New System.Drawing.Point(5, 173)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(125, 27)
        ToolTipTitleItem5.Text = ""
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        Me.ImportButton.SuperTip = SuperToolTip5
        Me.ImportButton.TabIndex = 551
        Me.ImportButton.Text = ""
        '
        'LastIndexEdit
        '
        Me.LastIndexEdit.EditValue = ""
        Me.LastIndexEdit.Location = New System.Drawing.Point(254, 114)
        Me.LastIndexEdit.Name = "LastIndexEdit"
        Me.LastIndexEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LastIndexEdit.Properties.Appearance.Font = New System.Drawing.Font("", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LastIndexEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LastIndexEdit.Properties.Appearance.Options.UseFont = True
        Me.LastIndexEdit.Properties.Appearance.Options.UseForeColor = True
        Me.LastIndexEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.LastIndexEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LastIndexEdit.Size = New System.Drawing.Size(28, 22)
        Me.LastIndexEdit.TabIndex = 550
        '
        'LastIndexLabel
        '
        Me.LastIndexLabel.Appearance.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LastIndexLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LastIndexLabel.Location = New System.Drawing.Point(14, 122)
        Me.LastIndexLabel.Name = "LastIndexLabel"
        Me.LastIndexLabel.Size = New System.Drawing.Size(160, 13)
        Me.LastIndexLabel.TabIndex = 549
        Me.LastIndexLabel.Text = ""
        '
        'ApplyButton
        '
        Me.ApplyButton.Appearance.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ApplyButton.Appearance.Options.UseFont = True
        Me.ApplyButton.Image = ImageResources.GetBitmap42()
        Me.ApplyButton.Location = New System.Drawing.Point(5, 206)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(277, 27)
        Me.ApplyButton.TabIndex = 548
        Me.ApplyButton.Text = ""
        '
        'KeyLabel
        '
        Me.KeyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.KeyLabel.Location = New System.Drawing.Point(14, 66)
        Me.KeyLabel.Name = "KeyLabel"
        Me.KeyLabel.Size = New System.Drawing.Size(47, 13)
        Me.KeyLabel.TabIndex = 546
        Me.KeyLabel.Text = ""
        '
        'KeyColumnLookUp
        '
        Me.KeyColumnLookUp.Location = New System.Drawing.Point(73, 63)
        Me.KeyColumnLookUp.Name = "KeyColumnLookUp"
        Me.KeyColumnLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.KeyColumnLookUp.Properties.NullText = ""
        Me.KeyColumnLookUp.Size = New System.Drawing.Size(209, 20)
        Me.KeyColumnLookUp.TabIndex = 547
        '
        'ValueColumnLookUp
        '
        Me.ValueColumnLookUp.Location = New System.Drawing.Point(73, 37)
        Me.ValueColumnLookUp.Name = "ValueColumnLookUp"
        Me.ValueColumnLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValueColumnLookUp.Properties.NullText = ""
        Me.ValueColumnLookUp.Size = New System.Drawing.Size(209, 20)
        Me.ValueColumnLookUp.TabIndex = 545
        '
        'ValueLabel
        '
        Me.ValueLabel.Appearance.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ValueLabel.Location = New System.Drawing.Point(14, 40)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(38, 13)
        Me.ValueLabel.TabIndex = 544
        Me.ValueLabel.Text = ""
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(694, 539)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(287, 25)
        Me.ProgressBar.TabIndex = 548
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Location = New System.Drawing.Point(606, 438)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 549
        '
        'DataTransferForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 570)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.MappingGroup)
        Me.Controls.Add(Me.SettingsGroup)
        Me.Controls.Add(Me.TabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DataTransferForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ""
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.PageData.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageSchema.ResumeLayout(False)
        CType(Me.SchemaGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchemaGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MappingGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MappingGroup.ResumeLayout(False)
        Me.MappingGroup.PerformLayout()
        CType(Me.ColumnCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LastIndexEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueColumnLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents PageData As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PageSchema As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SchemaGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SchemaGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MappingGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents KeyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KeyColumnLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ValueColumnLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LastIndexEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LastIndexLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveXmlButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadXmlButton As DevExpress.XtraEditors.SimpleButton
End Class
