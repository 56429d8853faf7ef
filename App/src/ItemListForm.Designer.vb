<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemListForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemListForm))
        Me.InputMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ContentTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTab = New DevExpress.XtraTab.XtraTabPage()
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BottomGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OpenEditorButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SettingsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubmitButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SettingsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GridTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ItemGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DownloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentTabs.SuspendLayout()
        Me.MainTab.SuspendLayout()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomGroup.SuspendLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTab.SuspendLayout()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemoTab.SuspendLayout()
        Me.GridTab.SuspendLayout()
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'InputMemo
        '
        Me.InputMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputMemo.Location = New System.Drawing.Point(0, 0)
        Me.InputMemo.Name = "InputMemo"
        Me.InputMemo.Properties.ReadOnly = True
        Me.InputMemo.Size = New System.Drawing.Size(619, 387)
        Me.InputMemo.TabIndex = 0
        '
        'ContentTabs
        '
        Me.ContentTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContentTabs.Location = New System.Drawing.Point(0, 0)
        Me.ContentTabs.Name = "ContentTabs"
        Me.ContentTabs.SelectedTabPage = Me.MainTab
        Me.ContentTabs.Size = New System.Drawing.Size(621, 415)
        Me.ContentTabs.TabIndex = 64
        Me.ContentTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTab, Me.SettingsTab, Me.MemoTab, Me.GridTab})
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.FooterGroup)
        Me.MainTab.Controls.Add(Me.TopGroup)
        Me.MainTab.Controls.Add(Me.BottomGroup)
        Me.MainTab.Name = "MainTab"
        Me.MainTab.Size = New System.Drawing.Size(619, 387)
        Me.MainTab.Text = "Číselník"
        '
        'TopGroup
        '
        Me.TopGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopGroup.Controls.Add(Me.CopyButton)
        Me.TopGroup.Controls.Add(Me.TitleLabel)
        Me.TopGroup.Controls.Add(Me.SendButton)
        Me.TopGroup.Location = New System.Drawing.Point(3, 59)
        Me.TopGroup.Name = "TopGroup"
        Me.TopGroup.Size = New System.Drawing.Size(606, 106)
        Me.TopGroup.TabIndex = 576
        Me.TopGroup.Text = "Externé číselníky"
        '
        'CopyButton
        '
        Me.CopyButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.CopyButton.Location = New System.Drawing.Point(105, 45)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(423, 25)
        Me.CopyButton.TabIndex = 549
        Me.CopyButton.Text = "Odoslať číselníky FO do ÚP"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TitleLabel.Appearance.Options.UseForeColor = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(130, 26)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(370, 13)
        Me.TitleLabel.TabIndex = 548
        Me.TitleLabel.Text = "Pred odoslaním sa uistite že máte načítané najnovšie daňové doklady"
        '
        'SendButton
        '
        Me.SendButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.SendButton.Location = New System.Drawing.Point(105, 76)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(423, 25)
        Me.SendButton.TabIndex = 1
        Me.SendButton.Text = "Odoslať číselník stredísk do ÚP"
        '
        'BottomGroup
        '
        Me.BottomGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BottomGroup.Controls.Add(Me.OpenEditorButton)
        Me.BottomGroup.Controls.Add(Me.FirstLookUp)
        Me.BottomGroup.Controls.Add(Me.HintLabel)
        Me.BottomGroup.Controls.Add(Me.RefreshButton)
        Me.BottomGroup.Location = New System.Drawing.Point(3, 3)
        Me.BottomGroup.Name = "BottomGroup"
        Me.BottomGroup.Size = New System.Drawing.Size(606, 50)
        Me.BottomGroup.TabIndex = 575
        Me.BottomGroup.Text = "Štruktúra"
        '
        'OpenEditorButton
        '
        Me.OpenEditorButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.OpenEditorButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.OpenEditorButton.Location = New System.Drawing.Point(366, 25)
        Me.OpenEditorButton.Name = "OpenEditorButton"
        Me.OpenEditorButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenEditorButton.TabIndex = 46
        Me.OpenEditorButton.TabStop = False
        Me.OpenEditorButton.Text = "OpenEditorButton"
        '
        'FirstLookUp
        '
        Me.FirstLookUp.Location = New System.Drawing.Point(140, 25)
        Me.FirstLookUp.Name = "FirstLookUp"
        Me.FirstLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.MaxLength = 12
        Me.FirstLookUp.Properties.NullText = ""
        Me.FirstLookUp.Size = New System.Drawing.Size(220, 20)
        Me.FirstLookUp.TabIndex = 35
        '
        'HintLabel
        '
        Me.HintLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HintLabel.Appearance.Options.UseFont = True
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HintLabel.Location = New System.Drawing.Point(14, 28)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(43, 13)
        Me.HintLabel.TabIndex = 34
        Me.HintLabel.Text = "Číselník"
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.RefreshButton.Location = New System.Drawing.Point(502, 24)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(99, 25)
        Me.RefreshButton.TabIndex = 1
        Me.RefreshButton.Text = "Prevziať"
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.FilterGroup)
        Me.SettingsTab.Controls.Add(Me.SettingsGroup)
        Me.SettingsTab.ImageOptions.Image = ImageResources.GetBitmap610()
        Me.SettingsTab.Name = "SettingsTab"
        Me.SettingsTab.Size = New System.Drawing.Size(619, 387)
        Me.SettingsTab.Text = "Zoznam"
        '
        'FilterGroup
        '
        Me.FilterGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGroup.Controls.Add(Me.SecondLookUp)
        Me.FilterGroup.Controls.Add(Me.FilterLabel)
        Me.FilterGroup.Controls.Add(Me.SubmitButton)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 59)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(606, 50)
        Me.FilterGroup.TabIndex = 577
        Me.FilterGroup.Text = "Štruktúra"
        '
        'SecondLookUp
        '
        Me.SecondLookUp.Location = New System.Drawing.Point(89, 25)
        Me.SecondLookUp.Name = "SecondLookUp"
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.DropDownRows = 10
        Me.SecondLookUp.Properties.NullText = ""
        Me.SecondLookUp.Size = New System.Drawing.Size(239, 20)
        Me.SecondLookUp.TabIndex = 574
        '
        'FilterLabel
        '
        Me.FilterLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterLabel.Appearance.Options.UseFont = True
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(14, 28)
        Me.FilterLabel.Name = "FilterLabel"
        Me.FilterLabel.Size = New System.Drawing.Size(67, 13)
        Me.FilterLabel.TabIndex = 34
        Me.FilterLabel.Text = "Výkazy/Plány"
        '
        'SubmitButton
        '
        Me.SubmitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubmitButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.SubmitButton.Location = New System.Drawing.Point(502, 24)
        Me.SubmitButton.Name = "SubmitButton"
        Me.SubmitButton.Size = New System.Drawing.Size(99, 25)
        Me.SubmitButton.TabIndex = 1
        Me.SubmitButton.Text = "Prevziať"
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsGroup.Controls.Add(Me.FilterEdit)
        Me.SettingsGroup.Controls.Add(Me.SettingsLabel)
        Me.SettingsGroup.Controls.Add(Me.ExportButton)
        Me.SettingsGroup.Location = New System.Drawing.Point(3, 3)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(606, 50)
        Me.SettingsGroup.TabIndex = 576
        Me.SettingsGroup.Text = "Štruktúra"
        '
        'FilterEdit
        '
        Me.FilterEdit.Location = New System.Drawing.Point(89, 27)
        Me.FilterEdit.Name = "FilterEdit"
        Me.FilterEdit.Properties.Mask.BeepOnError = True
        Me.FilterEdit.Properties.MaxLength = 12
        Me.FilterEdit.Size = New System.Drawing.Size(63, 20)
        Me.FilterEdit.TabIndex = 35
        '
        'SettingsLabel
        '
        Me.SettingsLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SettingsLabel.Appearance.Options.UseFont = True
        Me.SettingsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SettingsLabel.Location = New System.Drawing.Point(14, 28)
        Me.SettingsLabel.Name = "SettingsLabel"
        Me.SettingsLabel.Size = New System.Drawing.Size(25, 13)
        Me.SettingsLabel.TabIndex = 34
        Me.SettingsLabel.Text = "Rok"
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ExportButton.Location = New System.Drawing.Point(502, 24)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(99, 25)
        Me.ExportButton.TabIndex = 1
        Me.ExportButton.Text = "Prevziať"
        '
        'MemoTab
        '
        Me.MemoTab.Controls.Add(Me.InputMemo)
        Me.MemoTab.Name = "MemoTab"
        Me.MemoTab.Size = New System.Drawing.Size(619, 387)
        Me.MemoTab.Text = "XtraTabPage3"
        '
        'GridTab
        '
        Me.GridTab.Controls.Add(Me.ItemGrid)
        Me.GridTab.Name = "GridTab"
        Me.GridTab.PageVisible = False
        Me.GridTab.Size = New System.Drawing.Size(619, 387)
        Me.GridTab.Text = "Zoznam odoslaných"
        '
        'ItemGrid
        '
        Me.ItemGrid.ContextMenuStrip = Me.GridMenu
        Me.ItemGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ItemGrid.Location = New System.Drawing.Point(0, 0)
        Me.ItemGrid.MainView = Me.ItemGridView
        Me.ItemGrid.Name = "ItemGrid"
        Me.ItemGrid.Size = New System.Drawing.Size(619, 387)
        Me.ItemGrid.TabIndex = 570
        Me.ItemGrid.UseEmbeddedNavigator = True
        Me.ItemGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemGridView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.SaveMenuItem})
        Me.GridMenu.Name = "GridMenu"
        Me.GridMenu.Size = New System.Drawing.Size(243, 48)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = CType(resources.GetObject("OdoslaťToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.CopyMenuItem.Text = "Odoslať označené doklady"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = CType(resources.GetObject("ZaznamenaťToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.SaveMenuItem.Text = "Zaznamenať odoslanie označených"
        '
        'ItemGridView
        '
        Me.ItemGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ItemGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ItemGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ItemGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ItemGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ItemGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemGridView.Appearance.Row.Options.UseFont = True
        Me.ItemGridView.ColumnPanelRowHeight = 23
        Me.ItemGridView.GridControl = Me.ItemGrid
        Me.ItemGridView.IndicatorWidth = 43
        Me.ItemGridView.Name = "ItemGridView"
        Me.ItemGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemGridView.OptionsBehavior.Editable = False
        Me.ItemGridView.OptionsBehavior.ReadOnly = True
        Me.ItemGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ItemGridView.OptionsSelection.MultiSelect = True
        Me.ItemGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ItemGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ItemGridView.OptionsView.RowAutoHeight = True
        Me.ItemGridView.OptionsView.ShowGroupPanel = False
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(2, 415)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.PercentView = False
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(614, 21)
        Me.ProgressBar.TabIndex = 573
        '
        'FooterGroup
        '
        Me.FooterGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FooterGroup.Controls.Add(Me.FooterLabel)
        Me.FooterGroup.Controls.Add(Me.DownloadButton)
        Me.FooterGroup.Location = New System.Drawing.Point(6, 168)
        Me.FooterGroup.Name = "FooterGroup"
        Me.FooterGroup.Size = New System.Drawing.Size(606, 50)
        Me.FooterGroup.TabIndex = 577
        Me.FooterGroup.Text = "Štruktúra"
        '
        'DownloadButton
        '
        Me.DownloadButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DownloadButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.DownloadButton.Location = New System.Drawing.Point(502, 24)
        Me.DownloadButton.Name = "DownloadButton"
        Me.DownloadButton.Size = New System.Drawing.Size(99, 25)
        Me.DownloadButton.TabIndex = 1
        Me.DownloadButton.Text = "Prevziať"
        '
        'FooterLabel
        '
        Me.FooterLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.FooterLabel.Appearance.Options.UseForeColor = True
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FooterLabel.Location = New System.Drawing.Point(102, 32)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(256, 13)
        Me.FooterLabel.TabIndex = 549
        Me.FooterLabel.Text = "(načítavajú sa iba fos/faps ktoré obsahujú deviznu časť)"
        '
        'ItemListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 438)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.ContentTabs)
        Me.IconOptions.Icon = CType(resources.GetObject("kv.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "ItemListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výkaz pre kontroly vynaložených výdavkov"
        CType(Me.InputMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentTabs.ResumeLayout(False)
        Me.MainTab.ResumeLayout(False)
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        Me.TopGroup.PerformLayout()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomGroup.ResumeLayout(False)
        Me.BottomGroup.PerformLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTab.ResumeLayout(False)
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.FilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemoTab.ResumeLayout(False)
        Me.GridTab.ResumeLayout(False)
        CType(Me.ItemGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.ItemGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents InputMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ContentTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GridTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ItemGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ItemGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BottomGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OpenEditorButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SettingsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SettingsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubmitButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DownloadButton As DevExpress.XtraEditors.SimpleButton
End Class
