<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportForm3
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
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondFileCaption = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseSecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstFileCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseFirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DataTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.DataGridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteRowsItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportDataItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondGrid = New DevExpress.XtraGrid.GridControl()
        Me.SecondGridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SecondDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondGridMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SecondExportItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ErrorTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ErrorGrid = New DevExpress.XtraGrid.GridControl()
        Me.ErrorGridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ErrorGridMessageItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ErrorExportItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProgressCaption = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.FirstErrorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondErrorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.SecondNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFileEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.DataTabPage.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataGridMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondTabPage.SuspendLayout()
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SecondGridMenu.SuspendLayout()
        CType(Me.SecondView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ErrorTabPage.SuspendLayout()
        CType(Me.ErrorGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ErrorGridMenu.SuspendLayout()
        CType(Me.ErrorView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.SecondNumberEdit)
        Me.SettingsGroup.Controls.Add(Me.FirstNumberEdit)
        Me.SettingsGroup.Controls.Add(Me.ApplyButton)
        Me.SettingsGroup.Controls.Add(Me.SecondFileCaption)
        Me.SettingsGroup.Controls.Add(Me.SecondFileEdit)
        Me.SettingsGroup.Controls.Add(Me.BrowseSecondButton)
        Me.SettingsGroup.Controls.Add(Me.FirstFileCaption)
        Me.SettingsGroup.Controls.Add(Me.FirstFileEdit)
        Me.SettingsGroup.Controls.Add(Me.BrowseFirstButton)
        Me.SettingsGroup.Controls.Add(Me.ImportButton)
        Me.SettingsGroup.Location = New System.Drawing.Point(2, 3)
        Me.SettingsGroup.Name = "GroupControl1"
        Me.SettingsGroup.Size = New System.Drawing.Size(645, 121)
        Me.SettingsGroup.TabIndex = 0
        Me.SettingsGroup.Text = "File da importare"
        '
        'SecondNumberEdit
        '
        Me.SecondNumberEdit.EditValue = "C:\Users\Renmero\Desktop"
        Me.SecondNumberEdit.Location = New System.Drawing.Point(579, 59)
        Me.SecondNumberEdit.Name = "txtDeAlternativo"
        Me.SecondNumberEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondNumberEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondNumberEdit.Properties.Appearance.Options.UseFont = True
        Me.SecondNumberEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondNumberEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondNumberEdit.Size = New System.Drawing.Size(58, 20)
        Me.SecondNumberEdit.TabIndex = 545
        '
        'FirstNumberEdit
        '
        Me.FirstNumberEdit.EditValue = "C:\Users\Renmero\Desktop"
        Me.FirstNumberEdit.Location = New System.Drawing.Point(579, 33)
        Me.FirstNumberEdit.Name = "txtDeEstesa"
        Me.FirstNumberEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FirstNumberEdit.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstNumberEdit.Properties.Appearance.Options.UseFont = True
        Me.FirstNumberEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstNumberEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FirstNumberEdit.Size = New System.Drawing.Size(58, 20)
        Me.FirstNumberEdit.TabIndex = 544
        '
        'ApplyButton
        '
        Me.ApplyButton.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ApplyButton.Appearance.Options.UseFont = True
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.ApplyButton.Location = New System.Drawing.Point(256, 85)
        Me.ApplyButton.Name = "SimpleButton2"
        Me.ApplyButton.Size = New System.Drawing.Size(116, 28)
        Me.ApplyButton.TabIndex = 519
        Me.ApplyButton.Text = "Importa file"
        '
        'SecondFileCaption
        '
        Me.SecondFileCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondFileCaption.Location = New System.Drawing.Point(12, 62)
        Me.SecondFileCaption.Name = "LabelControl4"
        Me.SecondFileCaption.Size = New System.Drawing.Size(80, 13)
        Me.SecondFileCaption.TabIndex = 543
        Me.SecondFileCaption.Text = "PN Dettaglio(PT)"
        '
        'SecondFileEdit
        '
        Me.SecondFileEdit.Location = New System.Drawing.Point(115, 59)
        Me.SecondFileEdit.Name = "txtDeEstesaPN"
        Me.SecondFileEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondFileEdit.Size = New System.Drawing.Size(435, 20)
        Me.SecondFileEdit.TabIndex = 541
        '
        'BrowseSecondButton
        '
        Me.BrowseSecondButton.Location = New System.Drawing.Point(550, 59)
        Me.BrowseSecondButton.Name = "SimpleButton5"
        Me.BrowseSecondButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseSecondButton.TabIndex = 542
        Me.BrowseSecondButton.Text = "..."
        '
        'FirstFileCaption
        '
        Me.FirstFileCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstFileCaption.Location = New System.Drawing.Point(12, 36)
        Me.FirstFileCaption.Name = "LabelControl3"
        Me.FirstFileCaption.Size = New System.Drawing.Size(88, 13)
        Me.FirstFileCaption.TabIndex = 540
        Me.FirstFileCaption.Text = "SN Dettaglio(B)"
        '
        'FirstFileEdit
        '
        Me.FirstFileEdit.Location = New System.Drawing.Point(115, 33)
        Me.FirstFileEdit.Name = "txtDeEstesaSN"
        Me.FirstFileEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FirstFileEdit.Size = New System.Drawing.Size(435, 20)
        Me.FirstFileEdit.TabIndex = 538
        '
        'BrowseFirstButton
        '
        Me.BrowseFirstButton.Location = New System.Drawing.Point(550, 33)
        Me.BrowseFirstButton.Name = "SimpleButton3"
        Me.BrowseFirstButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseFirstButton.TabIndex = 539
        Me.BrowseFirstButton.Text = "..."
        '
        'ImportButton
        '
        Me.ImportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ImportButton.Location = New System.Drawing.Point(387, 85)
        Me.ImportButton.Name = "SimpleButton1"
        Me.ImportButton.Size = New System.Drawing.Size(186, 28)
        Me.ImportButton.TabIndex = 537
        Me.ImportButton.Text = "Importa file"
        Me.ImportButton.ToolTipTitle = "Attenzione!"
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(1, 130)
        Me.MainTabs.Name = "XtraTabControl1"
        Me.MainTabs.SelectedTabPage = Me.DataTabPage
        Me.MainTabs.Size = New System.Drawing.Size(877, 428)
        Me.MainTabs.TabIndex = 1
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DataTabPage, Me.SecondTabPage, Me.ErrorTabPage})
        '
        'DataTabPage
        '
        Me.DataTabPage.Controls.Add(Me.DataGrid)
        Me.DataTabPage.Name = "XtraTabPage1"
        Me.DataTabPage.Size = New System.Drawing.Size(875, 403)
        Me.DataTabPage.Text = "Testata"
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.DataGridMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(875, 403)
        Me.DataGrid.TabIndex = 541
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'DataGridMenu
        '
        Me.DataGridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteRowsItem, Me.DataGridMenuSeparator, Me.ExportDataItem})
        Me.DataGridMenu.Name = "cmGrid1"
        Me.DataGridMenu.Size = New System.Drawing.Size(183, 54)
        '
        'DeleteRowsItem
        '
        Me.DeleteRowsItem.Image = ImageResources.BitmapResource008()
        Me.DeleteRowsItem.Name = "ToolStripMenuItem1"
        Me.DeleteRowsItem.Size = New System.Drawing.Size(182, 22)
        Me.DeleteRowsItem.Text = "Cancella dati"
        '
        'DataGridMenuSeparator
        '
        Me.DataGridMenuSeparator.Name = "ToolStripSeparator2"
        Me.DataGridMenuSeparator.Size = New System.Drawing.Size(179, 6)
        '
        'ExportDataItem
        '
        Me.ExportDataItem.Image = ImageResources.BitmapResource039()
        Me.ExportDataItem.Name = "ToolStripMenuItem2"
        Me.ExportDataItem.Size = New System.Drawing.Size(182, 22)
        Me.ExportDataItem.Text = "Export to Excel"
        '
        'DataView
        '
        Me.DataView.Appearance.GroupRow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DataView.Appearance.GroupRow.Options.UseFont = True
        Me.DataView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DataView.Appearance.Row.Options.UseFont = True
        Me.DataView.ColumnPanelRowHeight = 40
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.IndicatorWidth = 56
        Me.DataView.Name = "GridView1"
        Me.DataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.ColumnAutoWidth = False
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowAutoFilterRow = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        '
        'SecondTabPage
        '
        Me.SecondTabPage.Controls.Add(Me.SecondGrid)
        Me.SecondTabPage.Name = "XtraTabPage3"
        Me.SecondTabPage.Size = New System.Drawing.Size(875, 403)
        Me.SecondTabPage.Text = "Dettaglio(B)"
        '
        'SecondGrid
        '
        Me.SecondGrid.ContextMenuStrip = Me.SecondGridMenu
        Me.SecondGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SecondGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SecondGrid.Location = New System.Drawing.Point(0, 0)
        Me.SecondGrid.MainView = Me.SecondView
        Me.SecondGrid.Name = "GridControl4"
        Me.SecondGrid.Size = New System.Drawing.Size(875, 403)
        Me.SecondGrid.TabIndex = 542
        Me.SecondGrid.UseEmbeddedNavigator = True
        Me.SecondGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SecondView})
        '
        'SecondGridMenu
        '
        Me.SecondGridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SecondDeleteItem, Me.SecondGridMenuSeparator, Me.SecondExportItem})
        Me.SecondGridMenu.Name = "cmGrid1"
        Me.SecondGridMenu.Size = New System.Drawing.Size(183, 54)
        '
        'SecondDeleteItem
        '
        Me.SecondDeleteItem.Image = ImageResources.BitmapResource008()
        Me.SecondDeleteItem.Name = "mnuGrid4"
        Me.SecondDeleteItem.Size = New System.Drawing.Size(182, 22)
        Me.SecondDeleteItem.Text = "Cancella dati"
        '
        'SecondGridMenuSeparator
        '
        Me.SecondGridMenuSeparator.Name = "ToolStripSeparator1"
        Me.SecondGridMenuSeparator.Size = New System.Drawing.Size(179, 6)
        '
        'SecondExportItem
        '
        Me.SecondExportItem.Image = ImageResources.BitmapResource039()
        Me.SecondExportItem.Name = "mnuExportGrid4"
        Me.SecondExportItem.Size = New System.Drawing.Size(182, 22)
        Me.SecondExportItem.Text = "Export to Excel"
        '
        'SecondView
        '
        Me.SecondView.Appearance.GroupRow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.SecondView.Appearance.GroupRow.Options.UseFont = True
        Me.SecondView.Appearance.GroupRow.Options.UseForeColor = True
        Me.SecondView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SecondView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SecondView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SecondView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SecondView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondView.Appearance.Row.Options.UseFont = True
        Me.SecondView.ColumnPanelRowHeight = 35
        Me.SecondView.GridControl = Me.SecondGrid
        Me.SecondView.IndicatorWidth = 56
        Me.SecondView.Name = "GridView4"
        Me.SecondView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.SecondView.OptionsNavigation.EnterMoveNextColumn = True
        Me.SecondView.OptionsSelection.MultiSelect = True
        Me.SecondView.OptionsView.ColumnAutoWidth = False
        Me.SecondView.OptionsView.EnableAppearanceEvenRow = True
        Me.SecondView.OptionsView.EnableAppearanceOddRow = True
        Me.SecondView.OptionsView.RowAutoHeight = True
        Me.SecondView.OptionsView.ShowAutoFilterRow = True
        Me.SecondView.OptionsView.ShowGroupPanel = False
        '
        'ErrorTabPage
        '
        Me.ErrorTabPage.Controls.Add(Me.ErrorGrid)
        Me.ErrorTabPage.Name = "XtraTabPage4"
        Me.ErrorTabPage.Size = New System.Drawing.Size(875, 403)
        Me.ErrorTabPage.Text = "Dettaglio(PN)"
        '
        'ErrorGrid
        '
        Me.ErrorGrid.ContextMenuStrip = Me.ErrorGridMenu
        Me.ErrorGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ErrorGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ErrorGrid.Location = New System.Drawing.Point(0, 0)
        Me.ErrorGrid.MainView = Me.ErrorView
        Me.ErrorGrid.Name = "GridControl5"
        Me.ErrorGrid.Size = New System.Drawing.Size(875, 403)
        Me.ErrorGrid.TabIndex = 538
        Me.ErrorGrid.UseEmbeddedNavigator = True
        Me.ErrorGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ErrorView})
        '
        'ErrorGridMenu
        '
        Me.ErrorGridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ErrorGridMessageItem, Me.ErrorMenuSeparator, Me.ErrorExportItem})
        Me.ErrorGridMenu.Name = "cmGrid1"
        Me.ErrorGridMenu.Size = New System.Drawing.Size(243, 54)
        '
        'ErrorGridMessageItem
        '
        Me.ErrorGridMessageItem.Image = ImageResources.GetBitmap0542()
        Me.ErrorGridMessageItem.Name = "mnuGrid5"
        Me.ErrorGridMessageItem.Size = New System.Drawing.Size(242, 22)
        Me.ErrorGridMessageItem.Text = "Mostra note"
        '
        'ErrorMenuSeparator
        '
        Me.ErrorMenuSeparator.Name = "ToolStripSeparator4"
        Me.ErrorMenuSeparator.Size = New System.Drawing.Size(239, 6)
        '
        'ErrorExportItem
        '
        Me.ErrorExportItem.Image = ImageResources.GetBitmap084()
        Me.ErrorExportItem.Name = "mnuExportGrid5"
        Me.ErrorExportItem.Size = New System.Drawing.Size(242, 22)
        Me.ErrorExportItem.Text = "Esporta dati"
        '
        'ErrorView
        '
        Me.ErrorView.Appearance.GroupRow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ErrorView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ErrorView.Appearance.GroupRow.Options.UseFont = True
        Me.ErrorView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ErrorView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ErrorView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ErrorView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ErrorView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ErrorView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ErrorView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ErrorView.Appearance.Row.Options.UseFont = True
        Me.ErrorView.ColumnPanelRowHeight = 23
        Me.ErrorView.GridControl = Me.ErrorGrid
        Me.ErrorView.IndicatorWidth = 43
        Me.ErrorView.Name = "GridView5"
        Me.ErrorView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ErrorView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ErrorView.OptionsBehavior.Editable = False
        Me.ErrorView.OptionsBehavior.[ReadOnly] = True
        Me.ErrorView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ErrorView.OptionsSelection.MultiSelect = True
        Me.ErrorView.OptionsView.EnableAppearanceEvenRow = True
        Me.ErrorView.OptionsView.EnableAppearanceOddRow = True
        Me.ErrorView.OptionsView.RowAutoHeight = True
        Me.ErrorView.OptionsView.ShowGroupPanel = False
        '
        'ProgressCaption
        '
        Me.ProgressCaption.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressCaption.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ProgressCaption.Appearance.Options.UseForeColor = True
        Me.ProgressCaption.Location = New System.Drawing.Point(12, 569)
        Me.ProgressCaption.Name = "LabelControl2"
        Me.ProgressCaption.Size = New System.Drawing.Size(42, 13)
        Me.ProgressCaption.TabIndex = 518
        Me.ProgressCaption.Text = "Avanz.%"
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(157, 563)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(716, 25)
        Me.ProgressBar.TabIndex = 517
        '
        'FirstErrorLabel
        '
        Me.FirstErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FirstErrorLabel.Appearance.Options.UseForeColor = True
        Me.FirstErrorLabel.Location = New System.Drawing.Point(653, 39)
        Me.FirstErrorLabel.Name = "cmdPulisci"
        Me.FirstErrorLabel.Size = New System.Drawing.Size(0, 13)
        Me.FirstErrorLabel.TabIndex = 546
        '
        'SecondErrorLabel
        '
        Me.SecondErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondErrorLabel.Appearance.Options.UseForeColor = True
        Me.SecondErrorLabel.Location = New System.Drawing.Point(653, 65)
        Me.SecondErrorLabel.Name = "LabelControl1"
        Me.SecondErrorLabel.Size = New System.Drawing.Size(0, 13)
        Me.SecondErrorLabel.TabIndex = 547
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.Appearance.Options.UseFont = True
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TotalLabel.Location = New System.Drawing.Point(653, 88)
        Me.TotalLabel.Name = "LabelControl5"
        Me.TotalLabel.Size = New System.Drawing.Size(50, 13)
        Me.TotalLabel.TabIndex = 546
        Me.TotalLabel.Text = "Pagamento"
        '
        'TypeLookup
        '
        Me.TypeLookup.Location = New System.Drawing.Point(653, 104)
        Me.TypeLookup.Name = "luePagamento"
        Me.TypeLookup.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookup.Properties.MaxLength = 12
        Me.TypeLookup.Properties.NullText = String.Empty
        Me.TypeLookup.Size = New System.Drawing.Size(158, 20)
        Me.TypeLookup.TabIndex = 547
        '
        'ImportForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 591)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.TypeLookup)
        Me.Controls.Add(Me.SecondErrorLabel)
        Me.Controls.Add(Me.FirstErrorLabel)
        Me.Controls.Add(Me.ProgressCaption)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.SettingsGroup)
        Me.Name = "ImportForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importazione prima nota da Alyante"
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.SecondNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFileEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.DataTabPage.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataGridMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondTabPage.ResumeLayout(False)
        CType(Me.SecondGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SecondGridMenu.ResumeLayout(False)
        CType(Me.SecondView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ErrorTabPage.ResumeLayout(False)
        CType(Me.ErrorGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ErrorGridMenu.ResumeLayout(False)
        CType(Me.ErrorView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ErrorTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents DataTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ErrorGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ErrorView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SecondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SecondGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SecondView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ErrorGridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ErrorGridMessageItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ErrorMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ErrorExportItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ImportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondFileCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseSecondButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstFileCaption As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFileEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseFirstButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstErrorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondErrorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataGridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteRowsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportDataItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondGridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SecondDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondGridMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SecondExportItem As System.Windows.Forms.ToolStripMenuItem
End Class
