<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ExportForm9
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportForm9))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.DataTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.OptionsTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.PreviewCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RowProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GroupingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FormatLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.GroupByCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.DataTabPage.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsTabPage.SuspendLayout()
        CType(Me.PreviewCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RowProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupingCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormatLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LogTabPage.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupByCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.DataTabPage
        Me.XtraTabControl1.Size = New System.Drawing.Size(1089, 632)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DataTabPage, Me.OptionsTabPage, Me.LogTabPage})
        '
        'DataTabPage
        '
        Me.DataTabPage.Controls.Add(Me.GroupByCheck)
        Me.DataTabPage.Controls.Add(Me.LookupButton)
        Me.DataTabPage.Controls.Add(Me.LoadButton)
        Me.DataTabPage.Controls.Add(Me.DataGrid)
        Me.DataTabPage.Controls.Add(Me.ReportButton)
        Me.DataTabPage.Controls.Add(Me.ProgressBarControl1)
        Me.DataTabPage.ImageOptions.Image = ImageResources.GetBitmap1052()
        Me.DataTabPage.Name = "DataTabPage"
        Me.DataTabPage.Size = New System.Drawing.Size(1087, 604)
        Me.DataTabPage.Text = "Dati Tabella"
        '
        'LookupButton
        '
        Me.LookupButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LookupButton.Appearance.Options.UseFont = True
        Me.LookupButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.LookupButton.Location = New System.Drawing.Point(501, 3)
        Me.LookupButton.Name = "LookupButton"
        Me.LookupButton.Size = New System.Drawing.Size(177, 31)
        ToolTipTitleItem1.Text = "Nota"
        ToolTipItem1.Text = "Con questa funzione è possibile selezionare le righe che si desidera aggiornare. O" &
    "siché, è possibile selezionare o deselezionare le stesse."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.LookupButton.SuperTip = SuperToolTip1
        Me.LookupButton.TabIndex = 544
        Me.LookupButton.Text = "Seleziona o Deseleziona"
        '
        'LoadButton
        '
        Me.LoadButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LoadButton.Appearance.Options.UseFont = True
        Me.LoadButton.ImageOptions.Image = ImageResources.GetBitmap922()
        Me.LoadButton.Location = New System.Drawing.Point(3, 3)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(125, 31)
        Me.LoadButton.TabIndex = 543
        Me.LoadButton.Text = "Contenuto tabella"
        '
        'DataGrid
        '
        Me.DataGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGrid.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(-1, 40)
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(1077, 530)
        Me.DataGrid.TabIndex = 542
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.FirstSeparator, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.PrintMenuItem, Me.SecondSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(183, 148)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.OpenMenuItem.Text = "Apri Prodotto    (F4)"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(179, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = "CheckAllMenuItem"
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.CheckAllMenuItem.Text = "Seleziona tutto...     (Ctrl-A)"
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = "UncheckAllMenuItem"
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.UncheckAllMenuItem.Text = "Cancella selezione"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.BitmapResource008()
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PrintMenuItem.Text = "Copia in Selezione  (Ctrl-C)"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "SecondSeparator"
        Me.SecondSeparator.Size = New System.Drawing.Size(179, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.SelectAllMenuItem.Text = "Seleziona tutto...     (Ctrl-A)"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ClearSelectionMenuItem.Text = "Cancella selezione"
        '
        'GridView
        '
        Me.GridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.GridView.Appearance.GroupRow.Options.UseFont = True
        Me.GridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView.Appearance.Row.Options.UseFont = True
        Me.GridView.ColumnPanelRowHeight = 70
        Me.GridView.GridControl = Me.DataGrid
        Me.GridView.IndicatorWidth = 25
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        '
        'ReportButton
        '
        Me.ReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ReportButton.Appearance.Options.UseFont = True
        Me.ReportButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ReportButton.Location = New System.Drawing.Point(304, 3)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(177, 31)
        ToolTipTitleItem2.Text = "Nota"
        ToolTipItem2.Text = "Con questa funzione è possibile selezionare le righe che si desidera aggiornare. O" &
    "siché, è possibile selezionare o deselezionare le stesse."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.ReportButton.SuperTip = SuperToolTip2
        Me.ReportButton.TabIndex = 138
        Me.ReportButton.Text = "Blocca/Sblocca Prezzo Pubblicato"
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl1.Location = New System.Drawing.Point(3, 573)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Properties.Step = 1
        Me.ProgressBarControl1.Size = New System.Drawing.Size(1077, 25)
        Me.ProgressBarControl1.TabIndex = 115
        '
        'OptionsTabPage
        '
        Me.OptionsTabPage.Controls.Add(Me.PreviewCheck)
        Me.OptionsTabPage.Controls.Add(Me.RowProgress)
        Me.OptionsTabPage.Controls.Add(Me.GroupingCheck)
        Me.OptionsTabPage.Controls.Add(Me.TotalsCheck)
        Me.OptionsTabPage.Controls.Add(Me.SelectionLabel)
        Me.OptionsTabPage.Controls.Add(Me.FormatLookUp)
        Me.OptionsTabPage.Controls.Add(Me.RunButton)
        Me.OptionsTabPage.Controls.Add(Me.FormatLabel)
        Me.OptionsTabPage.Controls.Add(Me.TargetLookUp)
        Me.OptionsTabPage.Controls.Add(Me.ExportButton)
        Me.OptionsTabPage.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.OptionsTabPage.Name = "OptionsTabPage"
        Me.OptionsTabPage.Size = New System.Drawing.Size(1087, 604)
        Me.OptionsTabPage.Text = "Operazioni"
        '
        'PreviewCheck
        '
        Me.PreviewCheck.EditValue = True
        Me.PreviewCheck.Location = New System.Drawing.Point(250, 164)
        Me.PreviewCheck.Name = "PreviewCheck"
        Me.PreviewCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PreviewCheck.Properties.Appearance.Options.UseFont = True
        Me.PreviewCheck.Properties.Caption = "Add values"
        Me.PreviewCheck.Size = New System.Drawing.Size(172, 20)
        ToolTipTitleItem3.Text = "Nota"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem4.Text")
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.PreviewCheck.SuperTip = SuperToolTip3
        Me.PreviewCheck.TabIndex = 555
        '
        'RowProgress
        '
        Me.RowProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RowProgress.Location = New System.Drawing.Point(3, 576)
        Me.RowProgress.Name = "RowProgress"
        Me.RowProgress.Properties.ShowTitle = True
        Me.RowProgress.Properties.Step = 1
        Me.RowProgress.Size = New System.Drawing.Size(1077, 25)
        Me.RowProgress.TabIndex = 554
        '
        'GroupingCheck
        '
        Me.GroupingCheck.EditValue = True
        Me.GroupingCheck.Location = New System.Drawing.Point(250, 92)
        Me.GroupingCheck.Name = "GroupingCheck"
        Me.GroupingCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GroupingCheck.Properties.Appearance.Options.UseFont = True
        Me.GroupingCheck.Properties.Caption = "Multiplier for the Unit of Measure"
        Me.GroupingCheck.Size = New System.Drawing.Size(172, 20)
        ToolTipTitleItem4.Text = "Nota"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "In questo caso, l'unita di misura, verrà comungue riportata all'unita minima vend" &
    "ibile per questo Articolo di Listino. ( vedi " & Chr(34) & "Base di vendita" & Chr(34) & " in griglia )"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.GroupingCheck.SuperTip = SuperToolTip4
        Me.GroupingCheck.TabIndex = 553
        '
        'TotalsCheck
        '
        Me.TotalsCheck.Location = New System.Drawing.Point(250, 66)
        Me.TotalsCheck.Name = "TotalsCheck"
        Me.TotalsCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalsCheck.Properties.Appearance.Options.UseFont = True
        Me.TotalsCheck.Properties.Caption = "Raggruppa per sottogruppo prod SW"
        Me.TotalsCheck.Size = New System.Drawing.Size(249, 20)
        ToolTipTitleItem5.Text = "Nota"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.TotalsCheck.SuperTip = SuperToolTip5
        Me.TotalsCheck.TabIndex = 552
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SelectionLabel.Location = New System.Drawing.Point(250, 11)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(157, 13)
        Me.SelectionLabel.TabIndex = 551
        Me.SelectionLabel.Text = "È l'Articolo del Fornitore:"
        '
        'FormatLookUp
        '
        Me.FormatLookUp.Location = New System.Drawing.Point(250, 30)
        Me.FormatLookUp.Name = "FormatLookUp"
        Me.FormatLookUp.Properties.BestFitRowCount = 100
        Me.FormatLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FormatLookUp.Properties.DropDownRows = 10
        Me.FormatLookUp.Properties.NullText = ""
        Me.FormatLookUp.Properties.ValidateOnEnterKey = True
        Me.FormatLookUp.Size = New System.Drawing.Size(249, 20)
        ToolTipTitleItem6.Text = "Nota"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        Me.FormatLookUp.SuperTip = SuperToolTip6
        Me.FormatLookUp.TabIndex = 550
        '
        'RunButton
        '
        Me.RunButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RunButton.Appearance.Options.UseFont = True
        Me.RunButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.RunButton.Location = New System.Drawing.Point(11, 56)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(233, 40)
        Me.RunButton.TabIndex = 549
        Me.RunButton.Text = "Esegui operazioni..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Attenedere il completamento e consultare il riepilogo"
        '
        'FormatLabel
        '
        Me.FormatLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.FormatLabel.Appearance.Options.UseForeColor = True
        Me.FormatLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FormatLabel.Location = New System.Drawing.Point(11, 11)
        Me.FormatLabel.Name = "FormatLabel"
        Me.FormatLabel.Size = New System.Drawing.Size(43, 13)
        Me.FormatLabel.TabIndex = 547
        Me.FormatLabel.Text = "Fornitore"
        '
        'TargetLookUp
        '
        Me.TargetLookUp.Location = New System.Drawing.Point(11, 30)
        Me.TargetLookUp.Name = "TargetLookUp"
        Me.TargetLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TargetLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLookUp.Properties.MaxLength = 12
        Me.TargetLookUp.Properties.NullText = ""
        Me.TargetLookUp.Size = New System.Drawing.Size(233, 20)
        Me.TargetLookUp.TabIndex = 548
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.ImageOptions.Image = ImageResources.GetWarningBitmap()
        Me.ExportButton.Location = New System.Drawing.Point(250, 118)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(249, 40)
        ToolTipTitleItem7.Text = "Nota"
        ToolTipItem6.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipItem7.Text = "Selezionare, righe di tabella, prima di procedere al riconoscimento."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem6)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.ExportButton.SuperTip = SuperToolTip7
        Me.ExportButton.TabIndex = 546
        Me.ExportButton.Text = "Operazioni"
        '
        'LogTabPage
        '
        Me.LogTabPage.Controls.Add(Me.StatusLabel)
        Me.LogTabPage.Controls.Add(Me.TextEdit1)
        Me.LogTabPage.Name = "LogTabPage"
        Me.LogTabPage.Size = New System.Drawing.Size(1087, 604)
        Me.LogTabPage.Text = "Command Text"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(3, 3)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(256, 13)
        Me.StatusLabel.TabIndex = 4
        Me.StatusLabel.Text = "LabelControl2 contiene un memo editing control."
        '
        'TextEdit1
        '
        Me.TextEdit1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit1.Location = New System.Drawing.Point(0, 22)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(409, 579)
        Me.TextEdit1.TabIndex = 0
        '
        'GroupByCheck
        '
        Me.GroupByCheck.Location = New System.Drawing.Point(141, 9)
        Me.GroupByCheck.Name = "GroupByCheck"
        Me.GroupByCheck.Properties.Caption = "No Recursive"
        Me.GroupByCheck.Size = New System.Drawing.Size(104, 20)
        ToolTipTitleItem8.Text = "Nota"
        ToolTipItem8.Text = "Recursive calls us for easier understanding."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.GroupByCheck.SuperTip = SuperToolTip8
        Me.GroupByCheck.TabIndex = 545
        '
        'ExportForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1089, 632)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ExportForm9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assistente Importa Prodotti da Lista in Tabella"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.DataTabPage.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsTabPage.ResumeLayout(False)
        Me.OptionsTabPage.PerformLayout()
        CType(Me.PreviewCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RowProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupingCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LogTabPage.ResumeLayout(False)
        Me.LogTabPage.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupByCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents DataTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LogTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FormatLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FormatLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RowProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PreviewCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupByCheck As DevExpress.XtraEditors.CheckEdit
End Class
