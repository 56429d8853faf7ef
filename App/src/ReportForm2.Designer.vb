<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportForm2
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportForm2))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondaryFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PrimaryFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SummaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PrintSummaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.DetailGrid = New DevExpress.XtraGrid.GridControl()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TotalsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.HistoryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrintDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EditButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SecondaryFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabControl.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TotalsTab.SuspendLayout()
        Me.HistoryTab.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SecondaryFilterLabel)
        Me.FilterGroup.Controls.Add(Me.SecondaryFilterCombo)
        Me.FilterGroup.Controls.Add(Me.PrimaryFilterLabel)
        Me.FilterGroup.Controls.Add(Me.PrimaryFilterCombo)
        Me.FilterGroup.Controls.Add(Me.ResetFilterButton)
        Me.FilterGroup.Controls.Add(Me.EndDateLabel)
        Me.FilterGroup.Controls.Add(Me.StartDateLabel)
        Me.FilterGroup.Controls.Add(Me.EndDateEdit)
        Me.FilterGroup.Controls.Add(Me.StartDateEdit)
        Me.FilterGroup.Location = New System.Drawing.Point(1, 1)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(430, 116)
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.Text = "PARAMETRI DI RICERCA"
        '
        'SecondaryFilterLabel
        '
        Me.SecondaryFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondaryFilterLabel.Location = New System.Drawing.Point(131, 70)
        Me.SecondaryFilterLabel.Name = "SecondaryFilterLabel"
        Me.SecondaryFilterLabel.Size = New System.Drawing.Size(42, 13)
        Me.SecondaryFilterLabel.TabIndex = 99
        Me.SecondaryFilterLabel.Text = "Articolo"
        '
        'SecondaryFilterCombo
        '
        Me.SecondaryFilterCombo.Location = New System.Drawing.Point(131, 88)
        Me.SecondaryFilterCombo.Name = "SecondaryFilterCombo"
        Me.SecondaryFilterCombo.Properties.AllowMultiSelect = True
        Me.SecondaryFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryFilterCombo.Properties.DropDownRows = 9
        Me.SecondaryFilterCombo.Properties.SelectAllItemCaption = "[ SELEZIONA TUTTI ]"
        Me.SecondaryFilterCombo.Size = New System.Drawing.Size(286, 20)
        Me.SecondaryFilterCombo.TabIndex = 98
        '
        'PrimaryFilterLabel
        '
        Me.PrimaryFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PrimaryFilterLabel.Location = New System.Drawing.Point(131, 32)
        Me.PrimaryFilterLabel.Name = "PrimaryFilterLabel"
        Me.PrimaryFilterLabel.Size = New System.Drawing.Size(115, 13)
        Me.PrimaryFilterLabel.TabIndex = 97
        Me.PrimaryFilterLabel.Text = "Archivio"
        '
        'PrimaryFilterCombo
        '
        Me.PrimaryFilterCombo.Location = New System.Drawing.Point(131, 50)
        Me.PrimaryFilterCombo.Name = "PrimaryFilterCombo"
        Me.PrimaryFilterCombo.Properties.AllowMultiSelect = True
        Me.PrimaryFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryFilterCombo.Properties.DropDownRows = 9
        Me.PrimaryFilterCombo.Properties.SelectAllItemCaption = "[ SELEZIONA TUTTI ]"
        Me.PrimaryFilterCombo.Size = New System.Drawing.Size(286, 20)
        Me.PrimaryFilterCombo.TabIndex = 95
        '
        'ResetFilterButton
        '
        Me.ResetFilterButton.Location = New System.Drawing.Point(41, 23)
        Me.ResetFilterButton.Name = "ResetFilterButton"
        Me.ResetFilterButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetFilterButton.TabIndex = 94
        Me.ResetFilterButton.Text = "Reset"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(8, 91)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "Fine"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(8, 53)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "Inizio"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(40, 88)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "9999"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "9999"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "9999"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 92
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(40, 50)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "9999"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "9999"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "9999"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'LoadButton
        '
        Me.LoadButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LoadButton.Appearance.Options.UseFont = True
        Me.LoadButton.Image = ImageResources.GetBitmap0062()
        Me.LoadButton.Location = New System.Drawing.Point(437, 81)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(111, 31)
        Me.LoadButton.TabIndex = 2
        Me.LoadButton.Text = "Cerca ODV"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(437, 1)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(423, 55)
        Me.ProgressGroup.TabIndex = 141
        Me.ProgressGroup.Text = "AVANZAMENTO"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 24)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(413, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'SummaryGrid
        '
        Me.SummaryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SummaryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SummaryGrid.Location = New System.Drawing.Point(0, 0)
        Me.SummaryGrid.MainView = Me.SummaryView
        Me.SummaryGrid.Name = "SummaryGrid"
        Me.SummaryGrid.Size = New System.Drawing.Size(867, 536)
        Me.SummaryGrid.TabIndex = 542
        Me.SummaryGrid.UseEmbeddedNavigator = True
        Me.SummaryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SummaryView})
        '
        'SummaryView
        '
        Me.SummaryView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.SummaryView.Appearance.GroupRow.Options.UseFont = True
        Me.SummaryView.Appearance.GroupRow.Options.UseForeColor = True
        Me.SummaryView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SummaryView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SummaryView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SummaryView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SummaryView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryView.Appearance.Row.Options.UseFont = True
        Me.SummaryView.ColumnPanelRowHeight = 35
        Me.SummaryView.GridControl = Me.SummaryGrid
        Me.SummaryView.IndicatorWidth = 35
        Me.SummaryView.Name = "SummaryView"
        Me.SummaryView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.SummaryView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SummaryView.OptionsNavigation.EnterMoveNextColumn = True
        Me.SummaryView.OptionsSelection.MultiSelect = True
        Me.SummaryView.OptionsView.ColumnAutoWidth = False
        Me.SummaryView.OptionsView.EnableAppearanceEvenRow = True
        Me.SummaryView.OptionsView.EnableAppearanceOddRow = True
        Me.SummaryView.OptionsView.RowAutoHeight = True
        Me.SummaryView.OptionsView.ShowAutoFilterRow = True
        Me.SummaryView.OptionsView.ShowFooter = True
        '
        'PrintSummaryButton
        '
        Me.PrintSummaryButton.Image = ImageResources.LoadBitmap058()
        Me.PrintSummaryButton.Location = New System.Drawing.Point(718, 81)
        Me.PrintSummaryButton.Name = "PrintSummaryButton"
        Me.PrintSummaryButton.Size = New System.Drawing.Size(137, 31)
        Me.PrintSummaryButton.TabIndex = 544
        Me.PrintSummaryButton.Text = "Anteprima di stampa"
        '
        'MainTabControl
        '
        Me.MainTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabControl.Location = New System.Drawing.Point(1, 123)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedTabPage = Me.DetailsTab
        Me.MainTabControl.Size = New System.Drawing.Size(873, 567)
        Me.MainTabControl.TabIndex = 545
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab, Me.TotalsTab, Me.HistoryTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.DetailGrid)
        Me.DetailsTab.Image = ImageResources.GetBitmap092()
        Me.DetailsTab.Name = "DetailsTab"
        Me.DetailsTab.Size = New System.Drawing.Size(867, 536)
        Me.DetailsTab.Text = "GP - Generale"
        '
        'DetailGrid
        '
        Me.DetailGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DetailGrid.Location = New System.Drawing.Point(0, 0)
        Me.DetailGrid.MainView = Me.DetailView
        Me.DetailGrid.Name = "DetailGrid"
        Me.DetailGrid.Size = New System.Drawing.Size(867, 536)
        Me.DetailGrid.TabIndex = 543
        Me.DetailGrid.UseEmbeddedNavigator = True
        Me.DetailGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailView})
        '
        'DetailView
        '
        Me.DetailView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DetailView.Appearance.GroupRow.Options.UseFont = True
        Me.DetailView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DetailView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DetailView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DetailView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailView.Appearance.Row.Options.UseFont = True
        Me.DetailView.ColumnPanelRowHeight = 35
        Me.DetailView.GridControl = Me.DetailGrid
        Me.DetailView.IndicatorWidth = 43
        Me.DetailView.Name = "DetailView"
        Me.DetailView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DetailView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DetailView.OptionsSelection.MultiSelect = True
        Me.DetailView.OptionsView.ColumnAutoWidth = False
        Me.DetailView.OptionsView.EnableAppearanceEvenRow = True
        Me.DetailView.OptionsView.EnableAppearanceOddRow = True
        Me.DetailView.OptionsView.RowAutoHeight = True
        Me.DetailView.OptionsView.ShowAutoFilterRow = True
        Me.DetailView.OptionsView.ShowFooter = True
        '
        'TotalsTab
        '
        Me.TotalsTab.Controls.Add(Me.SummaryGrid)
        Me.TotalsTab.Image = ImageResources.TotalsImage()
        Me.TotalsTab.Name = "TotalsTab"
        Me.TotalsTab.Size = New System.Drawing.Size(867, 536)
        Me.TotalsTab.Text = "Articolo"
        '
        'HistoryTab
        '
        Me.HistoryTab.Controls.Add(Me.HistoryGrid)
        Me.HistoryTab.Image = ImageResources.GetBitmap203()
        Me.HistoryTab.Name = "HistoryTab"
        Me.HistoryTab.Size = New System.Drawing.Size(867, 536)
        Me.HistoryTab.Text = "ODV e ODA"
        '
        'HistoryGrid
        '
        Me.HistoryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistoryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.HistoryGrid.Location = New System.Drawing.Point(0, 0)
        Me.HistoryGrid.MainView = Me.HistoryView
        Me.HistoryGrid.Name = "HistoryGrid"
        Me.HistoryGrid.Size = New System.Drawing.Size(867, 536)
        Me.HistoryGrid.TabIndex = 544
        Me.HistoryGrid.UseEmbeddedNavigator = True
        Me.HistoryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.HistoryView})
        '
        'HistoryView
        '
        Me.HistoryView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.HistoryView.Appearance.GroupRow.Options.UseFont = True
        Me.HistoryView.Appearance.GroupRow.Options.UseForeColor = True
        Me.HistoryView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.HeaderPanel.Options.UseFont = True
        Me.HistoryView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.HistoryView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HistoryView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HistoryView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryView.Appearance.Row.Options.UseFont = True
        Me.HistoryView.ColumnPanelRowHeight = 35
        Me.HistoryView.GridControl = Me.HistoryGrid
        Me.HistoryView.IndicatorWidth = 43
        Me.HistoryView.Name = "HistoryView"
        Me.HistoryView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.HistoryView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.HistoryView.OptionsNavigation.EnterMoveNextColumn = True
        Me.HistoryView.OptionsSelection.MultiSelect = True
        Me.HistoryView.OptionsView.ColumnAutoWidth = False
        Me.HistoryView.OptionsView.EnableAppearanceEvenRow = True
        Me.HistoryView.OptionsView.EnableAppearanceOddRow = True
        Me.HistoryView.OptionsView.RowAutoHeight = True
        Me.HistoryView.OptionsView.ShowAutoFilterRow = True
        Me.HistoryView.OptionsView.ShowFooter = True
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(437, 62)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(418, 13)
        Me.StatusLabel.TabIndex = 546
        Me.StatusLabel.Text = "ATTENZIONE: Il carico file è limitato a 30.000 record."
        '
        'PrintDetailButton
        '
        Me.PrintDetailButton.Image = ImageResources.LoadBitmap058()
        Me.PrintDetailButton.Location = New System.Drawing.Point(718, 112)
        Me.PrintDetailButton.Name = "PrintDetailButton"
        Me.PrintDetailButton.Size = New System.Drawing.Size(137, 31)
        Me.PrintDetailButton.TabIndex = 547
        Me.PrintDetailButton.Text = "Esporta Excel"
        '
        'OpenDetailButton
        '
        Me.OpenDetailButton.Image = ImageResources.GetBitmap410()
        Me.OpenDetailButton.Location = New System.Drawing.Point(437, 112)
        Me.OpenDetailButton.Name = "OpenDetailButton"
        Me.OpenDetailButton.Size = New System.Drawing.Size(111, 31)
        Me.OpenDetailButton.TabIndex = 548
        Me.OpenDetailButton.Text = "Dettaglio ODV"
        '
        'EditButton
        '
        Me.EditButton.Image = ImageResources.GetBitmap095()
        Me.EditButton.Location = New System.Drawing.Point(600, 81)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(81, 31)
        ToolTipTitleItem2.Text = "Modifica Ordine"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Modifica riga ordine senza salvarla in jolly"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.EditButton.SuperTip = SuperToolTip2
        Me.EditButton.TabIndex = 549
        Me.EditButton.Text = "Modifica"
        '
        'ReportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 687)
        Me.Controls.Add(Me.EditButton)
        Me.Controls.Add(Me.OpenDetailButton)
        Me.Controls.Add(Me.PrintDetailButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.PrintSummaryButton)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.LoadButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Analisi Dati Landatec 2"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SecondaryFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabControl.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TotalsTab.ResumeLayout(False)
        Me.HistoryTab.ResumeLayout(False)
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrimaryFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ResetFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SummaryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SummaryView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PrintSummaryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondaryFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents MainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DetailsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DetailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents TotalsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HistoryTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents HistoryGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents HistoryView As DevExpress.XtraGrid.Views.Grid.GridView
End Class
