<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QueryForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QueryForm))
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LeftGroup = New DevExpress.XtraEditors.GroupControl()
        Me.QueryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FlattenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadTablesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TableSelector = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ToolButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.MainTab = New DevExpress.XtraTab.XtraTabPage()
        Me.PageSizeCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LoadProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.QueryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TodayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HelpLabel = New System.Windows.Forms.Label()
        Me.CaptionLabel = New System.Windows.Forms.Label()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DatabaseLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DatabaseLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AliasLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AliasEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GridSplitter = New DevExpress.XtraGrid.GridSplitContainer()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportExcelMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenPathMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindByNameMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindByKeyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.PreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ResultsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.InfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResultMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FileTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ScanAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.IncludeHiddenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LeftGroup.SuspendLayout()
        CType(Me.TableSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.MainTab.SuspendLayout()
        CType(Me.PageSizeCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QueryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.QueryGroup.SuspendLayout()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatabaseLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AliasEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitter.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitter.Panel1.SuspendLayout()
        CType(Me.GridSplitter.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitter.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultsTab.SuspendLayout()
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileTab.SuspendLayout()
        CType(Me.ScanAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeHiddenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LeftGroup
        '
        Me.LeftGroup.Controls.Add(Me.QueryButton)
        Me.LeftGroup.Controls.Add(Me.RefreshButton)
        Me.LeftGroup.Controls.Add(Me.NoteLabel)
        Me.LeftGroup.Controls.Add(Me.FlattenButton)
        Me.LeftGroup.Controls.Add(Me.LoadTablesButton)
        Me.LeftGroup.Controls.Add(Me.TableSelector)
        Me.LeftGroup.Controls.Add(Me.ToolButton)
        Me.LeftGroup.Controls.Add(Me.OpenButton)
        Me.LeftGroup.Location = New System.Drawing.Point(6, 258)
        Me.LeftGroup.Name = "LeftGroup"
        Me.LeftGroup.Size = New System.Drawing.Size(201, 234)
        Me.LeftGroup.TabIndex = 612
        Me.LeftGroup.Text = "Servizi generali"
        '
        'QueryButton
        '
        Me.QueryButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.QueryButton.Appearance.Options.UseFont = True
        Me.QueryButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.QueryButton.Location = New System.Drawing.Point(4, 45)
        Me.QueryButton.Name = "QueryButton"
        Me.QueryButton.Size = New System.Drawing.Size(190, 35)
        ToolTipTitleItem2.Text = "Aggiorna carichi in peltefen"
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipItem4.Text = "Se il carico era già presente in peltefen verrà aggiornato con gli articoli."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem3)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem4)
        Me.QueryButton.SuperTip = SuperToolTip2
        Me.QueryButton.TabIndex = 622
        Me.QueryButton.Text = "Crea file csv"
        '
        'RefreshButton
        '
        Me.RefreshButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RefreshButton.Appearance.Options.UseFont = True
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.RefreshButton.Location = New System.Drawing.Point(4, 153)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(190, 35)
        ToolTipTitleItem3.Text = "Aggiorna carichi in peltefen"
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipItem6.Text = "Se il carico era già presente in peltefen verrà aggiornato con gli articoli."
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem5)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem6)
        Me.RefreshButton.SuperTip = SuperToolTip3
        Me.RefreshButton.TabIndex = 621
        Me.RefreshButton.Text = "Completa e aggiorna carichi"
        '
        'NoteLabel
        '
        Me.NoteLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.NoteLabel.Appearance.Options.UseForeColor = True
        Me.NoteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NoteLabel.Location = New System.Drawing.Point(61, 26)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(63, 13)
        Me.NoteLabel.TabIndex = 620
        Me.NoteLabel.Text = "Seleziona il UDC"
        Me.NoteLabel.Visible = False
        '
        'FlattenButton
        '
        Me.FlattenButton.ImageOptions.Image = ImageResources.BitmapResource053()
        Me.FlattenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FlattenButton.Location = New System.Drawing.Point(169, 127)
        Me.FlattenButton.Name = "FlattenButton"
        Me.FlattenButton.Size = New System.Drawing.Size(25, 20)
        Me.FlattenButton.TabIndex = 618
        Me.FlattenButton.TabStop = False
        Me.FlattenButton.Text = "Excel"
        '
        'LoadTablesButton
        '
        Me.LoadTablesButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LoadTablesButton.Appearance.Options.UseFont = True
        Me.LoadTablesButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.LoadTablesButton.Location = New System.Drawing.Point(5, 86)
        Me.LoadTablesButton.Name = "LoadTablesButton"
        Me.LoadTablesButton.Size = New System.Drawing.Size(190, 35)
        ToolTipTitleItem4.Text = "Aggiorna carichi in peltefen"
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem7)
        Me.LoadTablesButton.SuperTip = SuperToolTip4
        Me.LoadTablesButton.TabIndex = 617
        Me.LoadTablesButton.Text = "Aggiorna ordini da WOO"
        '
        'TableSelector
        '
        Me.TableSelector.Location = New System.Drawing.Point(5, 127)
        Me.TableSelector.Name = "TableSelector"
        Me.TableSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TableSelector.Properties.DropDownRows = 12
        Me.TableSelector.Size = New System.Drawing.Size(163, 20)
        Me.TableSelector.TabIndex = 616
        '
        'ToolButton
        '
        Me.ToolButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolButton.Appearance.Options.UseFont = True
        Me.ToolButton.ImageOptions.Image = ImageResources.GetBitmap006()
        Me.ToolButton.Location = New System.Drawing.Point(2, 433)
        Me.ToolButton.Name = "ToolButton"
        Me.ToolButton.Size = New System.Drawing.Size(194, 35)
        ToolTipTitleItem5.Text = "Aggiorna carichi in peltefen"
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        ToolTipItem9.Text = "Occorre usato solo il LDV + scarica csv."
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem8)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip5.Items.Add(ToolTipItem9)
        Me.ToolButton.SuperTip = SuperToolTip5
        Me.ToolButton.TabIndex = 613
        Me.ToolButton.Text = "Applica agg. da EUROSPED"
        '
        'OpenButton
        '
        Me.OpenButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OpenButton.Appearance.Options.UseFont = True
        Me.OpenButton.ImageOptions.Image = ImageResources.BitmapResource009()
        Me.OpenButton.Location = New System.Drawing.Point(4, 194)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(190, 35)
        ToolTipTitleItem6.Text = "Aggiorna carichi in peltefen"
        ToolTipItem10.Text = "Compila ed aggiorna i carichi non completi."
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem10)
        Me.OpenButton.SuperTip = SuperToolTip6
        Me.OpenButton.TabIndex = 615
        Me.OpenButton.Text = "Applica agg. da ARUBA LDV"
        '
        'ValueEdit
        '
        Me.ValueEdit.Location = New System.Drawing.Point(61, 26)
        Me.ValueEdit.Name = "ValueEdit"
        Me.ValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueEdit.Properties.MaxLength = 50
        Me.ValueEdit.Size = New System.Drawing.Size(133, 20)
        Me.ValueEdit.TabIndex = 620
        Me.ValueEdit.Visible = False
        '
        'ValueLabel
        '
        Me.ValueLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ValueLabel.Appearance.Options.UseForeColor = True
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValueLabel.Location = New System.Drawing.Point(5, 26)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(33, 13)
        Me.ValueLabel.TabIndex = 619
        Me.ValueLabel.Text = "Valore:"
        Me.ValueLabel.Visible = False
        '
        'LogoPicture
        '
        Me.LogoPicture.EditValue = ImageResources.GetBitmap510()
        Me.LogoPicture.Location = New System.Drawing.Point(3, 3)
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Size = New System.Drawing.Size(152, 49)
        Me.LogoPicture.TabIndex = 561
        '
        'MainTabs
        '
        Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = "MainTabs"
        Me.MainTabs.SelectedTabPage = Me.MainTab
        Me.MainTabs.Size = New System.Drawing.Size(1078, 696)
        Me.MainTabs.TabIndex = 614
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.MainTab, Me.ResultsTab, Me.FileTab})
        '
        'MainTab
        '
        Me.MainTab.Controls.Add(Me.PageSizeCombo)
        Me.MainTab.Controls.Add(Me.FilterButton)
        Me.MainTab.Controls.Add(Me.HintLabel)
        Me.MainTab.Controls.Add(Me.FolderButton)
        Me.MainTab.Controls.Add(Me.StatusLabel)
        Me.MainTab.Controls.Add(Me.LoadProgress)
        Me.MainTab.Controls.Add(Me.QueryGroup)
        Me.MainTab.Controls.Add(Me.GridSplitter)
        Me.MainTab.Controls.Add(Me.LeftGroup)
        Me.MainTab.Controls.Add(Me.LogoPicture)
        Me.MainTab.ImageOptions.Image = ImageResources.GetBitmap610()
        Me.MainTab.Name = "MainTab"
        Me.MainTab.Size = New System.Drawing.Size(1076, 668)
        Me.MainTab.Text = "Ordini da sito web"
        '
        'PageSizeCombo
        '
        Me.PageSizeCombo.Location = New System.Drawing.Point(11, 496)
        Me.PageSizeCombo.Name = "PageSizeCombo"
        Me.PageSizeCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageSizeCombo.Properties.DropDownRows = 8
        Me.PageSizeCombo.Size = New System.Drawing.Size(189, 20)
        Me.PageSizeCombo.TabIndex = 636
        '
        'FilterButton
        '
        Me.FilterButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FilterButton.Appearance.Options.UseFont = True
        Me.FilterButton.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.FilterButton.Location = New System.Drawing.Point(10, 522)
        Me.FilterButton.Name = "FilterButton"
        Me.FilterButton.Size = New System.Drawing.Size(190, 28)
        ToolTipTitleItem7.Text = "Aggiorna carichi in peltefen"
        ToolTipItem11.Text = "necessario per aggiornare i carichi in peltefen."
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem11)
        Me.FilterButton.SuperTip = SuperToolTip7
        Me.FilterButton.TabIndex = 635
        Me.FilterButton.Text = "Crea ordine da ricerca"
        '
        'HintLabel
        '
        Me.HintLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.HintLabel.Appearance.Options.UseForeColor = True
        Me.HintLabel.Appearance.Options.UseTextOptions = True
        Me.HintLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HintLabel.Location = New System.Drawing.Point(8, 561)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(191, 73)
        Me.HintLabel.TabIndex = 633
        Me.HintLabel.Text = "Cerca on-line qualsiasi ordini (usa ricerca avanzata per codice carico o n.Ordine " &
    "cliente)"
        Me.HintLabel.Visible = False
        '
        'FolderButton
        '
        Me.FolderButton.ImageOptions.Image = ImageResources.GetBitmap912()
        Me.FolderButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FolderButton.Location = New System.Drawing.Point(156, 3)
        Me.FolderButton.Name = "FolderButton"
        Me.FolderButton.Size = New System.Drawing.Size(46, 49)
        Me.FolderButton.TabIndex = 630
        Me.FolderButton.TabStop = False
        Me.FolderButton.Text = "Excel"
        Me.FolderButton.ToolTip = "Sincronizza in peltefen (aggiorna)"
        '
        'StatusLabel
        '
        Me.StatusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.StatusLabel.Appearance.Options.UseForeColor = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(6, 621)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 628
        '
        'LoadProgress
        '
        Me.LoadProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LoadProgress.Location = New System.Drawing.Point(3, 640)
        Me.LoadProgress.Name = "LoadProgress"
        Me.LoadProgress.Properties.ShowTitle = True
        Me.LoadProgress.Properties.Step = 1
        Me.LoadProgress.Size = New System.Drawing.Size(204, 25)
        Me.LoadProgress.TabIndex = 627
        '
        'QueryGroup
        '
        Me.QueryGroup.Controls.Add(Me.IncludeHiddenCheck)
        Me.QueryGroup.Controls.Add(Me.TodayButton)
        Me.QueryGroup.Controls.Add(Me.HelpLabel)
        Me.QueryGroup.Controls.Add(Me.CaptionLabel)
        Me.QueryGroup.Controls.Add(Me.StartDateEdit)
        Me.QueryGroup.Controls.Add(Me.EndDateEdit)
        Me.QueryGroup.Controls.Add(Me.SortLabel)
        Me.QueryGroup.Controls.Add(Me.SortLookUp)
        Me.QueryGroup.Controls.Add(Me.ValueEdit)
        Me.QueryGroup.Controls.Add(Me.DatabaseLabel)
        Me.QueryGroup.Controls.Add(Me.ValueLabel)
        Me.QueryGroup.Controls.Add(Me.DatabaseLookUp)
        Me.QueryGroup.Controls.Add(Me.AliasLabel)
        Me.QueryGroup.Controls.Add(Me.AliasEdit)
        Me.QueryGroup.Location = New System.Drawing.Point(6, 56)
        Me.QueryGroup.Name = "QueryGroup"
        Me.QueryGroup.Size = New System.Drawing.Size(201, 196)
        Me.QueryGroup.TabIndex = 626
        Me.QueryGroup.Text = "Cerca"
        '
        'TodayButton
        '
        Me.TodayButton.ImageOptions.Image = ImageResources.BitmapResource001()
        Me.TodayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.TodayButton.Location = New System.Drawing.Point(34, 142)
        Me.TodayButton.Name = "TodayButton"
        Me.TodayButton.Size = New System.Drawing.Size(25, 20)
        Me.TodayButton.TabIndex = 632
        Me.TodayButton.TabStop = False
        Me.TodayButton.Text = "Excel"
        Me.TodayButton.ToolTip = "Ricalcolare il prezzo iniziale per tutte le righe ordine web"
        '
        'HelpLabel
        '
        Me.HelpLabel.AutoSize = True
        Me.HelpLabel.Location = New System.Drawing.Point(77, 159)
        Me.HelpLabel.Name = "HelpLabel"
        Me.HelpLabel.Size = New System.Drawing.Size(28, 13)
        Me.HelpLabel.TabIndex = 631
        Me.HelpLabel.Text = "0000"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSize = True
        Me.CaptionLabel.Location = New System.Drawing.Point(77, 133)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(26, 13)
        Me.CaptionLabel.TabIndex = 628
        Me.CaptionLabel.Text = "0000"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(109, 156)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.MaskSettings.Set("Mask", "dd/MM/yyyy")
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 630
        Me.StartDateEdit.TabStop = False
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(109, 130)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.MaskSettings.Set("Mask", "dd/MM/yyyy")
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 629
        Me.EndDateEdit.TabStop = False
        '
        'SortLabel
        '
        Me.SortLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SortLabel.Appearance.Options.UseForeColor = True
        Me.SortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SortLabel.Location = New System.Drawing.Point(4, 107)
        Me.SortLabel.Name = "SortLabel"
        Me.SortLabel.Size = New System.Drawing.Size(29, 13)
        Me.SortLabel.TabIndex = 627
        Me.SortLabel.Text = "Data:"
        '
        'SortLookUp
        '
        Me.SortLookUp.Location = New System.Drawing.Point(61, 104)
        Me.SortLookUp.Name = "SortLookUp"
        Me.SortLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SortLookUp.Properties.NullText = String.Empty
        Me.SortLookUp.Size = New System.Drawing.Size(133, 20)
        ToolTipTitleItem8.Text = "Aggiorna carichi in peltefen"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Necessario per aggiornare i carichi in peltefen."
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Codice SOLREDEX di uno dei prodotti."
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem12)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip8.Items.Add(ToolTipTitleItem9)
        Me.SortLookUp.SuperTip = SuperToolTip8
        Me.SortLookUp.TabIndex = 626
        '
        'DatabaseLabel
        '
        Me.DatabaseLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.DatabaseLabel.Appearance.Options.UseForeColor = True
        Me.DatabaseLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DatabaseLabel.Location = New System.Drawing.Point(4, 81)
        Me.DatabaseLabel.Name = "DatabaseLabel"
        Me.DatabaseLabel.Size = New System.Drawing.Size(52, 13)
        Me.DatabaseLabel.TabIndex = 625
        Me.DatabaseLabel.Text = "Cliente:"
        '
        'DatabaseLookUp
        '
        Me.DatabaseLookUp.Location = New System.Drawing.Point(62, 78)
        Me.DatabaseLookUp.Name = "DatabaseLookUp"
        Me.DatabaseLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatabaseLookUp.Properties.NullText = String.Empty
        Me.DatabaseLookUp.Size = New System.Drawing.Size(133, 20)
        ToolTipTitleItem10.Text = "Aggiorna carichi in peltefen"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Necessario per aggiornare i carichi in peltefen."
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Codice SOLREDEX di uno dei prodotti."
        SuperToolTip9.Items.Add(ToolTipTitleItem10)
        SuperToolTip9.Items.Add(ToolTipItem13)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip9.Items.Add(ToolTipTitleItem11)
        Me.DatabaseLookUp.SuperTip = SuperToolTip9
        Me.DatabaseLookUp.TabIndex = 624
        '
        'AliasLabel
        '
        Me.AliasLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.AliasLabel.Appearance.Options.UseForeColor = True
        Me.AliasLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AliasLabel.Location = New System.Drawing.Point(4, 55)
        Me.AliasLabel.Name = "AliasLabel"
        Me.AliasLabel.Size = New System.Drawing.Size(55, 13)
        Me.AliasLabel.TabIndex = 622
        Me.AliasLabel.Text = "Stato:"
        '
        'AliasEdit
        '
        Me.AliasEdit.Location = New System.Drawing.Point(61, 52)
        Me.AliasEdit.Name = "AliasEdit"
        Me.AliasEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AliasEdit.Properties.MaxLength = 50
        Me.AliasEdit.Size = New System.Drawing.Size(133, 20)
        Me.AliasEdit.TabIndex = 623
        '
        'GridSplitter
        '
        Me.GridSplitter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridSplitter.Grid = Me.DataGrid
        Me.GridSplitter.Location = New System.Drawing.Point(213, 3)
        Me.GridSplitter.Name = "GridSplitter"
        '
        'GridSplitter.Panel1
        '
        Me.GridSplitter.Panel1.Controls.Add(Me.DataGrid)
        Me.GridSplitter.Size = New System.Drawing.Size(860, 662)
        Me.GridSplitter.TabIndex = 629
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(860, 662)
        Me.DataGrid.TabIndex = 613
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem, Me.DetailMenuItem, Me.OpenRowMenuItem, Me.FindMenuItem, Me.MenuSeparatorTwo, Me.CopyMenuItem, Me.OpenPathMenuItem, Me.FindByNameMenuItem, Me.FindByKeyMenuItem, Me.MenuSeparatorOne, Me.PreviewMenuItem, Me.MenuSeparatorThree, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "cont_menu_carico"
        Me.GridContextMenu.Size = New System.Drawing.Size(336, 330)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportExcelMenuItem, Me.ExportSelectedMenuItem, Me.DetailsMenuItem})
        Me.ExportMenuItem.Image = ImageResources.ExportImage()
        Me.ExportMenuItem.Name = "ExportMenuItem"
        Me.ExportMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.ExportMenuItem.Text = "Completa ordine..."
        '
        'ExportExcelMenuItem
        '
        Me.ExportExcelMenuItem.Image = ImageResources.GetBitmap49()
        Me.ExportExcelMenuItem.Name = "ExportExcelMenuItem"
        Me.ExportExcelMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.ExportExcelMenuItem.Text = "Aggiorna ordine su peltefen e stato/data"
        '
        'ExportSelectedMenuItem
        '
        Me.ExportSelectedMenuItem.Image = ImageResources.GetBitmap1104()
        Me.ExportSelectedMenuItem.Name = "ExportSelectedMenuItem"
        Me.ExportSelectedMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.ExportSelectedMenuItem.Text = "Aggiorna ordini selezionati"
        '
        'DetailMenuItem
        '
        Me.DetailMenuItem.Image = ImageResources.BitmapResource087()
        Me.DetailMenuItem.Name = "DetailMenuItem"
        Me.DetailMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.DetailMenuItem.Text = "Aggiorna data estrazione carichi da ordini..."
        '
        'OpenRowMenuItem
        '
        Me.OpenRowMenuItem.Image = ImageResources.GetBitmap663()
        Me.OpenRowMenuItem.Name = "OpenRowMenuItem"
        Me.OpenRowMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.OpenRowMenuItem.Text = "Annulla/Ripristina ordine"
        '
        'FindMenuItem
        '
        Me.FindMenuItem.Image = ImageResources.SearchImage()
        Me.FindMenuItem.Name = "FindMenuItem"
        Me.FindMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.FindMenuItem.Text = "Completa ordine"
        '
        'MenuSeparatorTwo
        '
        Me.MenuSeparatorTwo.Name = "MenuSeparatorTwo"
        Me.MenuSeparatorTwo.Size = New System.Drawing.Size(332, 6)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.GetBitmap033()
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.CopyMenuItem.Text = "Visualizza tracking"
        '
        'OpenPathMenuItem
        '
        Me.OpenPathMenuItem.Image = ImageResources.GetBitmap033()
        Me.OpenPathMenuItem.Name = "OpenPathMenuItem"
        Me.OpenPathMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.OpenPathMenuItem.Text = "Spedisci ordine"
        '
        'FindByNameMenuItem
        '
        Me.FindByNameMenuItem.Image = ImageResources.BitmapResource024()
        Me.FindByNameMenuItem.Name = "FindByNameMenuItem"
        Me.FindByNameMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.FindByNameMenuItem.Text = "Firma da tracking"
        '
        'FindByKeyMenuItem
        '
        Me.FindByKeyMenuItem.Image = ImageResources.BitmapResource024()
        Me.FindByKeyMenuItem.Name = "FindByKeyMenuItem"
        Me.FindByKeyMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.FindByKeyMenuItem.Text = "Firma da PDF"
        '
        'MenuSeparatorOne
        '
        Me.MenuSeparatorOne.Name = "MenuSeparatorOne"
        Me.MenuSeparatorOne.Size = New System.Drawing.Size(332, 6)
        '
        'PreviewMenuItem
        '
        Me.PreviewMenuItem.Image = ImageResources.BitmapResource008()
        Me.PreviewMenuItem.Name = "PreviewMenuItem"
        Me.PreviewMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.PreviewMenuItem.Text = "Applica agg. da ARUBA LDV"
        '
        'MenuSeparatorThree
        '
        Me.MenuSeparatorThree.Name = "MenuSeparatorThree"
        Me.MenuSeparatorThree.Size = New System.Drawing.Size(332, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.SelectAllMenuItem.Text = "Seleziona tutto"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(335, 26)
        Me.ClearSelectionMenuItem.Text = "Deseleziona tutto"
        '
        'DataView
        '
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.ColumnPanelRowHeight = 40
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.DataView.IndicatorWidth = 45
        Me.DataView.Name = "DataView"
        Me.DataView.OptionsBehavior.AllowIncrementalSearch = True
        Me.DataView.OptionsBehavior.Editable = False
        Me.DataView.OptionsBehavior.ReadOnly = True
        Me.DataView.OptionsCustomization.AllowRowSizing = True
        Me.DataView.OptionsFind.AlwaysVisible = True
        Me.DataView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.DataView.OptionsPrint.PrintDetails = True
        Me.DataView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.ColumnAutoWidth = False
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowAutoFilterRow = True
        Me.DataView.OptionsView.ShowChildrenInGroupPanel = True
        '
        'ResultsTab
        '
        Me.ResultsTab.Controls.Add(Me.InfoButton)
        Me.ResultsTab.Controls.Add(Me.ResultMemo)
        Me.ResultsTab.Name = "ResultsTab"
        Me.ResultsTab.Size = New System.Drawing.Size(1076, 668)
        Me.ResultsTab.Text = "Browse tabelle"
        '
        'InfoButton
        '
        Me.InfoButton.ImageOptions.Image = ImageResources.InfoImage()
        Me.InfoButton.Location = New System.Drawing.Point(3, 8)
        Me.InfoButton.Name = "InfoButton"
        Me.InfoButton.Size = New System.Drawing.Size(24, 19)
        Me.InfoButton.TabIndex = 573
        Me.InfoButton.ToolTipTitle = "Info"
        '
        'ResultMemo
        '
        Me.ResultMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultMemo.Location = New System.Drawing.Point(3, 33)
        Me.ResultMemo.Name = "ResultMemo"
        Me.ResultMemo.Size = New System.Drawing.Size(718, 624)
        Me.ResultMemo.TabIndex = 567
        '
        'FileTab
        '
        Me.FileTab.Controls.Add(Me.ScanAllCheck)
        Me.FileTab.Controls.Add(Me.BrowseButton)
        Me.FileTab.Controls.Add(Me.FilePathEdit)
        Me.FileTab.Controls.Add(Me.FileLabel)
        Me.FileTab.Controls.Add(Me.TitleLabel)
        Me.FileTab.Controls.Add(Me.ContentMemo)
        Me.FileTab.ImageOptions.Image = CType(resources.GetObject("FileTab.ImageOptions.Image"), System.Drawing.Image)
        Me.FileTab.Name = "FileTab"
        Me.FileTab.Size = New System.Drawing.Size(1076, 668)
        Me.FileTab.Text = "Multi Query"
        '
        'ScanAllCheck
        '
        Me.ScanAllCheck.Location = New System.Drawing.Point(746, 3)
        Me.ScanAllCheck.Name = "ScanAllCheck"
        Me.ScanAllCheck.Properties.Caption = "mantieni larghezza colonne"
        Me.ScanAllCheck.Size = New System.Drawing.Size(88, 20)
        Me.ScanAllCheck.TabIndex = 635
        Me.ScanAllCheck.ToolTip = "Se pre-selezionato mantiene la larghezza delle colonne"
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(717, 3)
        Me.BrowseButton.Name = "Excel"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 573
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = "..."
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(336, 3)
        Me.FilePathEdit.Name = "FilePathEdit"
        Me.FilePathEdit.Size = New System.Drawing.Size(379, 20)
        Me.FilePathEdit.TabIndex = 572
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FileLabel.Location = New System.Drawing.Point(277, 6)
        Me.FileLabel.Name = "FileLabel"
        Me.FileLabel.Size = New System.Drawing.Size(53, 13)
        Me.FileLabel.TabIndex = 571
        Me.FileLabel.Text = "mantieni larghezza colonne"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(3, 3)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(47, 13)
        Me.TitleLabel.TabIndex = 567
        Me.TitleLabel.Text = "Multi Query"
        '
        'ContentMemo
        '
        Me.ContentMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContentMemo.Location = New System.Drawing.Point(3, 29)
        Me.ContentMemo.Name = "ContentMemo"
        Me.ContentMemo.Size = New System.Drawing.Size(1070, 631)
        Me.ContentMemo.TabIndex = 566
        '
        'FileDialog
        '
        Me.FileDialog.RestoreDirectory = True
        '
        'IncludeHiddenCheck
        '
        Me.IncludeHiddenCheck.Location = New System.Drawing.Point(4, 176)
        Me.IncludeHiddenCheck.Name = "IncludeHiddenCheck"
        Me.IncludeHiddenCheck.Properties.Caption = "Includi nascosti"
        Me.IncludeHiddenCheck.Size = New System.Drawing.Size(127, 20)
        ToolTipTitleItem12.Text = "Aggiorna carichi in peltefen"
        ToolTipItem14.Text = "Include anche le righe nascoste."
        SuperToolTip10.Items.Add(ToolTipTitleItem12)
        SuperToolTip10.Items.Add(ToolTipItem14)
        Me.IncludeHiddenCheck.SuperTip = SuperToolTip10
        Me.IncludeHiddenCheck.TabIndex = 633
        '
        'DetailsMenuItem
        '
        Me.DetailsMenuItem.Image = ImageResources.ExportImage()
        Me.DetailsMenuItem.Name = "DetailsMenuItem"
        Me.DetailsMenuItem.Size = New System.Drawing.Size(281, 26)
        Me.DetailsMenuItem.Text = "Esporta stringa subquery"
        '
        'QueryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1078, 696)
        Me.Controls.Add(Me.MainTabs)
        Me.Name = "QueryForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione ordini copia da web"
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LeftGroup.ResumeLayout(False)
        Me.LeftGroup.PerformLayout()
        CType(Me.TableSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.MainTab.ResumeLayout(False)
        Me.MainTab.PerformLayout()
        CType(Me.PageSizeCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LoadProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QueryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.QueryGroup.ResumeLayout(False)
        Me.QueryGroup.PerformLayout()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatabaseLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AliasEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitter.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitter.Panel1.ResumeLayout(False)
        CType(Me.GridSplitter.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitter.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultsTab.ResumeLayout(False)
        CType(Me.ResultMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileTab.ResumeLayout(False)
        Me.FileTab.PerformLayout()
        CType(Me.ScanAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeHiddenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LeftGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LogoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents ToolButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents MainTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FileTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ContentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LoadTablesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableSelector As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FlattenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QueryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AliasEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AliasLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DatabaseLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DatabaseLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents QueryGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SortLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LoadProgress As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GridSplitter As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents FolderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ScanAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PageSizeCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindByKeyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenPathMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindByNameMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TodayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResultsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents InfoButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResultMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents IncludeHiddenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
