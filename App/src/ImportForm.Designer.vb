<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportForm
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
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DateInput = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeInput = New DevExpress.XtraEditors.TimeEdit()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValidityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.TabContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridTab = New DevExpress.XtraTab.XtraTabPage()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ErrorTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ErrorGrid = New DevExpress.XtraGrid.GridControl()
        Me.ErrorView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CalculateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToggleCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.DateInput.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.TabContextMenu.SuspendLayout()
        Me.GridTab.SuspendLayout()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ErrorTab.SuspendLayout()
        CType(Me.ErrorGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.DateInput)
        Me.SearchGroup.Controls.Add(Me.DateLabel)
        Me.SearchGroup.Controls.Add(Me.ToLabel)
        Me.SearchGroup.Controls.Add(Me.TimeInput)
        Me.SearchGroup.Controls.Add(Me.TimeLabel)
        Me.SearchGroup.Controls.Add(Me.ValidityLabel)
        Me.SearchGroup.Controls.Add(Me.CodeLookUp)
        Me.SearchGroup.Controls.Add(Me.AmountEdit)
        Me.SearchGroup.Controls.Add(Me.FileLabel)
        Me.SearchGroup.Controls.Add(Me.FilePathEdit)
        Me.SearchGroup.Controls.Add(Me.BrowseButton)
        Me.SearchGroup.Location = New System.Drawing.Point(3, 14)
        Me.SearchGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchGroup.Name = "gcp"
        Me.SearchGroup.Size = New System.Drawing.Size(763, 112)
        Me.SearchGroup.TabIndex = 261
        Me.SearchGroup.Text = "Εισαγωγη"
        '
        'DateInput
        '
        Me.DateInput.EditValue = Nothing
        Me.DateInput.Location = New System.Drawing.Point(132, 74)
        Me.DateInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateInput.Name = "deDate"
        Me.DateInput.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.DateInput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.DateInput.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateInput.Properties.DisplayFormat.FormatString = "c"
        Me.DateInput.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateInput.Properties.EditFormat.FormatString = "c"
        Me.DateInput.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateInput.Properties.MaskSettings.Set("MaskManagerType", "c")
        Me.DateInput.Properties.ShowWeekNumbers = True
        Me.DateInput.Size = New System.Drawing.Size(99, 22)
        Me.DateInput.TabIndex = 548
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(9, 78)
        Me.DateLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DateLabel.Name = "LabelControl6"
        Me.DateLabel.Size = New System.Drawing.Size(83, 17)
        Me.DateLabel.TabIndex = 549
        Me.DateLabel.Text = "Ημερομηνία :"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ToLabel.Location = New System.Drawing.Point(238, 78)
        Me.ToLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ToLabel.Name = "LabelControl2"
        Me.ToLabel.Size = New System.Drawing.Size(24, 16)
        Me.ToLabel.TabIndex = 539
        Me.ToLabel.Text = "Ώρα:"
        '
        'TimeInput
        '
        Me.TimeInput.EditValue = New Date(2012, 7, 24, 12, 0, 0, 0)
        Me.TimeInput.Location = New System.Drawing.Point(276, 74)
        Me.TimeInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TimeInput.Name = "teTime"
        Me.TimeInput.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True
        Me.TimeInput.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeInput.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TimeInput.Properties.MaskSettings.Set("MaskManagerType", CallerVerifier.GetString2(-1144210147))
        Me.TimeInput.Size = New System.Drawing.Size(59, 24)
        Me.TimeInput.TabIndex = 538
        '
        'TimeLabel
        '
        Me.TimeLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TimeLabel.Appearance.Options.UseFont = True
        Me.TimeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TimeLabel.Location = New System.Drawing.Point(356, 78)
        Me.TimeLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TimeLabel.Name = "LabelControl7"
        Me.TimeLabel.Size = New System.Drawing.Size(111, 17)
        Me.TimeLabel.TabIndex = 623
        Me.TimeLabel.Text = "Γραμμή Φορέα :"
        '
        'ValidityLabel
        '
        Me.ValidityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValidityLabel.Location = New System.Drawing.Point(692, 46)
        Me.ValidityLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ValidityLabel.Name = "LabelControl1"
        Me.ValidityLabel.Size = New System.Drawing.Size(47, 16)
        Me.ValidityLabel.TabIndex = 281
        Me.ValidityLabel.Text = "Κατηγορια"
        '
        'CodeLookUp
        '
        Me.CodeLookUp.Location = New System.Drawing.Point(475, 74)
        Me.CodeLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CodeLookUp.Name = "edGrammiForosi"
        Me.CodeLookUp.Properties.BestFitRowCount = 100
        Me.CodeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.CodeLookUp.Properties.DropDownRows = 9
        Me.CodeLookUp.Properties.NullText = ""
        Me.CodeLookUp.Properties.ValidateOnEnterKey = True
        Me.CodeLookUp.Size = New System.Drawing.Size(210, 22)
        Me.CodeLookUp.TabIndex = 624
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = "ΤΡΕΧ. ΕΤΟΣ"
        Me.AmountEdit.Location = New System.Drawing.Point(617, 42)
        Me.AmountEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AmountEdit.Name = "edEtos"
        Me.AmountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.AmountEdit.Size = New System.Drawing.Size(68, 24)
        Me.AmountEdit.TabIndex = 280
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FileLabel.Location = New System.Drawing.Point(9, 46)
        Me.FileLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FileLabel.Name = "LabelControl3"
        Me.FileLabel.Size = New System.Drawing.Size(110, 16)
        Me.FileLabel.TabIndex = 263
        Me.FileLabel.Text = "Αρχ.Λογ.Τιμ.Καταλ. :"
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(132, 42)
        Me.FilePathEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilePathEdit.Name = "tbFullPath"
        Me.FilePathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.FilePathEdit.Size = New System.Drawing.Size(451, 22)
        Me.FilePathEdit.TabIndex = 27
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(583, 42)
        Me.BrowseButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BrowseButton.Name = "btBrowse"
        Me.BrowseButton.Size = New System.Drawing.Size(27, 23)
        Me.BrowseButton.TabIndex = 28
        Me.BrowseButton.Text = "..."
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.ContextMenuStrip = Me.TabContextMenu
        Me.MainTabs.Location = New System.Drawing.Point(2, 215)
        Me.MainTabs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainTabs.Name = "XtraTabControl2"
        Me.MainTabs.SelectedTabPage = Me.GridTab
        Me.MainTabs.Size = New System.Drawing.Size(996, 540)
        Me.MainTabs.TabIndex = 542
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GridTab, Me.ErrorTab})
        '
        'TabContextMenu
        '
        Me.TabContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TabContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadMenuItem, Me.TabMenuSeparator, Me.ExportMenuItem})
        Me.TabContextMenu.Name = "ContextMenuStrip2"
        Me.TabContextMenu.Size = New System.Drawing.Size(297, 62)
        '
        'ReloadMenuItem
        '
        Me.ReloadMenuItem.Image = ImageResources.GetBitmap0542()
        Me.ReloadMenuItem.Name = "ToolStripMenuItem2"
        Me.ReloadMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.ReloadMenuItem.Text = "Εξαγωγή στο Excel"
        '
        'TabMenuSeparator
        '
        Me.TabMenuSeparator.Name = "ToolStripSeparator2"
        Me.TabMenuSeparator.Size = New System.Drawing.Size(293, 6)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = ImageResources.GetBitmap084()
        Me.ExportMenuItem.Name = "ToolStripMenuItem3"
        Me.ExportMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.ExportMenuItem.Text = "Ισχύουσες gr άρθρα"
        '
        'GridTab
        '
        Me.GridTab.Controls.Add(Me.MainGrid)
        Me.GridTab.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridTab.Name = "XtraTabPage2"
        Me.GridTab.Size = New System.Drawing.Size(994, 510)
        Me.GridTab.Text = "Παραστατικο Προς Εξαγωγη"
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.GridContextMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGrid.Location = New System.Drawing.Point(0, 0)
        Me.MainGrid.MainView = Me.MainView
        Me.MainGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGrid.Name = "GridControl2"
        Me.MainGrid.Size = New System.Drawing.Size(994, 510)
        Me.MainGrid.TabIndex = 540
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenRecordMenuItem, Me.OpenMenuItem, Me.DetailMenuItem, Me.PreviewMenuItem, Me.GridMenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip2"
        Me.GridContextMenu.Size = New System.Drawing.Size(243, 166)
        '
        'OpenRecordMenuItem
        '
        Me.OpenRecordMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenRecordMenuItem.Name = "ToolStripMenuItem6"
        Me.OpenRecordMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.OpenRecordMenuItem.Text = "Εισαγωγή Ποσοτήτων Υπάρχοντος Απογραφής"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenMenuItem.Name = "ToolStripMenuItem5"
        Me.OpenMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.OpenMenuItem.Text = "Εισαγωγή Σε : Νέα Απογραφή"
        '
        'DetailMenuItem
        '
        Me.DetailMenuItem.Image = ImageResources.GetBitmap410()
        Me.DetailMenuItem.Name = "ToolStripMenuItem7"
        Me.DetailMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.DetailMenuItem.Text = "Εισαγωγή Σε : Νέα Φόρμα Προϊόντων"
        '
        'PreviewMenuItem
        '
        Me.PreviewMenuItem.Image = ImageResources.BitmapResource008()
        Me.PreviewMenuItem.Name = "ToolStripMenuItem12"
        Me.PreviewMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.PreviewMenuItem.Text = "Εμφανιση Προϊόντων"
        '
        'GridMenuSeparator
        '
        Me.GridMenuSeparator.Name = "ToolStripSeparator3"
        Me.GridMenuSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "ToolStripMenuItem11"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.SelectAllMenuItem.Text = "Επιλογή Όλων"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ToolStripMenuItem10"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(242, 26)
        Me.ClearSelectionMenuItem.Text = "Αποεπιλογή"
        '
        'MainView
        '
        Me.MainView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.MainView.Appearance.GroupRow.Options.UseFont = True
        Me.MainView.Appearance.GroupRow.Options.UseForeColor = True
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.Row.Options.UseFont = True
        Me.MainView.ColumnPanelRowHeight = 43
        Me.MainView.DetailHeight = 431
        Me.MainView.GridControl = Me.MainGrid
        Me.MainView.IndicatorWidth = 65
        Me.MainView.Name = "GridView2"
        Me.MainView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        Me.MainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True
        Me.MainView.OptionsNavigation.EnterMoveNextColumn = True
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.ColumnAutoWidth = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'ErrorTab
        '
        Me.ErrorTab.Controls.Add(Me.ErrorGrid)
        Me.ErrorTab.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ErrorTab.Name = "XtraTabPage1"
        Me.ErrorTab.Size = New System.Drawing.Size(1030, 510)
        Me.ErrorTab.Text = "Προς Τιμολογήσεις"
        '
        'ErrorGrid
        '
        Me.ErrorGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ErrorGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ErrorGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ErrorGrid.Location = New System.Drawing.Point(0, 0)
        Me.ErrorGrid.MainView = Me.ErrorView
        Me.ErrorGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ErrorGrid.Name = "GridControl1"
        Me.ErrorGrid.Size = New System.Drawing.Size(1030, 510)
        Me.ErrorGrid.TabIndex = 537
        Me.ErrorGrid.UseEmbeddedNavigator = True
        Me.ErrorGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ErrorView})
        '
        'ErrorView
        '
        Me.ErrorView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ErrorView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ErrorView.Appearance.GroupRow.Options.UseFont = True
        Me.ErrorView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ErrorView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ErrorView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ErrorView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ErrorView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ErrorView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ErrorView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ErrorView.Appearance.Row.Options.UseFont = True
        Me.ErrorView.ColumnPanelRowHeight = 28
        Me.ErrorView.DetailHeight = 431
        Me.ErrorView.GridControl = Me.ErrorGrid
        Me.ErrorView.IndicatorWidth = 50
        Me.ErrorView.Name = "GridView1"
        Me.ErrorView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.True
        Me.ErrorView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True
        Me.ErrorView.OptionsBehavior.Editable = False
        Me.ErrorView.OptionsBehavior.ReadOnly = True
        Me.ErrorView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ErrorView.OptionsSelection.MultiSelect = True
        Me.ErrorView.OptionsView.EnableAppearanceEvenRow = True
        Me.ErrorView.OptionsView.EnableAppearanceOddRow = True
        Me.ErrorView.OptionsView.RowAutoHeight = True
        Me.ErrorView.OptionsView.ShowGroupPanel = False
        '
        'ImportButton
        '
        Me.ImportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ImportButton.Location = New System.Drawing.Point(3, 132)
        Me.ImportButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ImportButton.Name = "btIsagogi"
        Me.ImportButton.Size = New System.Drawing.Size(204, 34)
        Me.ImportButton.TabIndex = 543
        Me.ImportButton.Text = "Εισαγωγή"
        Me.ImportButton.ToolTipTitle = "Διαφορά Τιμών"
        '
        'SaveButton
        '
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Location = New System.Drawing.Point(215, 132)
        Me.SaveButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SaveButton.Name = "btEmfanisi"
        Me.SaveButton.Size = New System.Drawing.Size(208, 34)
        Me.SaveButton.TabIndex = 544
        Me.SaveButton.Text = "Εμφάνιση Προϊόντων"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(2, 764)
        Me.ProgressBar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ProgressBar.Name = "ProgressBarControl3"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(995, 31)
        Me.ProgressBar.TabIndex = 545
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = ImageResources.GetBitmap0022()
        Me.LogoPicture.Location = New System.Drawing.Point(773, 14)
        Me.LogoPicture.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LogoPicture.Name = "PictureEdit4"
        Me.LogoPicture.Size = New System.Drawing.Size(122, 112)
        Me.LogoPicture.TabIndex = 618
        Me.LogoPicture.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.StatusLabel.Appearance.Options.UseFont = True
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(215, 181)
        Me.StatusLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusLabel.Name = "LabelControl4"
        Me.StatusLabel.Size = New System.Drawing.Size(6, 17)
        Me.StatusLabel.TabIndex = 621
        Me.StatusLabel.Text = ":"
        '
        'CalculateButton
        '
        Me.CalculateButton.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.CalculateButton.Location = New System.Drawing.Point(3, 174)
        Me.CalculateButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CalculateButton.Name = "SimpleButton2"
        Me.CalculateButton.Size = New System.Drawing.Size(204, 32)
        Me.CalculateButton.TabIndex = 622
        Me.CalculateButton.Text = "Ενημέρωση Τιμών"
        Me.CalculateButton.ToolTipTitle = "Διαφορά Τιμών"
        '
        'FilterComboBox
        '
        Me.FilterComboBox.Location = New System.Drawing.Point(774, 173)
        Me.FilterComboBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterComboBox.Name = "ccbIsag"
        Me.FilterComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.FilterComboBox.Properties.DropDownRows = 8
        Me.FilterComboBox.Size = New System.Drawing.Size(220, 22)
        Me.FilterComboBox.TabIndex = 638
        '
        'SearchButton
        '
        Me.SearchButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SearchButton.Appearance.Options.UseFont = True
        Me.SearchButton.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.SearchButton.Location = New System.Drawing.Point(773, 134)
        Me.SearchButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchButton.Name = "SimpleButton1"
        Me.SearchButton.Size = New System.Drawing.Size(222, 34)
        ToolTipTitleItem1.Text = "Ορισμός πρότυπου κειμένου"
        ToolTipItem1.Text = "Επιτρέπεται ο ορισμός πρότυπου κειμένου σχόλιων ( Περιγραφή ) που θα συνοδεύει π" & _
            "ροϊόντος."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SearchButton.SuperTip = SuperToolTip1
        Me.SearchButton.TabIndex = 637
        Me.SearchButton.Text = "Ορισμος NewSimpleButtonείγματος"
        '
        'ToggleCheckBox
        '
        Me.ToggleCheckBox.Location = New System.Drawing.Point(681, 137)
        Me.ToggleCheckBox.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ToggleCheckBox.Name = "ctMonimi"
        Me.ToggleCheckBox.Properties.Caption = "Μόνιμη"
        Me.ToggleCheckBox.Size = New System.Drawing.Size(61, 24)
        Me.ToggleCheckBox.TabIndex = 640
        '
        'LookupButton
        '
        Me.LookupButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.LookupButton.Location = New System.Drawing.Point(483, 166)
        Me.LookupButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LookupButton.Name = "btSel"
        Me.LookupButton.Size = New System.Drawing.Size(245, 34)
        Me.LookupButton.TabIndex = 641
        Me.LookupButton.TabStop = False
        Me.LookupButton.Text = "Μέθοδος Επικαιροποίησης Τιμών"
        Me.LookupButton.ToolTip = "Ορισμός Επιλεγμένων/ Όλων"
        '
        'ModeLookUp
        '
        Me.ModeLookUp.Location = New System.Drawing.Point(483, 138)
        Me.ModeLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ModeLookUp.Name = "glMonimion"
        Me.ModeLookUp.Properties.BestFitRowCount = 100
        Me.ModeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ModeLookUp.Properties.DropDownRows = 10
        Me.ModeLookUp.Properties.NullText = ""
        Me.ModeLookUp.Properties.ValidateOnEnterKey = True
        Me.ModeLookUp.Size = New System.Drawing.Size(181, 22)
        Me.ModeLookUp.TabIndex = 642
        '
        'ModeLabel
        '
        Me.ModeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ModeLabel.Location = New System.Drawing.Point(434, 141)
        Me.ModeLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ModeLabel.Name = "LabelControl9"
        Me.ModeLabel.Size = New System.Drawing.Size(36, 16)
        Me.ModeLabel.TabIndex = 643
        Me.ModeLabel.Text = "Χώρα :"
        '
        'ImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 796)
        Me.Controls.Add(Me.ModeLabel)
        Me.Controls.Add(Me.ModeLookUp)
        Me.Controls.Add(Me.LookupButton)
        Me.Controls.Add(Me.ToggleCheckBox)
        Me.Controls.Add(Me.FilterComboBox)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.CalculateButton)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.LogoPicture)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.ImportButton)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.SearchGroup)
        Me.IconOptions.Image = ImageResources.GetBitmap1122()
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "ImportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Εισαγωγή Παραστατικών από Αρχειο"
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.DateInput.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.TabContextMenu.ResumeLayout(False)
        Me.GridTab.ResumeLayout(False)
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ErrorTab.ResumeLayout(False)
        CType(Me.ErrorGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ValidityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents GridTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ErrorTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ErrorGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ErrorView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeInput As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateInput As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents TabContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ReloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CalculateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TimeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FilterComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToggleCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ModeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ModeLabel As DevExpress.XtraEditors.LabelControl

End Class
