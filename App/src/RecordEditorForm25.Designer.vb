Partial Class RecordEditorForm25
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm25))
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.NewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TimeItem = New DevExpress.XtraBars.BarStaticItem()
        Me.HelpButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitButton = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SideBar = New DevExpress.XtraBars.Bar()
        Me.GetExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetPrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.InactiveCheckEditor = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ActiveCheckEditor = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.UserItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NameEditor = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEditor = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuantityEditor = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetCancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetFilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateEditor = New DevExpress.XtraEditors.DateEdit()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProductLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProductView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.NotesEditor = New DevExpress.XtraEditors.TextEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEditor = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountEditor = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TaxEditor = New DevExpress.XtraEditors.TextEdit()
        Me.TaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PriceEditor = New DevExpress.XtraEditors.TextEdit()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GridHost = New DevExpress.XtraGrid.GridControl()
        Me.RowMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExtraMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetCaptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetFirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetCloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetRefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItemsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetDetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetNotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.GetFilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetSearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetMaskEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetInfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetHintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetGridSplit = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InactiveCheckEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActiveCheckEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.GetFilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEditor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridHost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowMenu.SuspendLayout()
        CType(Me.ItemsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetDetailsGroup.SuspendLayout()
        CType(Me.GetNotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetFilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetFilterGroup.SuspendLayout()
        CType(Me.GetSearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetMaskEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridSplit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetGridSplit.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGridSplit.Panel1.SuspendLayout()
        CType(Me.GetGridSplit.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGridSplit.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolbarManager
        '
        Me.ToolbarManager.AllowCustomization = False
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SideBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RefreshButton, Me.NewButton, Me.SaveButton, Me.PrintButton, Me.ExportButton, Me.InfoButton, Me.StatusLabelItem, Me.CountItem, Me.TimeItem, Me.HelpButton, Me.CloseButton, Me.ExitButton, Me.GetExportItem, Me.SaveItem, Me.GetPrintItem})
        Me.ToolbarManager.MainMenu = Me.MainBar
        Me.ToolbarManager.MaxItemId = 26
        Me.ToolbarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.InactiveCheckEditor, Me.ActiveCheckEditor})
        Me.ToolbarManager.StatusBar = Me.SideBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "bar1"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton), New DevExpress.XtraBars.LinkPersistInfo(Me.TimeItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitButton), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoButton)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "bar1"
        '
        'NewButton
        '
        Me.NewButton.Caption = "Salva"
        Me.NewButton.Id = 1
        Me.NewButton.ImageOptions.Image = ImageResources.LoadBitmap089()
        Me.NewButton.Name = "barMeno"
        '
        'SaveButton
        '
        Me.SaveButton.Caption = "Seleziona Ordini"
        Me.SaveButton.Id = 2
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap092()
        Me.SaveButton.Name = "BarButtonAdd"
        '
        'CountItem
        '
        Me.CountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.CountItem.Id = 10
        Me.CountItem.Name = "BarStaticItemAccept"
        Me.CountItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'PrintButton
        '
        Me.PrintButton.Caption = "Popola Selezioni"
        Me.PrintButton.Id = 3
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap091()
        Me.PrintButton.Name = "BarButtonCopy"
        '
        'ExportButton
        '
        Me.ExportButton.Caption = "Carica Excel Importazione"
        Me.ExportButton.Id = 4
        Me.ExportButton.ImageOptions.Image = ImageResources.LoadBitmap090()
        Me.ExportButton.Name = "BarButtonReports"
        '
        'TimeItem
        '
        Me.TimeItem.Caption = "Cancel"
        Me.TimeItem.Id = 11
        Me.TimeItem.Name = "BarStaticItemCancel"
        Me.TimeItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'HelpButton
        '
        Me.HelpButton.Caption = "Aggiungi Riferimento"
        Me.HelpButton.Id = 12
        Me.HelpButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.HelpButton.Name = "BarButtonTools"
        Me.HelpButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Aggiungi Riferimento"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Permette di aggiungere il riferimento su tutte le registrazioni dell'ordine selez" &
    "ionato (*)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.HelpButton.SuperTip = SuperToolTip1
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = "Elimina Riferimento"
        Me.RefreshButton.Id = 0
        Me.RefreshButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.RefreshButton.Name = "BarButtonDelete"
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem2.Text = "Elimina Riferimento"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Permette di eliminare il riferimento da tutte le registrazioni dell'ordine selezi" &
    "onato (*)"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.RefreshButton.SuperTip = SuperToolTip2
        '
        'CloseButton
        '
        Me.CloseButton.Caption = CallerVerifier.GetString2(-1144024499)
        Me.CloseButton.Id = 13
        Me.CloseButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144024490)
        Me.CloseButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144024499)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.CloseButton.SuperTip = SuperToolTip3
        '
        'ExitButton
        '
        Me.ExitButton.Caption = CallerVerifier.GetString2(-1144202078)
        Me.ExitButton.Id = 19
        Me.ExitButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ExitButton.Name = CallerVerifier.GetString2(-1144201674)
        Me.ExitButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoButton
        '
        Me.InfoButton.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoButton.Caption = "Info"
        Me.InfoButton.Id = 5
        Me.InfoButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.InfoButton.Name = "BarButtonItem1"
        Me.InfoButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SideBar
        '
        Me.SideBar.BarName = "Custom 3"
        Me.SideBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SideBar.DockCol = 0
        Me.SideBar.DockRow = 0
        Me.SideBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SideBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetPrintItem)})
        Me.SideBar.OptionsBar.AllowQuickCustomization = False
        Me.SideBar.OptionsBar.DrawDragBorder = False
        Me.SideBar.OptionsBar.UseWholeRow = True
        Me.SideBar.Text = "Custom 3"
        '
        'GetExportItem
        '
        Me.GetExportItem.Caption = "Visualizza Ordini non Spediti"
        Me.GetExportItem.Id = 23
        Me.GetExportItem.ImageOptions.Image = ImageResources.LoadBitmap102()
        Me.GetExportItem.Name = "barButtonFilterOrdini"
        Me.GetExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144839300)
        Me.SaveItem.Id = 24
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.SaveItem.Name = "barButtonFilterCustomer"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetPrintItem
        '
        Me.GetPrintItem.Caption = CallerVerifier.GetString2(-1144230783)
        Me.GetPrintItem.Id = 25
        Me.GetPrintItem.ImageOptions.Image = ImageResources.GetBitmap76()
        Me.GetPrintItem.Name = "barButtonFilterOrdiniCliente"
        Me.GetPrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.ToolbarManager
        Me.TopDock.Size = New System.Drawing.Size(785, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 471)
        Me.BottomDock.Manager = Me.ToolbarManager
        Me.BottomDock.Size = New System.Drawing.Size(785, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.ToolbarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 447)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(785, 24)
        Me.RightDock.Manager = Me.ToolbarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 447)
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "BarStaticItem1"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "In questa maschera potrai visualizzare i dati relativi alla gestione delle distin" &
    "te. "
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "CliccaUna volta sul record per visualizzare il dettaglio nella maschera relativa." &
    " Cliccando due volte su di esso, visualizzerai il documento selezionato."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        Me.StatusLabelItem.SuperTip = SuperToolTip4
        '
        'InactiveCheckEditor
        '
        Me.InactiveCheckEditor.AutoHeight = False
        Me.InactiveCheckEditor.Name = "RepositoryItemCheckEdit1"
        '
        'ActiveCheckEditor
        '
        Me.ActiveCheckEditor.AutoHeight = False
        Me.ActiveCheckEditor.Name = "RepositoryItemCheckEdit2"
        '
        'UserItem
        '
        Me.UserItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.UserItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.UserItem.Id = 10
        Me.UserItem.Name = "BarStaticItem2"
        Me.UserItem.Size = New System.Drawing.Size(50, 0)
        Me.UserItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.UserItem.Width = 50
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(10, 53)
        Me.TitleLabel.Name = "labelControl1"
        Me.TitleLabel.Size = New System.Drawing.Size(53, 13)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "Ord. For.za :"
        '
        'ApplyButton
        '
        Me.ApplyButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ApplyButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ApplyButton.Location = New System.Drawing.Point(315, 50)
        Me.ApplyButton.Name = "SbtSearch"
        Me.ApplyButton.Size = New System.Drawing.Size(25, 20)
        Me.ApplyButton.TabIndex = 16
        Me.ApplyButton.TabStop = False
        Me.ApplyButton.Text = "..."
        '
        'NameEditor
        '
        Me.NameEditor.Location = New System.Drawing.Point(385, 397)
        Me.NameEditor.MenuManager = Me.ToolbarManager
        Me.NameEditor.Name = "txtFindOrder"
        Me.NameEditor.Properties.ReadOnly = True
        Me.NameEditor.Size = New System.Drawing.Size(37, 20)
        Me.NameEditor.TabIndex = 22
        Me.NameEditor.TabStop = False
        Me.NameEditor.Visible = False
        '
        'CodeEditor
        '
        Me.CodeEditor.Location = New System.Drawing.Point(710, 25)
        Me.CodeEditor.MenuManager = Me.ToolbarManager
        Me.CodeEditor.Name = "txtFind"
        Me.CodeEditor.Properties.Mask.BeepOnError = True
        Me.CodeEditor.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144227077)
        Me.CodeEditor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CodeEditor.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEditor.Properties.MaxLength = 10
        Me.CodeEditor.Size = New System.Drawing.Size(57, 20)
        Me.CodeEditor.TabIndex = 8
        '
        'CodeLabel
        '
        Me.CodeLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CodeLabel.Appearance.Options.UseFont = True
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(654, 27)
        Me.CodeLabel.Name = "labelControl2"
        Me.CodeLabel.Size = New System.Drawing.Size(46, 13)
        Me.CodeLabel.TabIndex = 7
        Me.CodeLabel.Text = "Del Giorno"
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NameLabel.Appearance.Options.UseFont = True
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(10, 24)
        Me.NameLabel.Name = "labelControl5"
        Me.NameLabel.Size = New System.Drawing.Size(42, 13)
        Me.NameLabel.TabIndex = 0
        Me.NameLabel.Text = "Tipologia"
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DescriptionLabel.Appearance.Options.UseFont = True
        Me.DescriptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DescriptionLabel.Location = New System.Drawing.Point(321, 27)
        Me.DescriptionLabel.Name = "labelControl4"
        Me.DescriptionLabel.Size = New System.Drawing.Size(66, 13)
        Me.DescriptionLabel.TabIndex = 2
        Me.DescriptionLabel.Text = "Cerca Cliente"
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(67, 24)
        Me.CategoryLookup.MenuManager = Me.ToolbarManager
        Me.CategoryLookup.Name = "searchEdit1"
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.DropDownRows = 10
        Me.CategoryLookup.Properties.NullText = String.Empty
        Me.CategoryLookup.Size = New System.Drawing.Size(221, 20)
        Me.CategoryLookup.TabIndex = 1
        '
        'QuantityEditor
        '
        Me.QuantityEditor.Location = New System.Drawing.Point(570, 25)
        Me.QuantityEditor.MenuManager = Me.ToolbarManager
        Me.QuantityEditor.Name = "labelControl3"
        Me.QuantityEditor.Properties.Mask.BeepOnError = True
        Me.QuantityEditor.Properties.Mask.EditMask = "dd/MM/yy"
        Me.QuantityEditor.Properties.MaxLength = 8
        Me.QuantityEditor.Size = New System.Drawing.Size(78, 20)
        Me.QuantityEditor.TabIndex = 6
        '
        'QuantityLabel
        '
        Me.QuantityLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.QuantityLabel.Appearance.Options.UseFont = True
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.QuantityLabel.Location = New System.Drawing.Point(536, 27)
        Me.QuantityLabel.Name = "labelControl6"
        Me.QuantityLabel.Size = New System.Drawing.Size(30, 13)
        Me.QuantityLabel.TabIndex = 5
        Me.QuantityLabel.Text = "Fino A"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailsGroup.Controls.Add(Me.GetCancelButton)
        Me.DetailsGroup.Controls.Add(Me.GetFilterEdit)
        Me.DetailsGroup.Controls.Add(Me.DateEditor)
        Me.DetailsGroup.Controls.Add(Me.CategoryLookup)
        Me.DetailsGroup.Controls.Add(Me.QuantityEditor)
        Me.DetailsGroup.Controls.Add(Me.CodeLabel)
        Me.DetailsGroup.Controls.Add(Me.QuantityLabel)
        Me.DetailsGroup.Controls.Add(Me.NameLabel)
        Me.DetailsGroup.Controls.Add(Me.DescriptionLabel)
        Me.DetailsGroup.Controls.Add(Me.CodeEditor)
        Me.DetailsGroup.Location = New System.Drawing.Point(4, 30)
        Me.DetailsGroup.Name = "gcInCroceHeader"
        Me.DetailsGroup.Size = New System.Drawing.Size(777, 50)
        Me.DetailsGroup.TabIndex = 0
        Me.DetailsGroup.TabStop = True
        Me.DetailsGroup.Text = CallerVerifier.GetString2(-1142122455)
        '
        'GetCancelButton
        '
        Me.GetCancelButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetCancelButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.GetCancelButton.Location = New System.Drawing.Point(288, 24)
        Me.GetCancelButton.Name = "..."
        Me.GetCancelButton.Size = New System.Drawing.Size(25, 20)
        Me.GetCancelButton.TabIndex = 17
        Me.GetCancelButton.TabStop = False
        Me.GetCancelButton.Text = "..."
        '
        'GetFilterEdit
        '
        Me.GetFilterEdit.Location = New System.Drawing.Point(480, 25)
        Me.GetFilterEdit.MenuManager = Me.ToolbarManager
        Me.GetFilterEdit.Name = "labelControl9"
        Me.GetFilterEdit.Properties.Mask.BeepOnError = True
        Me.GetFilterEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144287947)
        Me.GetFilterEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GetFilterEdit.Properties.MaxLength = 10
        Me.GetFilterEdit.Size = New System.Drawing.Size(41, 20)
        Me.GetFilterEdit.TabIndex = 4
        '
        'DateEditor
        '
        Me.DateEditor.EditValue = Nothing
        Me.DateEditor.Location = New System.Drawing.Point(389, 25)
        Me.DateEditor.MenuManager = Me.ToolbarManager
        Me.DateEditor.Name = "labelControl7"
        Me.DateEditor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEditor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditor.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditor.Properties.DisplayFormat.FormatString = "d"
        Me.DateEditor.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditor.Properties.EditFormat.FormatString = "d"
        Me.DateEditor.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEditor.Properties.Mask.EditMask = "d"
        Me.DateEditor.Properties.ShowWeekNumbers = True
        Me.DateEditor.Size = New System.Drawing.Size(85, 20)
        Me.DateEditor.TabIndex = 3
        '
        'FilterGroup
        '
        Me.FilterGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGroup.Controls.Add(Me.GetStatusLabel)
        Me.FilterGroup.Controls.Add(Me.TitleEdit)
        Me.FilterGroup.Controls.Add(Me.ProductLookup)
        Me.FilterGroup.Controls.Add(Me.NotesEditor)
        Me.FilterGroup.Controls.Add(Me.NotesLabel)
        Me.FilterGroup.Controls.Add(Me.StatusLabel)
        Me.FilterGroup.Controls.Add(Me.TotalEditor)
        Me.FilterGroup.Controls.Add(Me.DiscountEditor)
        Me.FilterGroup.Controls.Add(Me.DiscountLabel)
        Me.FilterGroup.Controls.Add(Me.TaxEditor)
        Me.FilterGroup.Controls.Add(Me.TaxLabel)
        Me.FilterGroup.Controls.Add(Me.PriceEditor)
        Me.FilterGroup.Controls.Add(Me.PriceLabel)
        Me.FilterGroup.Controls.Add(Me.ApplyButton)
        Me.FilterGroup.Controls.Add(Me.TitleLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(4, 86)
        Me.FilterGroup.Name = "gcOutCroceHeader"
        Me.FilterGroup.Size = New System.Drawing.Size(776, 81)
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.TabStop = True
        Me.FilterGroup.Text = "Dettaglio Distinta"
        '
        'GetStatusLabel
        '
        Me.GetStatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetStatusLabel.Location = New System.Drawing.Point(566, 53)
        Me.GetStatusLabel.Name = "labelControl8"
        Me.GetStatusLabel.Size = New System.Drawing.Size(52, 13)
        Me.GetStatusLabel.TabIndex = 103
        Me.GetStatusLabel.Text = "Ale Cliente:"
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(625, 50)
        Me.TitleEdit.MenuManager = Me.ToolbarManager
        Me.TitleEdit.Name = "labelControl15"
        Me.TitleEdit.Properties.ReadOnly = True
        Me.TitleEdit.Properties.ValidateOnEnterKey = True
        Me.TitleEdit.Size = New System.Drawing.Size(142, 20)
        Me.TitleEdit.TabIndex = 102
        Me.TitleEdit.TabStop = False
        '
        'ProductLookup
        '
        Me.ProductLookup.EditValue = String.Empty
        Me.ProductLookup.Location = New System.Drawing.Point(67, 50)
        Me.ProductLookup.MenuManager = Me.ToolbarManager
        Me.ProductLookup.Name = "GridLookUpEditOrd"
        Me.ProductLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductLookup.Properties.NullText = String.Empty
        Me.ProductLookup.Properties.PopupView = Me.ProductView
        Me.ProductLookup.Size = New System.Drawing.Size(248, 20)
        Me.ProductLookup.TabIndex = 1
        '
        'ProductView
        '
        Me.ProductView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ProductView.Name = "grdViewOrder"
        Me.ProductView.OptionsFind.AlwaysVisible = True
        Me.ProductView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ProductView.OptionsView.ShowGroupPanel = False
        '
        'NotesEditor
        '
        Me.NotesEditor.Location = New System.Drawing.Point(625, 24)
        Me.NotesEditor.MenuManager = Me.ToolbarManager
        Me.NotesEditor.Name = "labelControl14"
        Me.NotesEditor.Properties.Mask.BeepOnError = True
        Me.NotesEditor.Properties.ReadOnly = True
        Me.NotesEditor.Size = New System.Drawing.Size(142, 20)
        Me.NotesEditor.TabIndex = 90
        Me.NotesEditor.TabStop = False
        '
        'NotesLabel
        '
        Me.NotesLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NotesLabel.Location = New System.Drawing.Point(565, 27)
        Me.NotesLabel.Name = "labelControl17"
        Me.NotesLabel.Size = New System.Drawing.Size(53, 13)
        Me.NotesLabel.TabIndex = 91
        Me.NotesLabel.Text = "Ale Ordine :"
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(348, 53)
        Me.StatusLabel.Name = "labelControl13"
        Me.StatusLabel.Size = New System.Drawing.Size(50, 13)
        Me.StatusLabel.TabIndex = 89
        Me.StatusLabel.Text = "N°Docum:"
        '
        'TotalEditor
        '
        Me.TotalEditor.Location = New System.Drawing.Point(407, 50)
        Me.TotalEditor.MenuManager = Me.ToolbarManager
        Me.TotalEditor.Name = "labelControl19"
        Me.TotalEditor.Properties.ReadOnly = True
        Me.TotalEditor.Size = New System.Drawing.Size(142, 20)
        Me.TotalEditor.TabIndex = 71
        Me.TotalEditor.TabStop = False
        '
        'DiscountEditor
        '
        Me.DiscountEditor.Location = New System.Drawing.Point(407, 24)
        Me.DiscountEditor.MenuManager = Me.ToolbarManager
        Me.DiscountEditor.Name = "beditPriceNoVat"
        Me.DiscountEditor.Properties.Mask.BeepOnError = True
        Me.DiscountEditor.Properties.ReadOnly = True
        Me.DiscountEditor.Size = New System.Drawing.Size(142, 20)
        Me.DiscountEditor.TabIndex = 69
        Me.DiscountEditor.TabStop = False
        '
        'DiscountLabel
        '
        Me.DiscountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DiscountLabel.Location = New System.Drawing.Point(348, 27)
        Me.DiscountLabel.Name = "labelControl16"
        Me.DiscountLabel.Size = New System.Drawing.Size(29, 13)
        Me.DiscountLabel.TabIndex = 70
        Me.DiscountLabel.Text = "Netto"
        '
        'TaxEditor
        '
        Me.TaxEditor.Location = New System.Drawing.Point(244, 24)
        Me.TaxEditor.MenuManager = Me.ToolbarManager
        Me.TaxEditor.Name = "labelControl18"
        Me.TaxEditor.Properties.Mask.BeepOnError = True
        Me.TaxEditor.Properties.Mask.EditMask = "dd/MM/yy"
        Me.TaxEditor.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.TaxEditor.Properties.MaxLength = 10
        Me.TaxEditor.Properties.ReadOnly = True
        Me.TaxEditor.Size = New System.Drawing.Size(98, 20)
        Me.TaxEditor.TabIndex = 67
        Me.TaxEditor.TabStop = False
        '
        'TaxLabel
        '
        Me.TaxLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TaxLabel.Location = New System.Drawing.Point(193, 27)
        Me.TaxLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.TaxLabel.Size = New System.Drawing.Size(35, 13)
        Me.TaxLabel.TabIndex = 68
        Me.TaxLabel.Text = CallerVerifier.GetString2(-1144839036)
        '
        'PriceEditor
        '
        Me.PriceEditor.Location = New System.Drawing.Point(67, 24)
        Me.PriceEditor.MenuManager = Me.ToolbarManager
        Me.PriceEditor.Name = "bsPriceIva"
        Me.PriceEditor.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PriceEditor.Properties.MaxLength = 12
        Me.PriceEditor.Properties.ReadOnly = True
        Me.PriceEditor.Size = New System.Drawing.Size(105, 20)
        Me.PriceEditor.TabIndex = 65
        Me.PriceEditor.TabStop = False
        '
        'PriceLabel
        '
        Me.PriceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PriceLabel.Appearance.Options.UseFont = True
        Me.PriceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PriceLabel.Location = New System.Drawing.Point(10, 27)
        Me.PriceLabel.Name = "labelControl12"
        Me.PriceLabel.Size = New System.Drawing.Size(47, 13)
        Me.PriceLabel.TabIndex = 66
        Me.PriceLabel.Text = "Ord Cliente"
        '
        'GridHost
        '
        Me.GridHost.ContextMenuStrip = Me.RowMenu
        Me.GridHost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHost.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridHost.Location = New System.Drawing.Point(0, 0)
        Me.GridHost.MainView = Me.ItemsView
        Me.GridHost.Name = "grdLists"
        Me.GridHost.Size = New System.Drawing.Size(776, 187)
        Me.GridHost.TabIndex = 2
        Me.GridHost.UseEmbeddedNavigator = True
        Me.GridHost.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ItemsView})
        '
        'RowMenu
        '
        Me.RowMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditMenuItem, Me.DeleteMenuItem, Me.CopyMenuItem, Me.MenuSeparator, Me.ExtraMenuItem, Me.GetCaptionMenuItem, Me.GetFirstSeparator, Me.GetDeleteMenuItem, Me.GetEditMenuItem, Me.GetSecondSeparator, Me.GetCloseMenuItem, Me.GetRefreshMenuItem})
        Me.RowMenu.Name = "contextMenuStripAutoSave"
        Me.RowMenu.Size = New System.Drawing.Size(232, 220)
        '
        'EditMenuItem
        '
        Me.EditMenuItem.Image = ImageResources.GetBitmap303()
        Me.EditMenuItem.Name = "RefreshToolStripMenuItem"
        Me.EditMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.EditMenuItem.Text = "&Aggiorna"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "TrovaToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.DeleteMenuItem.Text = "Trova"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.LoadBitmap094()
        Me.CopyMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.CopyMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.CopyMenuItem.Text = "Elimina Riferimento"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "ToolStripMenuItem5"
        Me.MenuSeparator.Size = New System.Drawing.Size(228, 6)
        '
        'ExtraMenuItem
        '
        Me.ExtraMenuItem.Image = ImageResources.GetBitmap085()
        Me.ExtraMenuItem.Name = "FiltroOrdiniPerCliToolStripMenuItem"
        Me.ExtraMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ExtraMenuItem.Text = "Filtro Riferimenti Cliente"
        '
        'GetCaptionMenuItem
        '
        Me.GetCaptionMenuItem.Image = ImageResources.GetBitmap091()
        Me.GetCaptionMenuItem.Name = "VisualizzaTuttiToolStripMenuItem"
        Me.GetCaptionMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetCaptionMenuItem.Text = "Visualizza Tutti"
        '
        'GetFirstSeparator
        '
        Me.GetFirstSeparator.Name = "ToolStripMenuItem1"
        Me.GetFirstSeparator.Size = New System.Drawing.Size(228, 6)
        '
        'GetDeleteMenuItem
        '
        Me.GetDeleteMenuItem.Image = ImageResources.GetBitmap303()
        Me.GetDeleteMenuItem.Name = "StampaToolStripMenuItem"
        Me.GetDeleteMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetDeleteMenuItem.Text = CallerVerifier.GetString2(-1144839300)
        '
        'GetEditMenuItem
        '
        Me.GetEditMenuItem.Image = ImageResources.GetBitmap410()
        Me.GetEditMenuItem.Name = "EsportaXLSToolStripMenuItem"
        Me.GetEditMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetEditMenuItem.Text = "Esporta XLS"
        '
        'GetSecondSeparator
        '
        Me.GetSecondSeparator.Name = "ToolStripMenuItem2"
        Me.GetSecondSeparator.Size = New System.Drawing.Size(228, 6)
        '
        'GetCloseMenuItem
        '
        Me.GetCloseMenuItem.Image = ImageResources.GetBitmap410()
        Me.GetCloseMenuItem.Name = "CalcolaElementoSelezionatoToolStripMenuItem"
        Me.GetCloseMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetCloseMenuItem.Text = "Carica Excel Bancali"
        '
        'GetRefreshMenuItem
        '
        Me.GetRefreshMenuItem.Image = ImageResources.BitmapResource024()
        Me.GetRefreshMenuItem.Name = "CalcolaElementoToolStripMenuItem"
        Me.GetRefreshMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.GetRefreshMenuItem.Text = "Carica Excel Ulteriori Informazioni"
        '
        'ItemsView
        '
        Me.ItemsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ItemsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ItemsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ItemsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ItemsView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemsView.Appearance.Row.Options.UseFont = True
        Me.ItemsView.ColumnPanelRowHeight = 50
        Me.ItemsView.GridControl = Me.GridHost
        Me.ItemsView.Name = "grdViewLists"
        Me.ItemsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.ItemsView.OptionsMenu.EnableGroupRowMenu = True
        Me.ItemsView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.ItemsView.OptionsMenu.ShowFooterItem = True
        Me.ItemsView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.ItemsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ItemsView.OptionsSelection.MultiSelect = True
        Me.ItemsView.OptionsView.EnableAppearanceEvenRow = True
        Me.ItemsView.OptionsView.EnableAppearanceOddRow = True
        Me.ItemsView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.ItemsView.OptionsView.RowAutoHeight = True
        Me.ItemsView.OptionsView.ShowGroupPanel = False
        '
        'GetDetailsGroup
        '
        Me.GetDetailsGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetDetailsGroup.Controls.Add(Me.GetNotesMemo)
        Me.GetDetailsGroup.Location = New System.Drawing.Point(4, 366)
        Me.GetDetailsGroup.Name = "GroupControl1"
        Me.GetDetailsGroup.Size = New System.Drawing.Size(377, 102)
        Me.GetDetailsGroup.TabIndex = 3
        Me.GetDetailsGroup.TabStop = True
        Me.GetDetailsGroup.Text = CallerVerifier.GetString2(-1144230783)
        '
        'GetNotesMemo
        '
        Me.GetNotesMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetNotesMemo.Location = New System.Drawing.Point(2, 23)
        Me.GetNotesMemo.MenuManager = Me.ToolbarManager
        Me.GetNotesMemo.Name = "MemoEdit1"
        Me.GetNotesMemo.Size = New System.Drawing.Size(373, 77)
        Me.GetNotesMemo.TabIndex = 0
        '
        'GetFilterGroup
        '
        Me.GetFilterGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetFilterGroup.Controls.Add(Me.GetSearchEdit)
        Me.GetFilterGroup.Controls.Add(Me.GetMaskEdit)
        Me.GetFilterGroup.Controls.Add(Me.GetActionButton)
        Me.GetFilterGroup.Controls.Add(Me.GetInfoLabel)
        Me.GetFilterGroup.Controls.Add(Me.GetHintLabel)
        Me.GetFilterGroup.Controls.Add(Me.GetCodeEdit)
        Me.GetFilterGroup.Controls.Add(Me.GetTotalLabel)
        Me.GetFilterGroup.Location = New System.Drawing.Point(430, 366)
        Me.GetFilterGroup.Name = "GroupControlBarcode"
        Me.GetFilterGroup.Size = New System.Drawing.Size(351, 78)
        Me.GetFilterGroup.TabIndex = 116
        Me.GetFilterGroup.Text = "Inserimento Veloce"
        '
        'GetSearchEdit
        '
        Me.GetSearchEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetSearchEdit.EditValue = "<< non definito >>"
        Me.GetSearchEdit.Location = New System.Drawing.Point(14, 53)
        Me.GetSearchEdit.MenuManager = Me.ToolbarManager
        Me.GetSearchEdit.Name = "txtBarcodeSelezione"
        Me.GetSearchEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetSearchEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetSearchEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetSearchEdit.Properties.Appearance.Options.UseFont = True
        Me.GetSearchEdit.Properties.Appearance.Options.UseForeColor = True
        Me.GetSearchEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.GetSearchEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetSearchEdit.Properties.Mask.BeepOnError = True
        Me.GetSearchEdit.Properties.Mask.EditMask = "c"
        Me.GetSearchEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GetSearchEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetSearchEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.GetSearchEdit.Properties.ReadOnly = True
        Me.GetSearchEdit.Properties.ValidateOnEnterKey = True
        Me.GetSearchEdit.Size = New System.Drawing.Size(91, 20)
        Me.GetSearchEdit.TabIndex = 110
        Me.GetSearchEdit.TabStop = False
        '
        'GetMaskEdit
        '
        Me.GetMaskEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetMaskEdit.EditValue = "<< non definito >>"
        Me.GetMaskEdit.Location = New System.Drawing.Point(251, 53)
        Me.GetMaskEdit.MenuManager = Me.ToolbarManager
        Me.GetMaskEdit.Name = "TxtBarcodeRiferimentoSelezione"
        Me.GetMaskEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetMaskEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetMaskEdit.Properties.Appearance.Options.UseFont = True
        Me.GetMaskEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.GetMaskEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetMaskEdit.Properties.Mask.BeepOnError = True
        Me.GetMaskEdit.Properties.Mask.EditMask = "c"
        Me.GetMaskEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GetMaskEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetMaskEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.GetMaskEdit.Properties.ReadOnly = True
        Me.GetMaskEdit.Properties.ValidateOnEnterKey = True
        Me.GetMaskEdit.Size = New System.Drawing.Size(91, 20)
        Me.GetMaskEdit.TabIndex = 94
        Me.GetMaskEdit.TabStop = False
        '
        'GetActionButton
        '
        Me.GetActionButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetActionButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetActionButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.GetActionButton.Location = New System.Drawing.Point(111, 53)
        Me.GetActionButton.Name = "BtnInserisciBarcode"
        Me.GetActionButton.Size = New System.Drawing.Size(25, 20)
        Me.GetActionButton.TabIndex = 311
        Me.GetActionButton.TabStop = False
        Me.GetActionButton.Text = "..."
        Me.GetActionButton.ToolTip = "Cerca Articolo"
        '
        'GetInfoLabel
        '
        Me.GetInfoLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetInfoLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetInfoLabel.Appearance.Options.UseForeColor = True
        Me.GetInfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetInfoLabel.Location = New System.Drawing.Point(163, 34)
        Me.GetInfoLabel.Name = "LabelControl3"
        Me.GetInfoLabel.Size = New System.Drawing.Size(65, 13)
        Me.GetInfoLabel.TabIndex = 112
        Me.GetInfoLabel.Text = "Pezzi/Bancale "
        '
        'GetHintLabel
        '
        Me.GetHintLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetHintLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetHintLabel.Appearance.Options.UseFont = True
        Me.GetHintLabel.Appearance.Options.UseTextOptions = True
        Me.GetHintLabel.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetHintLabel.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetHintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GetHintLabel.Location = New System.Drawing.Point(272, 31)
        Me.GetHintLabel.Name = "LabelControl2"
        Me.GetHintLabel.Size = New System.Drawing.Size(65, 17)
        Me.GetHintLabel.TabIndex = 95
        Me.GetHintLabel.Text = "Pezzi Mancanti"
        '
        'GetCodeEdit
        '
        Me.GetCodeEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetCodeEdit.EditValue = "<< non definito >>"
        Me.GetCodeEdit.Location = New System.Drawing.Point(142, 53)
        Me.GetCodeEdit.MenuManager = Me.ToolbarManager
        Me.GetCodeEdit.Name = "TextEdit1"
        Me.GetCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetCodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GetCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.GetCodeEdit.Properties.Appearance.Options.UseFont = True
        Me.GetCodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.GetCodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.GetCodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GetCodeEdit.Properties.Mask.BeepOnError = True
        Me.GetCodeEdit.Properties.Mask.EditMask = "c"
        Me.GetCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GetCodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.GetCodeEdit.Properties.NullText = CallerVerifier.GetString2(-1144099316)
        Me.GetCodeEdit.Properties.ReadOnly = True
        Me.GetCodeEdit.Properties.ValidateOnEnterKey = True
        Me.GetCodeEdit.Size = New System.Drawing.Size(91, 20)
        Me.GetCodeEdit.TabIndex = 111
        Me.GetCodeEdit.TabStop = False
        '
        'GetTotalLabel
        '
        Me.GetTotalLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetTotalLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.GetTotalLabel.Appearance.Options.UseForeColor = True
        Me.GetTotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.GetTotalLabel.Location = New System.Drawing.Point(18, 34)
        Me.GetTotalLabel.Name = CallerVerifier.GetString2(-1144249862)
        Me.GetTotalLabel.Size = New System.Drawing.Size(82, 13)
        Me.GetTotalLabel.TabIndex = 109
        Me.GetTotalLabel.Text = CallerVerifier.GetString2(-1144492649)
        '
        'GetGridSplit
        '
        Me.GetGridSplit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetGridSplit.Grid = Me.GridHost
        Me.GetGridSplit.Location = New System.Drawing.Point(4, 173)
        Me.GetGridSplit.Name = "grSplitContainer"
        Me.GetGridSplit.Panel1.Controls.Add(Me.GridHost)
        Me.GetGridSplit.Size = New System.Drawing.Size(776, 187)
        Me.GetGridSplit.TabIndex = 121
        '
        'RecordEditorForm25
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 497)
        Me.Controls.Add(Me.GetFilterGroup)
        Me.Controls.Add(Me.GetDetailsGroup)
        Me.Controls.Add(Me.GetGridSplit)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.NameEditor)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("Me.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142122084)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142122455)
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InactiveCheckEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActiveCheckEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.GetFilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditor.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEditor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridHost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowMenu.ResumeLayout(False)
        CType(Me.ItemsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetDetailsGroup.ResumeLayout(False)
        CType(Me.GetNotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetFilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetFilterGroup.ResumeLayout(False)
        Me.GetFilterGroup.PerformLayout()
        CType(Me.GetSearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetMaskEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridSplit.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGridSplit.Panel1.ResumeLayout(False)
        CType(Me.GetGridSplit.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetGridSplit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGridSplit.ResumeLayout(False)
        ' The controls the other pieces' code uses that no piece creates, in one scrolling panel.
        Dim layout As New System.Windows.Forms.FlowLayoutPanel() With {.Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 120, .AutoScroll = True}
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FocusedRowItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RecordInfoPanel = New DevExpress.XtraEditors.PanelControl()
        Me.Phone2Editor = New DevExpress.XtraEditors.TextEdit()
        Me.CountryEditor = New DevExpress.XtraEditors.TextEdit()
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.RecordInfoPanel, Me.Phone2Editor, Me.CountryEditor})
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RowCountItem, Me.FocusedRowItem})
        Me.MainBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.RowCountItem, Me.FocusedRowItem})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
