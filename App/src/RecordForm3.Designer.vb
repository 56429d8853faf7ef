<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordForm3))
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mainMenuBar = New DevExpress.XtraBars.Bar()
        Me.firstButton = New DevExpress.XtraBars.BarButtonItem()
        Me.previousButton = New DevExpress.XtraBars.BarButtonItem()
        Me.rowStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.nextButton = New DevExpress.XtraBars.BarButtonItem()
        Me.lastButton = New DevExpress.XtraBars.BarButtonItem()
        Me.countStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.newButton = New DevExpress.XtraBars.BarButtonItem()
        Me.saveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.printButton = New DevExpress.XtraBars.BarButtonItem()
        Me.closeButton = New DevExpress.XtraBars.BarButtonItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.infoStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.repositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.repositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.spacerStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.dateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.idTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.relatedLabel = New DevExpress.XtraEditors.LabelControl()
        Me.extraButton = New DevExpress.XtraBars.BarButtonItem()
        Me.mainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.dataTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.serviceDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.serviceSelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.serviceSearchLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.serviceSearchView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.serviceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.productDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.productSearchLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.productSearchView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.productLabel = New DevExpress.XtraEditors.LabelControl()
        Me.productSelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.detailGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.detailGrid = New DevExpress.XtraGrid.GridControl()
        Me.detailContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.detailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.detailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.itemButton = New DevExpress.XtraEditors.SimpleButton()
        Me.groupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.relatedButton = New DevExpress.XtraEditors.SimpleButton()
        Me.workOrderButton = New DevExpress.XtraEditors.SimpleButton()
        Me.categoryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.referenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.referenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.itemLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.groupLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.relatedLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.groupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.itemLabel = New DevExpress.XtraEditors.LabelControl()
        Me.categoryLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.workOrderLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.quantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.numberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.workOrderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.numberTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.quantityTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.categoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.notesGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.notesMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.dateEdit = New DevExpress.XtraEditors.DateEdit()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.idTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mainTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainTabControl.SuspendLayout()
        Me.dataTabPage.SuspendLayout()
        CType(Me.serviceSearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.serviceSearchView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.productSearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.productSearchView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.detailGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.detailGroupControl.SuspendLayout()
        CType(Me.detailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.detailContextMenu.SuspendLayout()
        CType(Me.detailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.referenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itemLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.relatedLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.categoryLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.workOrderLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numberTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.quantityTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.notesGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.notesGroupControl.SuspendLayout()
        CType(Me.notesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.AllowCustomization = False
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainMenuBar, Me.statusBar})
        Me.barManager.DockControls.Add(Me.barDockControlTop)
        Me.barManager.DockControls.Add(Me.barDockControlBottom)
        Me.barManager.DockControls.Add(Me.barDockControlLeft)
        Me.barManager.DockControls.Add(Me.barDockControlRight)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.saveButton, Me.firstButton, Me.previousButton, Me.nextButton, Me.lastButton, Me.closeButton, Me.infoStaticItem, Me.rowStaticItem, Me.countStaticItem, Me.newButton, Me.deleteButton, Me.printButton})
        Me.barManager.MainMenu = Me.mainMenuBar
        Me.barManager.MaxItemId = 21
        Me.barManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repositoryItemCheckEdit1, Me.repositoryItemCheckEdit2})
        Me.barManager.StatusBar = Me.statusBar
        '
        'mainMenuBar
        '
        Me.mainMenuBar.BarName = "Main menu"
        Me.mainMenuBar.DockCol = 0
        Me.mainMenuBar.DockRow = 0
        Me.mainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.firstButton), New DevExpress.XtraBars.LinkPersistInfo(Me.previousButton), New DevExpress.XtraBars.LinkPersistInfo(Me.rowStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.nextButton), New DevExpress.XtraBars.LinkPersistInfo(Me.lastButton), New DevExpress.XtraBars.LinkPersistInfo(Me.countStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.newButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.saveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteButton), New DevExpress.XtraBars.LinkPersistInfo(Me.printButton), New DevExpress.XtraBars.LinkPersistInfo(Me.closeButton)})
        Me.mainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.mainMenuBar.OptionsBar.DrawDragBorder = False
        Me.mainMenuBar.OptionsBar.MultiLine = True
        Me.mainMenuBar.OptionsBar.UseWholeRow = True
        Me.mainMenuBar.Text = "Main menu"
        '
        'firstButton
        '
        Me.firstButton.Caption = CallerVerifier.GetString2(-1144025287)
        Me.firstButton.Glyph = ImageResources.LoadBitmap089()
        Me.firstButton.Id = 1
        Me.firstButton.Name = CallerVerifier.GetString2(-1144025336)
        '
        'previousButton
        '
        Me.previousButton.Caption = CallerVerifier.GetString2(-1144025328)
        Me.previousButton.Glyph = ImageResources.LoadBitmap092()
        Me.previousButton.Id = 2
        Me.previousButton.Name = CallerVerifier.GetString2(-1144024845)
        '
        'rowStaticItem
        '
        Me.rowStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.rowStaticItem.Id = 10
        Me.rowStaticItem.Name = CallerVerifier.GetString2(-1144024872)
        Me.rowStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'nextButton
        '
        Me.nextButton.Caption = CallerVerifier.GetString2(-1144024920)
        Me.nextButton.Glyph = ImageResources.LoadBitmap091()
        Me.nextButton.Id = 3
        Me.nextButton.Name = CallerVerifier.GetString2(-1144024909)
        '
        'lastButton
        '
        Me.lastButton.Caption = CallerVerifier.GetString2(-1144024956)
        Me.lastButton.Glyph = ImageResources.LoadBitmap090()
        Me.lastButton.Id = 4
        Me.lastButton.Name = CallerVerifier.GetString2(-1144024989)
        '
        'countStaticItem
        '
        Me.countStaticItem.Caption = CallerVerifier.GetString2(-1144024972)
        Me.countStaticItem.Id = 11
        Me.countStaticItem.Name = CallerVerifier.GetString2(-1144024993)
        Me.countStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'newButton
        '
        Me.newButton.Caption = CallerVerifier.GetString2(-1144025053)
        Me.newButton.Glyph = ImageResources.GetBitmap303()
        Me.newButton.Id = 12
        Me.newButton.Name = CallerVerifier.GetString2(-1144025074)
        Me.newButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem1.Text = CallerVerifier.GetString2(-1144025053)
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = CallerVerifier.GetString2(-1144025058)
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        Me.newButton.SuperTip = superToolTip1
        '
        'saveButton
        '
        Me.saveButton.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.saveButton.Glyph = ImageResources.LoadBitmap094()
        Me.saveButton.Id = 0
        Me.saveButton.Name = CallerVerifier.GetString2(-1144024590)
        Me.saveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.saveButton.ShortcutKeyDisplayString = CallerVerifier.GetString2(-1144024627)
        toolTipTitleItem2.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = CallerVerifier.GetString2(-1144024627)
        superToolTip2.Items.Add(toolTipTitleItem2)
        superToolTip2.Items.Add(toolTipItem2)
        Me.saveButton.SuperTip = superToolTip2
        '
        'deleteButton
        '
        Me.deleteButton.Caption = CallerVerifier.GetString2(-1144024499)
        Me.deleteButton.Glyph = ImageResources.BitmapResource008()
        Me.deleteButton.Id = 13
        Me.deleteButton.Name = CallerVerifier.GetString2(-1144024490)
        Me.deleteButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem3.Text = CallerVerifier.GetString2(-1144024499)
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = CallerVerifier.GetString2(-1144024539)
        superToolTip3.Items.Add(toolTipTitleItem3)
        superToolTip3.Items.Add(toolTipItem3)
        Me.deleteButton.SuperTip = superToolTip3
        '
        'printButton
        '
        Me.printButton.Caption = CallerVerifier.GetString2(-1144024516)
        Me.printButton.Glyph = ImageResources.GetBitmap093()
        Me.printButton.Id = 14
        Me.printButton.Name = CallerVerifier.GetString2(-1144024575)
        Me.printButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'closeButton
        '
        Me.closeButton.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.closeButton.Caption = CallerVerifier.GetString2(-1144024114)
        Me.closeButton.Glyph = ImageResources.GetBitmap0142()
        Me.closeButton.Id = 5
        Me.closeButton.Name = CallerVerifier.GetString2(-1144024109)
        Me.closeButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'statusBar
        '
        Me.statusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusBar.DockCol = 0
        Me.statusBar.DockRow = 0
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusBar.OptionsBar.AllowQuickCustomization = False
        Me.statusBar.OptionsBar.DrawDragBorder = False
        Me.statusBar.OptionsBar.UseWholeRow = True
        Me.statusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(831, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 548)
        Me.barDockControlBottom.Size = New System.Drawing.Size(831, 23)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 524)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(831, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 524)
        '
        'infoStaticItem
        '
        Me.infoStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.infoStaticItem.Glyph = ImageResources.GetBitmap49()
        Me.infoStaticItem.Id = 9
        Me.infoStaticItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.infoStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem4.Text = CallerVerifier.GetString2(-1144021012)
        toolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem4.Appearance.Options.UseImage = True
        toolTipItem4.Image = ImageResources.GetBitmap48()
        toolTipItem4.LeftIndent = 6
        toolTipTitleItem5.LeftIndent = 6
        toolTipTitleItem5.Text = CallerVerifier.GetString2(-1144021084)
        superToolTip4.Items.Add(toolTipTitleItem4)
        superToolTip4.Items.Add(toolTipItem4)
        superToolTip4.Items.Add(toolTipSeparatorItem1)
        superToolTip4.Items.Add(toolTipTitleItem5)
        Me.infoStaticItem.SuperTip = superToolTip4
        Me.infoStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'repositoryItemCheckEdit1
        '
        Me.repositoryItemCheckEdit1.AutoHeight = False
        Me.repositoryItemCheckEdit1.Name = CallerVerifier.GetString2(-1144021229)
        '
        'repositoryItemCheckEdit2
        '
        Me.repositoryItemCheckEdit2.AutoHeight = False
        Me.repositoryItemCheckEdit2.Name = CallerVerifier.GetString2(-1144233732)
        '
        'spacerStaticItem
        '
        Me.spacerStaticItem.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.spacerStaticItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.spacerStaticItem.Id = 10
        Me.spacerStaticItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.spacerStaticItem.TextAlignment = System.Drawing.StringAlignment.Center
        Me.spacerStaticItem.Width = 50
        '
        'dateLabel
        '
        Me.dateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.dateLabel.Location = New System.Drawing.Point(11, 147)
        Me.dateLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.dateLabel.Size = New System.Drawing.Size(88, 13)
        Me.dateLabel.TabIndex = 0
        Me.dateLabel.Text = CallerVerifier.GetString2(-1144223924)
        '
        'idTextEdit
        '
        Me.idTextEdit.Location = New System.Drawing.Point(75, 14)
        Me.idTextEdit.MenuManager = Me.barManager
        Me.idTextEdit.Name = "PRId"
        Me.idTextEdit.Properties.ReadOnly = True
        Me.idTextEdit.Size = New System.Drawing.Size(23, 20)
        Me.idTextEdit.TabIndex = 22
        Me.idTextEdit.TabStop = False
        Me.idTextEdit.Visible = False
        '
        'relatedLabel
        '
        Me.relatedLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.relatedLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.relatedLabel.Location = New System.Drawing.Point(11, 69)
        Me.relatedLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.relatedLabel.Size = New System.Drawing.Size(63, 13)
        Me.relatedLabel.TabIndex = 4
        Me.relatedLabel.Text = CallerVerifier.GetString2(-1144058722)
        '
        'extraButton
        '
        Me.extraButton.Caption = CallerVerifier.GetString2(-1144223961)
        Me.extraButton.Glyph = ImageResources.BitmapResource084()
        Me.extraButton.Id = 16
        Me.extraButton.Name = CallerVerifier.GetString2(-1144223972)
        Me.extraButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'mainTabControl
        '
        Me.mainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainTabControl.Location = New System.Drawing.Point(0, 24)
        Me.mainTabControl.Name = CallerVerifier.GetString2(-1144059658)
        Me.mainTabControl.SelectedTabPage = Me.dataTabPage
        Me.mainTabControl.Size = New System.Drawing.Size(831, 524)
        Me.mainTabControl.TabIndex = 79
        Me.mainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.dataTabPage})
        '
        'dataTabPage
        '
        Me.dataTabPage.Controls.Add(Me.serviceDetailButton)
        Me.dataTabPage.Controls.Add(Me.serviceSelectButton)
        Me.dataTabPage.Controls.Add(Me.serviceSearchLookUpEdit)
        Me.dataTabPage.Controls.Add(Me.serviceLabel)
        Me.dataTabPage.Controls.Add(Me.productDetailButton)
        Me.dataTabPage.Controls.Add(Me.productSearchLookUpEdit)
        Me.dataTabPage.Controls.Add(Me.productLabel)
        Me.dataTabPage.Controls.Add(Me.productSelectButton)
        Me.dataTabPage.Controls.Add(Me.detailGroupControl)
        Me.dataTabPage.Controls.Add(Me.itemButton)
        Me.dataTabPage.Controls.Add(Me.groupButton)
        Me.dataTabPage.Controls.Add(Me.relatedButton)
        Me.dataTabPage.Controls.Add(Me.workOrderButton)
        Me.dataTabPage.Controls.Add(Me.categoryButton)
        Me.dataTabPage.Controls.Add(Me.referenceLabel)
        Me.dataTabPage.Controls.Add(Me.referenceTextEdit)
        Me.dataTabPage.Controls.Add(Me.itemLookUpEdit)
        Me.dataTabPage.Controls.Add(Me.groupLookUpEdit)
        Me.dataTabPage.Controls.Add(Me.relatedLookUpEdit)
        Me.dataTabPage.Controls.Add(Me.groupLabel)
        Me.dataTabPage.Controls.Add(Me.itemLabel)
        Me.dataTabPage.Controls.Add(Me.categoryLookUpEdit)
        Me.dataTabPage.Controls.Add(Me.workOrderLookUpEdit)
        Me.dataTabPage.Controls.Add(Me.quantityLabel)
        Me.dataTabPage.Controls.Add(Me.numberLabel)
        Me.dataTabPage.Controls.Add(Me.workOrderLabel)
        Me.dataTabPage.Controls.Add(Me.numberTextEdit)
        Me.dataTabPage.Controls.Add(Me.relatedLabel)
        Me.dataTabPage.Controls.Add(Me.quantityTextEdit)
        Me.dataTabPage.Controls.Add(Me.categoryLabel)
        Me.dataTabPage.Controls.Add(Me.notesGroupControl)
        Me.dataTabPage.Controls.Add(Me.dateEdit)
        Me.dataTabPage.Controls.Add(Me.dateLabel)
        Me.dataTabPage.Controls.Add(Me.idTextEdit)
        Me.dataTabPage.Name = CallerVerifier.GetString2(-1144232168)
        Me.dataTabPage.Size = New System.Drawing.Size(825, 496)
        Me.dataTabPage.Text = CallerVerifier.GetString2(-1144231699)
        '
        'serviceDetailButton
        '
        Me.serviceDetailButton.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144223493)), System.Drawing.Image)
        Me.serviceDetailButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.serviceDetailButton.Location = New System.Drawing.Point(794, 236)
        Me.serviceDetailButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.serviceDetailButton.Size = New System.Drawing.Size(25, 20)
        Me.serviceDetailButton.TabIndex = 330
        Me.serviceDetailButton.TabStop = False
        Me.serviceDetailButton.Text = CallerVerifier.GetString2(-1144216240)
        '
        'serviceSelectButton
        '
        Me.serviceSelectButton.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144216368)), System.Drawing.Image)
        Me.serviceSelectButton.Location = New System.Drawing.Point(766, 236)
        Me.serviceSelectButton.Name = CallerVerifier.GetString2(-1144216437)
        Me.serviceSelectButton.Size = New System.Drawing.Size(26, 20)
        Me.serviceSelectButton.TabIndex = 329
        Me.serviceSelectButton.TabStop = False
        Me.serviceSelectButton.ToolTip = CallerVerifier.GetString2(-1144216428)
        '
        'serviceSearchLookUpEdit
        '
        Me.serviceSearchLookUpEdit.EditValue = ""
        Me.serviceSearchLookUpEdit.Location = New System.Drawing.Point(517, 236)
        Me.serviceSearchLookUpEdit.Name = CallerVerifier.GetString2(-1144227774)
        Me.serviceSearchLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.serviceSearchLookUpEdit.Properties.NullText = ""
        Me.serviceSearchLookUpEdit.Properties.View = Me.serviceSearchView
        Me.serviceSearchLookUpEdit.Size = New System.Drawing.Size(248, 20)
        Me.serviceSearchLookUpEdit.TabIndex = 328
        '
        'serviceSearchView
        '
        Me.serviceSearchView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.serviceSearchView.Name = CallerVerifier.GetString2(-1144002117)
        Me.serviceSearchView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.serviceSearchView.OptionsView.ShowGroupPanel = False
        '
        'serviceLabel
        '
        Me.serviceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.serviceLabel.Location = New System.Drawing.Point(428, 236)
        Me.serviceLabel.Name = CallerVerifier.GetString2(-1144216582)
        Me.serviceLabel.Size = New System.Drawing.Size(64, 13)
        Me.serviceLabel.TabIndex = 327
        Me.serviceLabel.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144102471))
        '
        'productDetailButton
        '
        Me.productDetailButton.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144215880)), System.Drawing.Image)
        Me.productDetailButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.productDetailButton.Location = New System.Drawing.Point(794, 210)
        Me.productDetailButton.Name = CallerVerifier.GetString2(-1144215930)
        Me.productDetailButton.Size = New System.Drawing.Size(25, 20)
        Me.productDetailButton.TabIndex = 326
        Me.productDetailButton.TabStop = False
        Me.productDetailButton.Text = CallerVerifier.GetString2(-1144102403)
        Me.productDetailButton.ToolTip = CallerVerifier.GetString2(-1144215958)
        '
        'productSearchLookUpEdit
        '
        Me.productSearchLookUpEdit.EditValue = ""
        Me.productSearchLookUpEdit.Location = New System.Drawing.Point(517, 210)
        Me.productSearchLookUpEdit.Name = CallerVerifier.GetString2(-1144216835)
        Me.productSearchLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.productSearchLookUpEdit.Properties.NullText = ""
        Me.productSearchLookUpEdit.Properties.View = Me.productSearchView
        Me.productSearchLookUpEdit.Size = New System.Drawing.Size(248, 20)
        Me.productSearchLookUpEdit.TabIndex = 324
        '
        'productSearchView
        '
        Me.productSearchView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.productSearchView.Name = CallerVerifier.GetString2(-1144227753)
        Me.productSearchView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.productSearchView.OptionsView.ShowGroupPanel = False
        '
        'productLabel
        '
        Me.productLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.productLabel.Location = New System.Drawing.Point(428, 210)
        Me.productLabel.Name = CallerVerifier.GetString2(-1144216881)
        Me.productLabel.Size = New System.Drawing.Size(40, 13)
        Me.productLabel.TabIndex = 323
        Me.productLabel.Text = CallerVerifier.GetString2(-1144046671)
        '
        'productSelectButton
        '
        Me.productSelectButton.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144216638)), System.Drawing.Image)
        Me.productSelectButton.Location = New System.Drawing.Point(766, 210)
        Me.productSelectButton.Name = CallerVerifier.GetString2(-1144216670)
        Me.productSelectButton.Size = New System.Drawing.Size(26, 20)
        Me.productSelectButton.TabIndex = 325
        Me.productSelectButton.TabStop = False
        Me.productSelectButton.ToolTip = CallerVerifier.GetString2(-1144216696)
        '
        'detailGroupControl
        '
        Me.detailGroupControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.detailGroupControl.Controls.Add(Me.detailGrid)
        Me.detailGroupControl.Location = New System.Drawing.Point(0, 310)
        Me.detailGroupControl.Name = CallerVerifier.GetString2(-1144223551)
        Me.detailGroupControl.Size = New System.Drawing.Size(820, 183)
        Me.detailGroupControl.TabIndex = 286
        Me.detailGroupControl.Text = CallerVerifier.GetString2(-1144223531)
        '
        'detailGrid
        '
        Me.detailGrid.ContextMenuStrip = Me.detailContextMenu
        Me.detailGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.detailGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.detailGrid.Location = New System.Drawing.Point(2, 21)
        Me.detailGrid.MainView = Me.detailView
        Me.detailGrid.Name = CallerVerifier.GetString2(-1144223616)
        Me.detailGrid.Size = New System.Drawing.Size(816, 160)
        Me.detailGrid.TabIndex = 14
        Me.detailGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.detailView})
        '
        'detailContextMenu
        '
        Me.detailContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.detailMenuItem})
        Me.detailContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.detailContextMenu.Size = New System.Drawing.Size(197, 26)
        '
        'detailMenuItem
        '
        Me.detailMenuItem.Image = ImageResources.GetBitmap410()
        Me.detailMenuItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.detailMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.detailMenuItem.Text = CallerVerifier.GetString2(-1144102338)
        '
        'detailView
        '
        Me.detailView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.detailView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.detailView.Appearance.GroupRow.Options.UseFont = True
        Me.detailView.Appearance.GroupRow.Options.UseForeColor = True
        Me.detailView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.detailView.Appearance.HeaderPanel.Options.UseFont = True
        Me.detailView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.detailView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.detailView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.detailView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.detailView.Appearance.Row.Options.UseFont = True
        Me.detailView.ColumnPanelRowHeight = 40
        Me.detailView.GridControl = Me.detailGrid
        Me.detailView.Name = CallerVerifier.GetString2(-1144223597)
        Me.detailView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.detailView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.detailView.OptionsBehavior.Editable = False
        Me.detailView.OptionsNavigation.EnterMoveNextColumn = True
        Me.detailView.OptionsSelection.MultiSelect = True
        Me.detailView.OptionsView.ColumnAutoWidth = False
        Me.detailView.OptionsView.RowAutoHeight = True
        Me.detailView.OptionsView.ShowGroupPanel = False
        '
        'itemButton
        '
        Me.itemButton.Image = ImageResources.GetBitmap410()
        Me.itemButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.itemButton.Location = New System.Drawing.Point(372, 118)
        Me.itemButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.itemButton.Size = New System.Drawing.Size(25, 20)
        Me.itemButton.TabIndex = 38
        Me.itemButton.TabStop = False
        Me.itemButton.Text = CallerVerifier.GetString2(-1144060657)
        '
        'groupButton
        '
        Me.groupButton.Image = ImageResources.GetBitmap410()
        Me.groupButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.groupButton.Location = New System.Drawing.Point(372, 92)
        Me.groupButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.groupButton.Size = New System.Drawing.Size(25, 20)
        Me.groupButton.TabIndex = 37
        Me.groupButton.TabStop = False
        Me.groupButton.Text = CallerVerifier.GetString2(-1144060421)
        '
        'relatedButton
        '
        Me.relatedButton.Image = ImageResources.GetBitmap410()
        Me.relatedButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.relatedButton.Location = New System.Drawing.Point(372, 66)
        Me.relatedButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.relatedButton.Size = New System.Drawing.Size(25, 20)
        Me.relatedButton.TabIndex = 36
        Me.relatedButton.TabStop = False
        Me.relatedButton.Text = CallerVerifier.GetString2(-1144060566)
        '
        'workOrderButton
        '
        Me.workOrderButton.Image = ImageResources.GetBitmap410()
        Me.workOrderButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.workOrderButton.Location = New System.Drawing.Point(372, 40)
        Me.workOrderButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.workOrderButton.Size = New System.Drawing.Size(25, 20)
        Me.workOrderButton.TabIndex = 35
        Me.workOrderButton.TabStop = False
        Me.workOrderButton.Text = CallerVerifier.GetString2(-1144102569)
        '
        'categoryButton
        '
        Me.categoryButton.Image = ImageResources.GetBitmap410()
        Me.categoryButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.categoryButton.Location = New System.Drawing.Point(372, 14)
        Me.categoryButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.categoryButton.Size = New System.Drawing.Size(25, 20)
        Me.categoryButton.TabIndex = 34
        Me.categoryButton.TabStop = False
        Me.categoryButton.Text = CallerVerifier.GetString2(-1144102403)
        '
        'referenceLabel
        '
        Me.referenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.referenceLabel.Location = New System.Drawing.Point(11, 199)
        Me.referenceLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.referenceLabel.Size = New System.Drawing.Size(103, 13)
        Me.referenceLabel.TabIndex = 32
        Me.referenceLabel.Text = CallerVerifier.GetString2(-1144223635)
        '
        'referenceTextEdit
        '
        Me.referenceTextEdit.Location = New System.Drawing.Point(139, 196)
        Me.referenceTextEdit.MenuManager = Me.barManager
        Me.referenceTextEdit.Name = CallerVerifier.GetString2(-1144223656)
        Me.referenceTextEdit.Properties.MaxLength = 50
        Me.referenceTextEdit.Size = New System.Drawing.Size(233, 20)
        Me.referenceTextEdit.TabIndex = 33
        '
        'itemLookUpEdit
        '
        Me.itemLookUpEdit.Location = New System.Drawing.Point(139, 118)
        Me.itemLookUpEdit.MenuManager = Me.barManager
        Me.itemLookUpEdit.Name = CallerVerifier.GetString2(-1144223698)
        Me.itemLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.itemLookUpEdit.Properties.DropDownRows = 10
        Me.itemLookUpEdit.Properties.NullText = ""
        Me.itemLookUpEdit.Size = New System.Drawing.Size(233, 20)
        Me.itemLookUpEdit.TabIndex = 31
        '
        'groupLookUpEdit
        '
        Me.groupLookUpEdit.Location = New System.Drawing.Point(139, 92)
        Me.groupLookUpEdit.MenuManager = Me.barManager
        Me.groupLookUpEdit.Name = CallerVerifier.GetString2(-1144223682)
        Me.groupLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.groupLookUpEdit.Properties.DropDownRows = 10
        Me.groupLookUpEdit.Properties.NullText = ""
        Me.groupLookUpEdit.Size = New System.Drawing.Size(233, 20)
        Me.groupLookUpEdit.TabIndex = 30
        '
        'relatedLookUpEdit
        '
        Me.relatedLookUpEdit.Enabled = False
        Me.relatedLookUpEdit.Location = New System.Drawing.Point(139, 66)
        Me.relatedLookUpEdit.MenuManager = Me.barManager
        Me.relatedLookUpEdit.Name = CallerVerifier.GetString2(-1144223736)
        Me.relatedLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.relatedLookUpEdit.Properties.DropDownRows = 10
        Me.relatedLookUpEdit.Properties.NullText = ""
        Me.relatedLookUpEdit.Size = New System.Drawing.Size(233, 20)
        Me.relatedLookUpEdit.TabIndex = 29
        '
        'groupLabel
        '
        Me.groupLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.groupLabel.Location = New System.Drawing.Point(11, 95)
        Me.groupLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.groupLabel.Size = New System.Drawing.Size(39, 13)
        Me.groupLabel.TabIndex = 26
        Me.groupLabel.Text = CallerVerifier.GetString2(-1144223720)
        '
        'itemLabel
        '
        Me.itemLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.itemLabel.Location = New System.Drawing.Point(11, 121)
        Me.itemLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.itemLabel.Size = New System.Drawing.Size(70, 13)
        Me.itemLabel.TabIndex = 28
        Me.itemLabel.Text = CallerVerifier.GetString2(-1144031413)
        '
        'categoryLookUpEdit
        '
        Me.categoryLookUpEdit.Location = New System.Drawing.Point(139, 14)
        Me.categoryLookUpEdit.MenuManager = Me.barManager
        Me.categoryLookUpEdit.Name = CallerVerifier.GetString2(-1144246894)
        Me.categoryLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.categoryLookUpEdit.Properties.DropDownRows = 10
        Me.categoryLookUpEdit.Properties.NullText = ""
        Me.categoryLookUpEdit.Size = New System.Drawing.Size(233, 20)
        Me.categoryLookUpEdit.TabIndex = 1
        '
        'workOrderLookUpEdit
        '
        Me.workOrderLookUpEdit.Location = New System.Drawing.Point(139, 40)
        Me.workOrderLookUpEdit.MenuManager = Me.barManager
        Me.workOrderLookUpEdit.Name = CallerVerifier.GetString2(-1144223261)
        Me.workOrderLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.workOrderLookUpEdit.Properties.DropDownRows = 10
        Me.workOrderLookUpEdit.Properties.NullText = ""
        Me.workOrderLookUpEdit.Size = New System.Drawing.Size(233, 20)
        Me.workOrderLookUpEdit.TabIndex = 3
        '
        'quantityLabel
        '
        Me.quantityLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.quantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.quantityLabel.Location = New System.Drawing.Point(11, 227)
        Me.quantityLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.quantityLabel.Size = New System.Drawing.Size(29, 13)
        Me.quantityLabel.TabIndex = 25
        Me.quantityLabel.Text = CallerVerifier.GetString2(-1144026164)
        '
        'numberLabel
        '
        Me.numberLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.numberLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.numberLabel.Location = New System.Drawing.Point(11, 173)
        Me.numberLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.numberLabel.Size = New System.Drawing.Size(115, 13)
        Me.numberLabel.TabIndex = 23
        Me.numberLabel.Text = CallerVerifier.GetString2(-1144223245)
        '
        'workOrderLabel
        '
        Me.workOrderLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.workOrderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.workOrderLabel.Location = New System.Drawing.Point(11, 43)
        Me.workOrderLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.workOrderLabel.Size = New System.Drawing.Size(62, 13)
        Me.workOrderLabel.TabIndex = 2
        Me.workOrderLabel.Text = CallerVerifier.GetString2(-1144223320)
        '
        'numberTextEdit
        '
        Me.numberTextEdit.Location = New System.Drawing.Point(139, 170)
        Me.numberTextEdit.MenuManager = Me.barManager
        Me.numberTextEdit.Name = CallerVerifier.GetString2(-1144102876)
        Me.numberTextEdit.Properties.MaxLength = 50
        Me.numberTextEdit.Size = New System.Drawing.Size(233, 20)
        Me.numberTextEdit.TabIndex = 24
        '
        'quantityTextEdit
        '
        Me.quantityTextEdit.Location = New System.Drawing.Point(139, 222)
        Me.quantityTextEdit.MenuManager = Me.barManager
        Me.quantityTextEdit.Name = CallerVerifier.GetString2(-1144010669)
        Me.quantityTextEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.quantityTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.quantityTextEdit.Properties.Appearance.Options.UseFont = True
        Me.quantityTextEdit.Properties.Appearance.Options.UseForeColor = True
        Me.quantityTextEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.quantityTextEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.quantityTextEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.quantityTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.quantityTextEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.quantityTextEdit.Size = New System.Drawing.Size(77, 22)
        Me.quantityTextEdit.TabIndex = 1
        '
        'categoryLabel
        '
        Me.categoryLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.categoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.categoryLabel.Location = New System.Drawing.Point(11, 17)
        Me.categoryLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.categoryLabel.Size = New System.Drawing.Size(30, 13)
        Me.categoryLabel.TabIndex = 0
        Me.categoryLabel.Text = CallerVerifier.GetString2(-1144223305)
        '
        'notesGroupControl
        '
        Me.notesGroupControl.Controls.Add(Me.notesMemoEdit)
        Me.notesGroupControl.Location = New System.Drawing.Point(413, 3)
        Me.notesGroupControl.Name = CallerVerifier.GetString2(-1144223354)
        Me.notesGroupControl.Size = New System.Drawing.Size(405, 201)
        Me.notesGroupControl.TabIndex = 6
        Me.notesGroupControl.TabStop = True
        Me.notesGroupControl.Text = CallerVerifier.GetString2(-1144211503)
        '
        'notesMemoEdit
        '
        Me.notesMemoEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.notesMemoEdit.Location = New System.Drawing.Point(2, 21)
        Me.notesMemoEdit.MenuManager = Me.barManager
        Me.notesMemoEdit.Name = CallerVerifier.GetString2(-1144123118)
        Me.notesMemoEdit.Size = New System.Drawing.Size(401, 178)
        Me.notesMemoEdit.TabIndex = 95
        '
        'dateEdit
        '
        Me.dateEdit.EditValue = Nothing
        Me.dateEdit.Location = New System.Drawing.Point(139, 144)
        Me.dateEdit.MenuManager = Me.barManager
        Me.dateEdit.Name = CallerVerifier.GetString2(-1144223382)
        Me.dateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.dateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.dateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.dateEdit.Properties.ShowWeekNumbers = True
        Me.dateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateEdit.Size = New System.Drawing.Size(90, 20)
        Me.dateEdit.TabIndex = 1
        '
        'RecordForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 571)
        Me.Controls.Add(Me.mainTabControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1144223881)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144223410)
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.idTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mainTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainTabControl.ResumeLayout(False)
        Me.dataTabPage.ResumeLayout(False)
        Me.dataTabPage.PerformLayout()
        CType(Me.serviceSearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.serviceSearchView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.productSearchLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.productSearchView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.detailGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.detailGroupControl.ResumeLayout(False)
        CType(Me.detailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.detailContextMenu.ResumeLayout(False)
        CType(Me.detailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.referenceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itemLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.relatedLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.categoryLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.workOrderLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numberTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.quantityTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.notesGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.notesGroupControl.ResumeLayout(False)
        CType(Me.notesMemoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents firstButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents previousButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nextButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lastButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents saveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents closeButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents repositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents infoStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents repositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rowStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents countStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents spacerStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents newButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents deleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents printButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents dateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents idTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents relatedLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents extraButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mainTabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents dataTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents quantityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents categoryLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents workOrderLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents workOrderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents notesGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents notesMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents quantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents numberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents numberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents groupLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents itemLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents referenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents referenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itemLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents groupLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents relatedLookUpEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents itemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents groupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents relatedButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents workOrderButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents categoryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents detailGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents detailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents detailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents detailContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents detailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents productDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents productSearchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents productSearchView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents productLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents productSelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents serviceDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents serviceSelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents serviceSearchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents serviceSearchView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents serviceLabel As DevExpress.XtraEditors.LabelControl
End Class
