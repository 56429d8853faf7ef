<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class DataExchangeForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataExchangeForm))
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
        Me.ConnectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ShowGridButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowGridMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportGridMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.ExportTab = New DevExpress.XtraTab.XtraTabPage()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.IncludeHeaderCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RoundCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SkipBlankCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ServerNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ServerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailedLogCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SettingsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportTab = New DevExpress.XtraTab.XtraTabPage()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RecalcButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RebuildButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UpdateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PurgeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DownloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.ExportTab.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeHeaderCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoundCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkipBlankCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailedLogCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImportTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'ConnectButton
        '
        Me.ConnectButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144282144)), System.Drawing.Image)
        Me.ConnectButton.Location = New System.Drawing.Point(254, 58)
        Me.ConnectButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.ConnectButton.Size = New System.Drawing.Size(122, 32)
        Me.ConnectButton.TabIndex = 0
        Me.ConnectButton.Text = CallerVerifier.GetString2(-1144326591)
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(183, 176)
        Me.ProgressBar.Name = CallerVerifier.GetString2(-1144059274)
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(395, 21)
        Me.ProgressBar.TabIndex = 572
        '
        'ShowGridButton
        '
        Me.ShowGridButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143083948)), System.Drawing.Image)
        Me.ShowGridButton.Location = New System.Drawing.Point(3, 166)
        Me.ShowGridButton.Name = CallerVerifier.GetString2(-1142982659)
        Me.ShowGridButton.Size = New System.Drawing.Size(33, 31)
        Me.ShowGridButton.TabIndex = 571
        Me.ShowGridButton.ToolTip = CallerVerifier.GetString2(-1143997802)
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.EditValue = True
        Me.SelectAllCheck.Location = New System.Drawing.Point(45, 173)
        Me.SelectAllCheck.Name = CallerVerifier.GetString2(-1143084031)
        Me.SelectAllCheck.Properties.Caption = CallerVerifier.GetString2(-1143084014)
        Me.SelectAllCheck.Size = New System.Drawing.Size(132, 20)
        Me.SelectAllCheck.TabIndex = 570
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(3, 203)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1143201031)
        Me.DataGrid.Size = New System.Drawing.Size(833, 398)
        Me.DataGrid.TabIndex = 569
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowGridMenuItem, Me.GridMenuSeparator, Me.ExportGridMenuItem, Me.ExportLogMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(254, 76)
        '
        'ShowGridMenuItem
        '
        Me.ShowGridMenuItem.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143997771)), System.Drawing.Image)
        Me.ShowGridMenuItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.ShowGridMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ShowGridMenuItem.Text = CallerVerifier.GetString2(-1143997802)
        '
        'GridMenuSeparator
        '
        Me.GridMenuSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.GridMenuSeparator.Size = New System.Drawing.Size(250, 6)
        '
        'ExportGridMenuItem
        '
        Me.ExportGridMenuItem.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143997881)), System.Drawing.Image)
        Me.ExportGridMenuItem.Name = CallerVerifier.GetString2(-1143997920)
        Me.ExportGridMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ExportGridMenuItem.Text = CallerVerifier.GetString2(-1143997937)
        '
        'ExportLogMenuItem
        '
        Me.ExportLogMenuItem.Name = CallerVerifier.GetString2(-1143083575)
        Me.ExportLogMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ExportLogMenuItem.Text = CallerVerifier.GetString2(-1143083626)
        '
        'DataView
        '
        Me.DataView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataView.Appearance.GroupRow.Options.UseFont = True
        Me.DataView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.Row.Options.UseFont = True
        Me.DataView.ColumnPanelRowHeight = 23
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.IndicatorWidth = 43
        Me.DataView.Name = CallerVerifier.GetString2(-1143201036)
        Me.DataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsBehavior.Editable = False
        Me.DataView.OptionsBehavior.ReadOnly = True
        Me.DataView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        '
        'CancelButton
        '
        Me.CancelButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CancelButton.Appearance.Options.UseFont = True
        Me.CancelButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.CancelButton.Location = New System.Drawing.Point(254, 119)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144793452)
        Me.CancelButton.Size = New System.Drawing.Size(122, 32)
        Me.CancelButton.TabIndex = 575
        Me.CancelButton.Text = CallerVerifier.GetString2(-1144793485)
        Me.CancelButton.Visible = False
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap43()
        Me.ExportButton.Location = New System.Drawing.Point(3, 119)
        Me.ExportButton.Name = CallerVerifier.GetString2(-1143083689)
        Me.ExportButton.Size = New System.Drawing.Size(245, 32)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143083726)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ExportButton.SuperTip = SuperToolTip1
        Me.ExportButton.TabIndex = 574
        Me.ExportButton.Text = CallerVerifier.GetString2(-1144465910)
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.Location = New System.Drawing.Point(183, 157)
        Me.StatusLabel.Name = CallerVerifier.GetString2(-1143083389)
        Me.StatusLabel.Size = New System.Drawing.Size(49, 13)
        Me.StatusLabel.TabIndex = 577
        Me.StatusLabel.Text = CallerVerifier.GetString2(-1144504622)
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.ExportTab
        Me.MainTabs.Size = New System.Drawing.Size(845, 636)
        Me.MainTabs.TabIndex = 578
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ExportTab, Me.ImportTab})
        '
        'ExportTab
        '
        Me.ExportTab.Controls.Add(Me.BrowseButton)
        Me.ExportTab.Controls.Add(Me.PathEdit)
        Me.ExportTab.Controls.Add(Me.PathLabel)
        Me.ExportTab.Controls.Add(Me.IncludeHeaderCheck)
        Me.ExportTab.Controls.Add(Me.RoundCheck)
        Me.ExportTab.Controls.Add(Me.SkipBlankCheck)
        Me.ExportTab.Controls.Add(Me.ModeLabel)
        Me.ExportTab.Controls.Add(Me.CountLabel)
        Me.ExportTab.Controls.Add(Me.TargetLookup)
        Me.ExportTab.Controls.Add(Me.ModeLookup)
        Me.ExportTab.Controls.Add(Me.TotalLabel)
        Me.ExportTab.Controls.Add(Me.SourceLookup)
        Me.ExportTab.Controls.Add(Me.WarningLabel)
        Me.ExportTab.Controls.Add(Me.ServerNameEdit)
        Me.ExportTab.Controls.Add(Me.ServerLabel)
        Me.ExportTab.Controls.Add(Me.DetailedLogCheck)
        Me.ExportTab.Controls.Add(Me.SettingsButton)
        Me.ExportTab.Controls.Add(Me.CancelButton)
        Me.ExportTab.Controls.Add(Me.ExportButton)
        Me.ExportTab.Controls.Add(Me.DataGrid)
        Me.ExportTab.Controls.Add(Me.StatusLabel)
        Me.ExportTab.Controls.Add(Me.ConnectButton)
        Me.ExportTab.Controls.Add(Me.ProgressBar)
        Me.ExportTab.Controls.Add(Me.SelectAllCheck)
        Me.ExportTab.Controls.Add(Me.ShowGridButton)
        Me.ExportTab.Name = CallerVerifier.GetString2(-1143083362)
        Me.ExportTab.Size = New System.Drawing.Size(843, 611)
        Me.ExportTab.Text = CallerVerifier.GetString2(-1143108940)
        '
        'PathEdit
        '
        Me.PathEdit.Enabled = False
        Me.PathEdit.Location = New System.Drawing.Point(372, 3)
        Me.PathEdit.Name = CallerVerifier.GetString2(-1144209072)
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(387, 20)
        Me.PathEdit.TabIndex = 601
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabel.Location = New System.Drawing.Point(241, 6)
        Me.PathLabel.Name = CallerVerifier.GetString2(-1144234873)
        Me.PathLabel.Size = New System.Drawing.Size(124, 13)
        Me.PathLabel.TabIndex = 602
        Me.PathLabel.Text = CallerVerifier.GetString2(-1143188598)
        '
        'IncludeHeaderCheck
        '
        Me.IncludeHeaderCheck.Location = New System.Drawing.Point(668, 70)
        Me.IncludeHeaderCheck.Name = CallerVerifier.GetString2(-1143109003)
        Me.IncludeHeaderCheck.Properties.Caption = CallerVerifier.GetString2(-1143109052)
        Me.IncludeHeaderCheck.Size = New System.Drawing.Size(139, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143109065)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.IncludeHeaderCheck.SuperTip = SuperToolTip2
        Me.IncludeHeaderCheck.TabIndex = 600
        '
        'RoundCheck
        '
        Me.RoundCheck.EditValue = True
        Me.RoundCheck.Location = New System.Drawing.Point(668, 120)
        Me.RoundCheck.Name = CallerVerifier.GetString2(-1143108722)
        Me.RoundCheck.Properties.Caption = CallerVerifier.GetString2(-1143108717)
        Me.RoundCheck.Size = New System.Drawing.Size(116, 20)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143108740)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.RoundCheck.SuperTip = SuperToolTip3
        Me.RoundCheck.TabIndex = 599
        '
        'SkipBlankCheck
        '
        Me.SkipBlankCheck.EditValue = True
        Me.SkipBlankCheck.Location = New System.Drawing.Point(668, 94)
        Me.SkipBlankCheck.Name = CallerVerifier.GetString2(-1143108437)
        Me.SkipBlankCheck.Properties.Caption = CallerVerifier.GetString2(-1143108417)
        Me.SkipBlankCheck.Size = New System.Drawing.Size(116, 20)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1143108450)
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.SkipBlankCheck.SuperTip = SuperToolTip4
        Me.SkipBlankCheck.TabIndex = 598
        '
        'ModeLabel
        '
        Me.ModeLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ModeLabel.Appearance.Options.UseFont = True
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ModeLabel.Location = New System.Drawing.Point(427, 73)
        Me.ModeLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.ModeLabel.Size = New System.Drawing.Size(88, 13)
        Me.ModeLabel.TabIndex = 596
        Me.ModeLabel.Text = CallerVerifier.GetString2(-1144909747)
        '
        'CountLabel
        '
        Me.CountLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.CountLabel.Appearance.Options.UseFont = True
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CountLabel.Location = New System.Drawing.Point(430, 99)
        Me.CountLabel.Name = CallerVerifier.GetString2(-1144226722)
        Me.CountLabel.Size = New System.Drawing.Size(85, 13)
        Me.CountLabel.TabIndex = 597
        Me.CountLabel.Text = CallerVerifier.GetString2(-1143108149)
        '
        'TargetLookup
        '
        Me.TargetLookup.Location = New System.Drawing.Point(528, 96)
        Me.TargetLookup.Name = CallerVerifier.GetString2(-1144233979)
        Me.TargetLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLookup.Properties.DropDownRows = 9
        Me.TargetLookup.Properties.NullText = String.Empty
        Me.TargetLookup.Size = New System.Drawing.Size(124, 20)
        Me.TargetLookup.TabIndex = 594
        '
        'ModeLookup
        '
        Me.ModeLookup.Location = New System.Drawing.Point(528, 70)
        Me.ModeLookup.Name = CallerVerifier.GetString2(-1143998369)
        Me.ModeLookup.Properties.BestFitRowCount = 100
        Me.ModeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeLookup.Properties.DropDownRows = 9
        Me.ModeLookup.Properties.NullText = String.Empty
        Me.ModeLookup.Properties.ValidateOnEnterKey = True
        Me.ModeLookup.Size = New System.Drawing.Size(124, 20)
        Me.ModeLookup.TabIndex = 595
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.Appearance.Options.UseFont = True
        Me.TotalLabel.Location = New System.Drawing.Point(409, 125)
        Me.TotalLabel.Name = CallerVerifier.GetString2(-1144233310)
        Me.TotalLabel.Size = New System.Drawing.Size(106, 13)
        Me.TotalLabel.TabIndex = 593
        Me.TotalLabel.Text = CallerVerifier.GetString2(-1143108182)
        '
        'SourceLookup
        '
        Me.SourceLookup.Location = New System.Drawing.Point(528, 122)
        Me.SourceLookup.Name = CallerVerifier.GetString2(-1143108221)
        Me.SourceLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLookup.Properties.DropDownRows = 10
        Me.SourceLookup.Properties.NullText = String.Empty
        Me.SourceLookup.Size = New System.Drawing.Size(124, 20)
        Me.SourceLookup.TabIndex = 592
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.Location = New System.Drawing.Point(7, 28)
        Me.WarningLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.WarningLabel.Size = New System.Drawing.Size(787, 13)
        Me.WarningLabel.TabIndex = 591
        Me.WarningLabel.Text = CallerVerifier.GetString2(-1143108194)
        '
        'ServerNameEdit
        '
        Me.ServerNameEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ServerNameEdit.Enabled = False
        Me.ServerNameEdit.Location = New System.Drawing.Point(106, 3)
        Me.ServerNameEdit.Name = CallerVerifier.GetString2(-1143082605)
        Me.ServerNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ServerNameEdit.Size = New System.Drawing.Size(120, 20)
        Me.ServerNameEdit.TabIndex = 586
        '
        'ServerLabel
        '
        Me.ServerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ServerLabel.Location = New System.Drawing.Point(11, 6)
        Me.ServerLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.ServerLabel.Size = New System.Drawing.Size(74, 13)
        Me.ServerLabel.TabIndex = 587
        Me.ServerLabel.Text = CallerVerifier.GetString2(-1143082647)
        '
        'DetailedLogCheck
        '
        Me.DetailedLogCheck.EditValue = True
        Me.DetailedLogCheck.Location = New System.Drawing.Point(4, 96)
        Me.DetailedLogCheck.Name = CallerVerifier.GetString2(-1143082680)
        Me.DetailedLogCheck.Properties.Caption = CallerVerifier.GetString2(-1143082658)
        Me.DetailedLogCheck.Size = New System.Drawing.Size(170, 20)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.DetailedLogCheck.SuperTip = SuperToolTip5
        Me.DetailedLogCheck.TabIndex = 581
        '
        'SettingsButton
        '
        Me.SettingsButton.ImageOptions.Image = ImageResources.GetBitmap001()
        Me.SettingsButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SettingsButton.Location = New System.Drawing.Point(3, 58)
        Me.SettingsButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.SettingsButton.Size = New System.Drawing.Size(245, 32)
        Me.SettingsButton.TabIndex = 580
        Me.SettingsButton.TabStop = False
        Me.SettingsButton.Text = CallerVerifier.GetString2(-1143082751)
        '
        'ImportTab
        '
        Me.ImportTab.Controls.Add(Me.SelectButton)
        Me.ImportTab.Controls.Add(Me.RecalcButton)
        Me.ImportTab.Controls.Add(Me.RebuildButton)
        Me.ImportTab.Controls.Add(Me.UpdateButton)
        Me.ImportTab.Controls.Add(Me.PurgeButton)
        Me.ImportTab.Controls.Add(Me.ResetButton)
        Me.ImportTab.Controls.Add(Me.ImportTitleLabel)
        Me.ImportTab.Controls.Add(Me.DownloadButton)
        Me.ImportTab.Name = CallerVerifier.GetString2(-1143081463)
        Me.ImportTab.Size = New System.Drawing.Size(843, 611)
        Me.ImportTab.Text = CallerVerifier.GetString2(-1143081444)
        '
        'SelectButton
        '
        Me.SelectButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SelectButton.Appearance.Options.UseFont = True
        Me.SelectButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957749)), System.Drawing.Image)
        Me.SelectButton.Location = New System.Drawing.Point(11, 58)
        Me.SelectButton.Name = CallerVerifier.GetString2(-1144241669)
        Me.SelectButton.Size = New System.Drawing.Size(293, 32)
        Me.SelectButton.TabIndex = 584
        Me.SelectButton.Text = CallerVerifier.GetString2(-1143081070)
        '
        'RecalcButton
        '
        Me.RecalcButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecalcButton.Appearance.Options.UseFont = True
        Me.RecalcButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142990341)), System.Drawing.Image)
        Me.RecalcButton.Location = New System.Drawing.Point(11, 134)
        Me.RecalcButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.RecalcButton.Size = New System.Drawing.Size(293, 32)
        Me.RecalcButton.TabIndex = 583
        Me.RecalcButton.Text = CallerVerifier.GetString2(-1143081177)
        '
        'RebuildButton
        '
        Me.RebuildButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RebuildButton.Appearance.Options.UseFont = True
        Me.RebuildButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144282241)), System.Drawing.Image)
        Me.RebuildButton.Location = New System.Drawing.Point(11, 286)
        Me.RebuildButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.RebuildButton.Size = New System.Drawing.Size(293, 32)
        Me.RebuildButton.TabIndex = 582
        Me.RebuildButton.Text = CallerVerifier.GetString2(-1143080760)
        '
        'UpdateButton
        '
        Me.UpdateButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.UpdateButton.Appearance.Options.UseFont = True
        Me.UpdateButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144282318)), System.Drawing.Image)
        Me.UpdateButton.Location = New System.Drawing.Point(11, 248)
        Me.UpdateButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.UpdateButton.Size = New System.Drawing.Size(293, 32)
        Me.UpdateButton.TabIndex = 581
        Me.UpdateButton.Text = CallerVerifier.GetString2(-1143080831)
        '
        'PurgeButton
        '
        Me.PurgeButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PurgeButton.Appearance.Options.UseFont = True
        Me.PurgeButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144466566)), System.Drawing.Image)
        Me.PurgeButton.Location = New System.Drawing.Point(11, 210)
        Me.PurgeButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.PurgeButton.Size = New System.Drawing.Size(293, 32)
        Me.PurgeButton.TabIndex = 580
        Me.PurgeButton.Text = CallerVerifier.GetString2(-1143080896)
        '
        'ResetButton
        '
        Me.ResetButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResetButton.Appearance.Options.UseFont = True
        Me.ResetButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143080933)), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(11, 172)
        Me.ResetButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.ResetButton.Size = New System.Drawing.Size(293, 32)
        Me.ResetButton.TabIndex = 579
        Me.ResetButton.Text = CallerVerifier.GetString2(-1143080452)
        '
        'ImportTitleLabel
        '
        Me.ImportTitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ImportTitleLabel.Appearance.Options.UseForeColor = True
        Me.ImportTitleLabel.Appearance.Options.UseTextOptions = True
        Me.ImportTitleLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ImportTitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ImportTitleLabel.Location = New System.Drawing.Point(11, 3)
        Me.ImportTitleLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.ImportTitleLabel.Size = New System.Drawing.Size(678, 55)
        Me.ImportTitleLabel.TabIndex = 578
        Me.ImportTitleLabel.Text = CallerVerifier.GetString2(-1143080521)
        '
        'DownloadButton
        '
        Me.DownloadButton.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DownloadButton.Appearance.Options.UseFont = True
        Me.DownloadButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144206906)), System.Drawing.Image)
        Me.DownloadButton.Location = New System.Drawing.Point(11, 96)
        Me.DownloadButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.DownloadButton.Size = New System.Drawing.Size(293, 32)
        Me.DownloadButton.TabIndex = 575
        Me.DownloadButton.Text = CallerVerifier.GetString2(-1143080330)
        '
        'BrowseButton
        '
        Me.BrowseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BrowseButton.ImageOptions.Image = ImageResources.LoadBitmap121()
        Me.BrowseButton.Location = New System.Drawing.Point(650, 165)
        Me.BrowseButton.Name = CallerVerifier.GetString2(-1144237430)
        Me.BrowseButton.Size = New System.Drawing.Size(186, 32)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.Text = CallerVerifier.GetString2(-1143108019)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.BrowseButton.SuperTip = SuperToolTip6
        Me.BrowseButton.TabIndex = 606
        Me.BrowseButton.Text = CallerVerifier.GetString2(-1143107755)
        '
        'DataExchangeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 636)
        Me.Controls.Add(Me.MainTabs)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143107836)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143107382)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143107415)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.ExportTab.ResumeLayout(False)
        Me.ExportTab.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeHeaderCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoundCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkipBlankCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ServerNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailedLogCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImportTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ConnectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ShowGridButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowGridMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportGridMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ExportTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ImportTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ImportTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DownloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RebuildButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UpdateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PurgeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RecalcButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SettingsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailedLogCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ServerNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ServerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TargetLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncludeHeaderCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RoundCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SkipBlankCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
End Class
