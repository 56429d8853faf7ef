<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ShareForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Descrizione necessaria per Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante l'utilizzo di Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ShareForm))
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.ContentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.InputPage = New DevExpress.XtraTab.XtraTabPage()
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CopyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.IncludeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LookupGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LookupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GridPage = New DevExpress.XtraTab.XtraTabPage()
        Me.RecordGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveImageItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Progress = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.InputPage.SuspendLayout()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        CType(Me.CopyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsPage.SuspendLayout()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.SearchLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LookupGroup.SuspendLayout()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemoPage.SuspendLayout()
        Me.GridPage.SuspendLayout()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ContentMemo
        '
        Me.ContentMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentMemo.Location = New System.Drawing.Point(0, 0)
        Me.ContentMemo.Name = "ContentMemo"
        Me.ContentMemo.Properties.ReadOnly = True
        Me.ContentMemo.Size = New System.Drawing.Size(619, 387)
        Me.ContentMemo.TabIndex = 0
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.InputPage
        Me.MainTabs.Size = New System.Drawing.Size(621, 415)
        Me.MainTabs.TabIndex = 64
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.InputPage, Me.OptionsPage, Me.MemoPage, Me.GridPage})
        '
        'InputPage
        '
        Me.InputPage.Controls.Add(Me.TopGroup)
        Me.InputPage.Name = "InputPage"
        Me.InputPage.Size = New System.Drawing.Size(619, 387)
        Me.InputPage.Text = "Script"
        '
        'TopGroup
        '
        Me.TopGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TopGroup.Controls.Add(Me.CopyButton)
        Me.TopGroup.Controls.Add(Me.CopyCheck)
        Me.TopGroup.Controls.Add(Me.IncludeCheck)
        Me.TopGroup.Controls.Add(Me.IncludeButton)
        Me.TopGroup.Location = New System.Drawing.Point(9, 3)
        Me.TopGroup.Name = "TopGroup"
        Me.TopGroup.Size = New System.Drawing.Size(606, 57)
        Me.TopGroup.TabIndex = 577
        Me.TopGroup.Text = " "
        '
        'CopyButton
        '
        Me.CopyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CopyButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.CopyButton.Location = New System.Drawing.Point(82, 27)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(99, 25)
        Me.CopyButton.TabIndex = 586
        Me.CopyButton.Text = "&Visualizza"
        '
        'CopyCheck
        '
        Me.CopyCheck.Location = New System.Drawing.Point(5, 27)
        Me.CopyCheck.Name = "CopyCheck"
        Me.CopyCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CopyCheck.Properties.Appearance.Options.UseFont = True
        Me.CopyCheck.Properties.Caption = "Lin singole"
        Me.CopyCheck.Size = New System.Drawing.Size(71, 20)
        ToolTipTitleItem17.Text = "Nota"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "illumina le linee"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem17)
        Me.CopyCheck.SuperTip = SuperToolTip9
        Me.CopyCheck.TabIndex = 585
        '
        'IncludeCheck
        '
        Me.IncludeCheck.Location = New System.Drawing.Point(401, 27)
        Me.IncludeCheck.Name = "IncludeCheck"
        Me.IncludeCheck.Properties.Caption = "Inserisci intest"
        Me.IncludeCheck.Size = New System.Drawing.Size(80, 20)
        ToolTipTitleItem18.Text = "Nota"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = resources.GetString("ToolTipItem18.Text")
        SuperToolTip14.Items.Add(ToolTipTitleItem18)
        SuperToolTip14.Items.Add(ToolTipItem18)
        Me.IncludeCheck.SuperTip = SuperToolTip14
        Me.IncludeCheck.TabIndex = 584
        '
        'IncludeButton
        '
        Me.IncludeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IncludeButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.IncludeButton.Location = New System.Drawing.Point(502, 27)
        Me.IncludeButton.Name = "IncludeButton"
        Me.IncludeButton.Size = New System.Drawing.Size(99, 25)
        Me.IncludeButton.TabIndex = 1
        Me.IncludeButton.Text = "&Visualizza"
        '
        'OptionsPage
        '
        Me.OptionsPage.Controls.Add(Me.SearchGroup)
        Me.OptionsPage.Controls.Add(Me.LookupGroup)
        Me.OptionsPage.ImageOptions.Image = ImageResources.GetBitmap610()
        Me.OptionsPage.Name = "OptionsPage"
        Me.OptionsPage.Size = New System.Drawing.Size(619, 387)
        Me.OptionsPage.Text = "Società aziende"
        '
        'SearchGroup
        '
        Me.SearchGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchGroup.Controls.Add(Me.SearchLookUp)
        Me.SearchGroup.Controls.Add(Me.SourceLabel)
        Me.SearchGroup.Controls.Add(Me.ExportButton)
        Me.SearchGroup.Location = New System.Drawing.Point(3, 59)
        Me.SearchGroup.Name = "SearchGroup"
        Me.SearchGroup.Size = New System.Drawing.Size(606, 50)
        Me.SearchGroup.TabIndex = 577
        Me.SearchGroup.Text = " "
        '
        'SearchLookUp
        '
        Me.SearchLookUp.Location = New System.Drawing.Point(101, 25)
        Me.SearchLookUp.Name = "SearchLookUp"
        Me.SearchLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchLookUp.Properties.NullText = String.Empty
        Me.SearchLookUp.Size = New System.Drawing.Size(161, 20)
        ToolTipTitleItem6.Text = "Nota"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Selezionare un valore dall'elenco"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Codice azienda / sede"
        SuperToolTip8.Items.Add(ToolTipTitleItem6)
        SuperToolTip8.Items.Add(ToolTipItem6)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip8.Items.Add(ToolTipTitleItem7)
        Me.SearchLookUp.SuperTip = SuperToolTip8
        Me.SearchLookUp.TabIndex = 553
        '
        'SourceLabel
        '
        Me.SourceLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SourceLabel.Appearance.Options.UseForeColor = True
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceLabel.Location = New System.Drawing.Point(5, 29)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(90, 13)
        Me.SourceLabel.TabIndex = 554
        Me.SourceLabel.Text = "SOCIETA'-SEDE"
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.ExportButton.Location = New System.Drawing.Point(502, 24)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(99, 25)
        Me.ExportButton.TabIndex = 1
        Me.ExportButton.Text = "&Visualizza"
        '
        'LookupGroup
        '
        Me.LookupGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LookupGroup.Controls.Add(Me.LookupLabel)
        Me.LookupGroup.Controls.Add(Me.TargetLookUp)
        Me.LookupGroup.Controls.Add(Me.SendButton)
        Me.LookupGroup.Location = New System.Drawing.Point(3, 3)
        Me.LookupGroup.Name = "LookupGroup"
        Me.LookupGroup.Size = New System.Drawing.Size(606, 50)
        Me.LookupGroup.TabIndex = 576
        Me.LookupGroup.Text = " "
        '
        'LookupLabel
        '
        Me.LookupLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LookupLabel.Appearance.Options.UseForeColor = True
        Me.LookupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LookupLabel.Location = New System.Drawing.Point(5, 30)
        Me.LookupLabel.Name = "LookupLabel"
        Me.LookupLabel.Size = New System.Drawing.Size(42, 13)
        Me.LookupLabel.TabIndex = 565
        Me.LookupLabel.Text = "Denominazione"
        '
        'TargetLookUp
        '
        Me.TargetLookUp.AllowDrop = True
        Me.TargetLookUp.Location = New System.Drawing.Point(101, 25)
        Me.TargetLookUp.Name = "TargetLookUp"
        Me.TargetLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLookUp.Properties.NullText = String.Empty
        Me.TargetLookUp.Size = New System.Drawing.Size(161, 20)
        ToolTipTitleItem9.Text = "Nota"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Visualizza punto carico"
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem9)
        Me.TargetLookUp.SuperTip = SuperToolTip7
        Me.TargetLookUp.TabIndex = 564
        '
        'SendButton
        '
        Me.SendButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SendButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.SendButton.Location = New System.Drawing.Point(502, 24)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(99, 25)
        Me.SendButton.TabIndex = 1
        Me.SendButton.Text = "&Visualizza"
        '
        'MemoPage
        '
        Me.MemoPage.Controls.Add(Me.ContentMemo)
        Me.MemoPage.Name = "MemoPage"
        Me.MemoPage.Size = New System.Drawing.Size(619, 387)
        Me.MemoPage.Text = "Report offerta"
        '
        'GridPage
        '
        Me.GridPage.Controls.Add(Me.RecordGrid)
        Me.GridPage.Name = "GridPage"
        Me.GridPage.PageVisible = False
        Me.GridPage.Size = New System.Drawing.Size(619, 387)
        Me.GridPage.Text = "Griglia"
        '
        'RecordGrid
        '
        Me.RecordGrid.ContextMenuStrip = Me.GridMenu
        Me.RecordGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordGrid.Location = New System.Drawing.Point(0, 0)
        Me.RecordGrid.MainView = Me.RecordView
        Me.RecordGrid.Name = "RecordGrid"
        Me.RecordGrid.Size = New System.Drawing.Size(619, 387)
        Me.RecordGrid.TabIndex = 570
        Me.RecordGrid.UseEmbeddedNavigator = True
        Me.RecordGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveImageItem, Me.PrintItem})
        Me.GridMenu.Name = "GridMenu"
        Me.GridMenu.Size = New System.Drawing.Size(243, 48)
        '
        'SaveImageItem
        '
        Me.SaveImageItem.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SaveImageItem.Name = "SaveImageItem"
        Me.SaveImageItem.Size = New System.Drawing.Size(242, 22)
        Me.SaveImageItem.Text = "Crea riga da selezionata"
        '
        'PrintItem
        '
        Me.PrintItem.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.Size = New System.Drawing.Size(242, 22)
        Me.PrintItem.Text = "Crea riga vuota"
        '
        'RecordView
        '
        Me.RecordView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.RecordView.Appearance.GroupRow.Options.UseFont = True
        Me.RecordView.Appearance.GroupRow.Options.UseForeColor = True
        Me.RecordView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RecordView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordView.Appearance.Row.Options.UseFont = True
        Me.RecordView.ColumnPanelRowHeight = 23
        Me.RecordView.GridControl = Me.RecordGrid
        Me.RecordView.IndicatorWidth = 43
        Me.RecordView.Name = "RecordView"
        Me.RecordView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordView.OptionsBehavior.Editable = False
        Me.RecordView.OptionsBehavior.[ReadOnly] = True
        Me.RecordView.OptionsNavigation.EnterMoveNextColumn = True
        Me.RecordView.OptionsSelection.MultiSelect = True
        Me.RecordView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordView.OptionsView.RowAutoHeight = True
        Me.RecordView.OptionsView.ShowGroupPanel = False
        '
        'Progress
        '
        Me.Progress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Progress.Location = New System.Drawing.Point(2, 415)
        Me.Progress.Name = "Progress"
        Me.Progress.Properties.PercentView = False
        Me.Progress.Properties.ShowTitle = True
        Me.Progress.Properties.Step = 1
        Me.Progress.Size = New System.Drawing.Size(614, 21)
        Me.Progress.TabIndex = 573
        '
        'ShareForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(621, 438)
        Me.Controls.Add(Me.Progress)
        Me.Controls.Add(Me.MainTabs)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "ShareForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualizzazione report offerta"
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.InputPage.ResumeLayout(False)
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        CType(Me.CopyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsPage.ResumeLayout(False)
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.SearchLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookupGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LookupGroup.ResumeLayout(False)
        Me.LookupGroup.PerformLayout()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemoPage.ResumeLayout(False)
        Me.GridPage.ResumeLayout(False)
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents InputPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents MemoPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Progress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GridPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents RecordGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveImageItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LookupGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents IncludeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SearchLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LookupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
