<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EntryEditForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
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
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditForm6))
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mainBar = New DevExpress.XtraBars.Bar()
        Me.firstItem = New DevExpress.XtraBars.BarButtonItem()
        Me.previousItem = New DevExpress.XtraBars.BarButtonItem()
        Me.rowCountStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.nextItem = New DevExpress.XtraBars.BarButtonItem()
        Me.lastItem = New DevExpress.XtraBars.BarButtonItem()
        Me.rowPositionStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.newItem = New DevExpress.XtraBars.BarButtonItem()
        Me.saveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.saveAsNewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.helpItem = New DevExpress.XtraBars.BarButtonItem()
        Me.closeItem = New DevExpress.XtraBars.BarButtonItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.viewDetailsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.topDock = New DevExpress.XtraBars.BarDockControl()
        Me.bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.leftDock = New DevExpress.XtraBars.BarDockControl()
        Me.rightDock = New DevExpress.XtraBars.BarDockControl()
        Me.sessionStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.amountCheckRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.activeCheckRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.dateStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.titleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.recordNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.numberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.openItem = New DevExpress.XtraBars.BarButtonItem()
        Me.mainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.mainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.lowerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.commentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.sidePanelGroup = New DevExpress.XtraEditors.GroupControl()
        Me.rowGroup = New DevExpress.XtraEditors.GroupControl()
        Me.typeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.subtypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ownerSearchLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ownerView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.typeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.rowNumberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ownerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.amountGroup = New DevExpress.XtraEditors.GroupControl()
        Me.amountEditPrimary = New DevExpress.XtraEditors.TextEdit()
        Me.currencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.amountEditSecondary = New DevExpress.XtraEditors.TextEdit()
        Me.secondaryCurrencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.detailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.accountLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.categoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.searchLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.searchLookupView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.categoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.accountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.recordDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.headerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.noteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.noteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.amountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.amountLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.amountCheckRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.activeCheckRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.recordNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainTabs.SuspendLayout()
        Me.mainTabPage.SuspendLayout()
        CType(Me.lowerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lowerGroup.SuspendLayout()
        CType(Me.commentMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sidePanelGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sidePanelGroup.SuspendLayout()
        CType(Me.rowGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rowGroup.SuspendLayout()
        CType(Me.typeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.subtypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ownerSearchLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ownerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.amountGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.amountGroup.SuspendLayout()
        CType(Me.amountEditPrimary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.amountEditSecondary.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.detailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.detailGroup.SuspendLayout()
        CType(Me.accountLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.categoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.searchLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.searchLookupView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.recordDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.recordDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.headerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.headerGroup.SuspendLayout()
        CType(Me.noteEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.amountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.AllowCustomization = False
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainBar, Me.statusBar})
        Me.barManager.DockControls.Add(Me.topDock)
        Me.barManager.DockControls.Add(Me.bottomDock)
        Me.barManager.DockControls.Add(Me.leftDock)
        Me.barManager.DockControls.Add(Me.rightDock)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.saveItem, Me.firstItem, Me.previousItem, Me.nextItem, Me.lastItem, Me.closeItem, Me.sessionStatic, Me.rowCountStatic, Me.rowPositionStatic, Me.newItem, Me.deleteItem, Me.helpItem, Me.viewDetailsItem, Me.saveAsNewItem})
        Me.barManager.MainMenu = Me.mainBar
        Me.barManager.MaxItemId = 21
        Me.barManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.amountCheckRepository, Me.activeCheckRepository})
        Me.barManager.StatusBar = Me.statusBar
        '
        'mainBar
        '
        Me.mainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.mainBar.DockCol = 0
        Me.mainBar.DockRow = 0
        Me.mainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.firstItem), New DevExpress.XtraBars.LinkPersistInfo(Me.previousItem), New DevExpress.XtraBars.LinkPersistInfo(Me.rowCountStatic), New DevExpress.XtraBars.LinkPersistInfo(Me.nextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.lastItem), New DevExpress.XtraBars.LinkPersistInfo(Me.rowPositionStatic), New DevExpress.XtraBars.LinkPersistInfo(Me.newItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.saveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.saveAsNewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.helpItem), New DevExpress.XtraBars.LinkPersistInfo(Me.closeItem)})
        Me.mainBar.OptionsBar.AllowQuickCustomization = False
        Me.mainBar.OptionsBar.DrawDragBorder = False
        Me.mainBar.OptionsBar.MultiLine = True
        Me.mainBar.OptionsBar.UseWholeRow = True
        Me.mainBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'firstItem
        '
        Me.firstItem.Caption = CallerVerifier.GetString2(-1144025287)
        Me.firstItem.Glyph = ImageResources.LoadBitmap089()
        Me.firstItem.Id = 1
        Me.firstItem.Name = CallerVerifier.GetString2(-1144025336)
        '
        'previousItem
        '
        Me.previousItem.Caption = CallerVerifier.GetString2(-1144025328)
        Me.previousItem.Glyph = ImageResources.LoadBitmap092()
        Me.previousItem.Id = 2
        Me.previousItem.Name = CallerVerifier.GetString2(-1144024845)
        '
        'rowCountStatic
        '
        Me.rowCountStatic.Caption = CallerVerifier.GetString2(-1144099316)
        Me.rowCountStatic.Id = 10
        Me.rowCountStatic.Name = CallerVerifier.GetString2(-1144024872)
        Me.rowCountStatic.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'nextItem
        '
        Me.nextItem.Caption = CallerVerifier.GetString2(-1144024920)
        Me.nextItem.Glyph = ImageResources.LoadBitmap091()
        Me.nextItem.Id = 3
        Me.nextItem.Name = CallerVerifier.GetString2(-1144024909)
        '
        'lastItem
        '
        Me.lastItem.Caption = CallerVerifier.GetString2(-1144024956)
        Me.lastItem.Glyph = ImageResources.LoadBitmap090()
        Me.lastItem.Id = 4
        Me.lastItem.Name = CallerVerifier.GetString2(-1144024989)
        '
        'rowPositionStatic
        '
        Me.rowPositionStatic.Caption = CallerVerifier.GetString2(-1144024972)
        Me.rowPositionStatic.Id = 11
        Me.rowPositionStatic.Name = CallerVerifier.GetString2(-1144024993)
        Me.rowPositionStatic.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'newItem
        '
        Me.newItem.Caption = CallerVerifier.GetString2(-1144025053)
        Me.newItem.Glyph = ImageResources.GetBitmap303()
        Me.newItem.Id = 12
        Me.newItem.Name = CallerVerifier.GetString2(-1144025074)
        Me.newItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.newItem.SuperTip = SuperToolTip1
        '
        'saveItem
        '
        Me.saveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.saveItem.Glyph = ImageResources.LoadBitmap094()
        Me.saveItem.Id = 0
        Me.saveItem.Name = CallerVerifier.GetString2(-1144024590)
        Me.saveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.saveItem.ShortcutKeyDisplayString = CallerVerifier.GetString2(-1144024627)
        ToolTipTitleItem2.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.saveItem.SuperTip = SuperToolTip2
        '
        'saveAsNewItem
        '
        Me.saveAsNewItem.Caption = CallerVerifier.GetString2(-1144024636)
        Me.saveAsNewItem.Glyph = ImageResources.BitmapResource011()
        Me.saveAsNewItem.Id = 18
        Me.saveAsNewItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.saveAsNewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144024636)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1142579014)
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1142578811)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.saveAsNewItem.SuperTip = SuperToolTip3
        '
        'deleteItem
        '
        Me.deleteItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.deleteItem.Glyph = ImageResources.BitmapResource008()
        Me.deleteItem.Id = 13
        Me.deleteItem.Name = CallerVerifier.GetString2(-1144024490)
        Me.deleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144024499)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.deleteItem.SuperTip = SuperToolTip4
        '
        'helpItem
        '
        Me.helpItem.Caption = CallerVerifier.GetString2(-1144024516)
        Me.helpItem.Glyph = ImageResources.GetBitmap093()
        Me.helpItem.Id = 14
        Me.helpItem.Name = CallerVerifier.GetString2(-1144024575)
        Me.helpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'closeItem
        '
        Me.closeItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.closeItem.Caption = CallerVerifier.GetString2(-1144024114)
        Me.closeItem.Glyph = ImageResources.GetBitmap0142()
        Me.closeItem.Id = 5
        Me.closeItem.Name = CallerVerifier.GetString2(-1144024109)
        Me.closeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'statusBar
        '
        Me.statusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusBar.DockCol = 0
        Me.statusBar.DockRow = 0
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.viewDetailsItem)})
        Me.statusBar.OptionsBar.AllowQuickCustomization = False
        Me.statusBar.OptionsBar.DrawDragBorder = False
        Me.statusBar.OptionsBar.UseWholeRow = True
        Me.statusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'viewDetailsItem
        '
        Me.viewDetailsItem.Caption = CallerVerifier.GetString2(-1144023181)
        Me.viewDetailsItem.Glyph = ImageResources.LoadBitmap102()
        Me.viewDetailsItem.Id = 16
        Me.viewDetailsItem.Name = CallerVerifier.GetString2(-1144023204)
        Me.viewDetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'topDock
        '
        Me.topDock.CausesValidation = False
        Me.topDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.topDock.Location = New System.Drawing.Point(0, 0)
        Me.topDock.Size = New System.Drawing.Size(831, 24)
        '
        'bottomDock
        '
        Me.bottomDock.CausesValidation = False
        Me.bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomDock.Location = New System.Drawing.Point(0, 544)
        Me.bottomDock.Size = New System.Drawing.Size(831, 27)
        '
        'leftDock
        '
        Me.leftDock.CausesValidation = False
        Me.leftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.leftDock.Location = New System.Drawing.Point(0, 24)
        Me.leftDock.Size = New System.Drawing.Size(0, 520)
        '
        'rightDock
        '
        Me.rightDock.CausesValidation = False
        Me.rightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.rightDock.Location = New System.Drawing.Point(831, 24)
        Me.rightDock.Size = New System.Drawing.Size(0, 520)
        '
        'sessionStatic
        '
        Me.sessionStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.sessionStatic.Glyph = ImageResources.GetBitmap49()
        Me.sessionStatic.Id = 9
        Me.sessionStatic.Name = CallerVerifier.GetString2(-1144021480)
        Me.sessionStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.sessionStatic.SuperTip = SuperToolTip5
        Me.sessionStatic.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'amountCheckRepository
        '
        Me.amountCheckRepository.AutoHeight = False
        Me.amountCheckRepository.Name = CallerVerifier.GetString2(-1144021229)
        '
        'activeCheckRepository
        '
        Me.activeCheckRepository.AutoHeight = False
        Me.activeCheckRepository.Name = CallerVerifier.GetString2(-1144233732)
        '
        'dateStatic
        '
        Me.dateStatic.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.dateStatic.Caption = CallerVerifier.GetString2(-1144099316)
        Me.dateStatic.Id = 10
        Me.dateStatic.Name = CallerVerifier.GetString2(-1144233763)
        Me.dateStatic.TextAlignment = System.Drawing.StringAlignment.Center
        Me.dateStatic.Width = 50
        '
        'titleLabel
        '
        Me.titleLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.titleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.titleLabel.Location = New System.Drawing.Point(13, 17)
        Me.titleLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.titleLabel.Size = New System.Drawing.Size(51, 13)
        Me.titleLabel.TabIndex = 0
        Me.titleLabel.Text = CallerVerifier.GetString2(-1142578534)
        '
        'recordNumberEdit
        '
        Me.recordNumberEdit.Location = New System.Drawing.Point(279, 10)
        Me.recordNumberEdit.MenuManager = Me.barManager
        Me.recordNumberEdit.Name = CallerVerifier.GetString2(-1144101327)
        Me.recordNumberEdit.Properties.ReadOnly = True
        Me.recordNumberEdit.Size = New System.Drawing.Size(58, 20)
        Me.recordNumberEdit.TabIndex = 22
        Me.recordNumberEdit.TabStop = False
        Me.recordNumberEdit.Visible = False
        '
        'numberLabel
        '
        Me.numberLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.numberLabel.Location = New System.Drawing.Point(11, 88)
        Me.numberLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.numberLabel.Size = New System.Drawing.Size(51, 13)
        Me.numberLabel.TabIndex = 4
        Me.numberLabel.Text = CallerVerifier.GetString2(-1142578591)
        '
        'openItem
        '
        Me.openItem.Caption = CallerVerifier.GetString2(-1144223961)
        Me.openItem.Glyph = ImageResources.BitmapResource084()
        Me.openItem.Id = 16
        Me.openItem.Name = CallerVerifier.GetString2(-1144223972)
        Me.openItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'mainTabs
        '
        Me.mainTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainTabs.Location = New System.Drawing.Point(0, 24)
        Me.mainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.mainTabs.SelectedTabPage = Me.mainTabPage
        Me.mainTabs.Size = New System.Drawing.Size(831, 520)
        Me.mainTabs.TabIndex = 79
        Me.mainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.mainTabPage})
        '
        'mainTabPage
        '
        Me.mainTabPage.Controls.Add(Me.lowerGroup)
        Me.mainTabPage.Controls.Add(Me.sidePanelGroup)
        Me.mainTabPage.Controls.Add(Me.detailGroup)
        Me.mainTabPage.Controls.Add(Me.recordDateEdit)
        Me.mainTabPage.Controls.Add(Me.headerGroup)
        Me.mainTabPage.Controls.Add(Me.titleLabel)
        Me.mainTabPage.Controls.Add(Me.recordNumberEdit)
        Me.mainTabPage.Name = CallerVerifier.GetString2(-1144232168)
        Me.mainTabPage.Size = New System.Drawing.Size(825, 492)
        Me.mainTabPage.Text = CallerVerifier.GetString2(-1144231699)
        '
        'lowerGroup
        '
        Me.lowerGroup.Controls.Add(Me.commentMemo)
        Me.lowerGroup.Location = New System.Drawing.Point(413, 44)
        Me.lowerGroup.Name = CallerVerifier.GetString2(-1144223354)
        Me.lowerGroup.Size = New System.Drawing.Size(405, 201)
        Me.lowerGroup.TabIndex = 6
        Me.lowerGroup.TabStop = True
        Me.lowerGroup.Text = CallerVerifier.GetString2(-1144211503)
        '
        'commentMemo
        '
        Me.commentMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.commentMemo.Location = New System.Drawing.Point(2, 21)
        Me.commentMemo.MenuManager = Me.barManager
        Me.commentMemo.Name = CallerVerifier.GetString2(-1144123118)
        Me.commentMemo.Size = New System.Drawing.Size(401, 178)
        Me.commentMemo.TabIndex = 95
        '
        'sidePanelGroup
        '
        Me.sidePanelGroup.Controls.Add(Me.rowGroup)
        Me.sidePanelGroup.Controls.Add(Me.amountGroup)
        Me.sidePanelGroup.Location = New System.Drawing.Point(11, 251)
        Me.sidePanelGroup.Name = CallerVerifier.GetString2(-1144249046)
        Me.sidePanelGroup.Size = New System.Drawing.Size(397, 238)
        Me.sidePanelGroup.TabIndex = 4
        Me.sidePanelGroup.TabStop = True
        Me.sidePanelGroup.Text = CallerVerifier.GetString2(-1142578610)
        '
        'rowGroup
        '
        Me.rowGroup.Controls.Add(Me.typeLookup)
        Me.rowGroup.Controls.Add(Me.subtypeLookup)
        Me.rowGroup.Controls.Add(Me.ownerSearchLookup)
        Me.rowGroup.Controls.Add(Me.typeLabel)
        Me.rowGroup.Controls.Add(Me.rowNumberLabel)
        Me.rowGroup.Controls.Add(Me.ownerLabel)
        Me.rowGroup.Location = New System.Drawing.Point(5, 24)
        Me.rowGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.rowGroup.Size = New System.Drawing.Size(381, 122)
        Me.rowGroup.TabIndex = 0
        Me.rowGroup.TabStop = True
        Me.rowGroup.Text = CallerVerifier.GetString2(-1142578635)
        '
        'typeLookup
        '
        Me.typeLookup.Location = New System.Drawing.Point(92, 33)
        Me.typeLookup.MenuManager = Me.barManager
        Me.typeLookup.Name = CallerVerifier.GetString2(-1142578198)
        Me.typeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.typeLookup.Properties.DropDownRows = 10
        Me.typeLookup.Properties.NullText = ""
        Me.typeLookup.Size = New System.Drawing.Size(268, 20)
        Me.typeLookup.TabIndex = 1
        '
        'subtypeLookup
        '
        Me.subtypeLookup.Location = New System.Drawing.Point(92, 59)
        Me.subtypeLookup.MenuManager = Me.barManager
        Me.subtypeLookup.Name = CallerVerifier.GetString2(-1142578204)
        Me.subtypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.subtypeLookup.Properties.DropDownRows = 10
        Me.subtypeLookup.Properties.NullText = ""
        Me.subtypeLookup.Size = New System.Drawing.Size(268, 20)
        Me.subtypeLookup.TabIndex = 3
        '
        'ownerSearchLookup
        '
        Me.ownerSearchLookup.Location = New System.Drawing.Point(92, 85)
        Me.ownerSearchLookup.MenuManager = Me.barManager
        Me.ownerSearchLookup.Name = CallerVerifier.GetString2(-1142578186)
        Me.ownerSearchLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ownerSearchLookup.Properties.NullText = ""
        Me.ownerSearchLookup.Properties.View = Me.ownerView
        Me.ownerSearchLookup.Size = New System.Drawing.Size(268, 20)
        Me.ownerSearchLookup.TabIndex = 5
        '
        'ownerView
        '
        Me.ownerView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.ownerView.Name = CallerVerifier.GetString2(-1144002133)
        Me.ownerView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ownerView.OptionsView.ShowGroupPanel = False
        '
        'typeLabel
        '
        Me.typeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.typeLabel.Location = New System.Drawing.Point(11, 62)
        Me.typeLabel.Name = CallerVerifier.GetString2(-1144058742)
        Me.typeLabel.Size = New System.Drawing.Size(51, 13)
        Me.typeLabel.TabIndex = 2
        Me.typeLabel.Text = CallerVerifier.GetString2(-1142578240)
        '
        'rowNumberLabel
        '
        Me.rowNumberLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.rowNumberLabel.Location = New System.Drawing.Point(11, 88)
        Me.rowNumberLabel.Name = CallerVerifier.GetString2(-1144058969)
        Me.rowNumberLabel.Size = New System.Drawing.Size(51, 13)
        Me.rowNumberLabel.TabIndex = 4
        Me.rowNumberLabel.Text = CallerVerifier.GetString2(-1142578591)
        '
        'ownerLabel
        '
        Me.ownerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ownerLabel.Location = New System.Drawing.Point(11, 36)
        Me.ownerLabel.Name = CallerVerifier.GetString2(-1144054149)
        Me.ownerLabel.Size = New System.Drawing.Size(51, 13)
        Me.ownerLabel.TabIndex = 0
        Me.ownerLabel.Text = CallerVerifier.GetString2(-1142578259)
        '
        'amountGroup
        '
        Me.amountGroup.Controls.Add(Me.amountEditPrimary)
        Me.amountGroup.Controls.Add(Me.currencyLabel)
        Me.amountGroup.Controls.Add(Me.amountEditSecondary)
        Me.amountGroup.Controls.Add(Me.secondaryCurrencyLabel)
        Me.amountGroup.Location = New System.Drawing.Point(92, 154)
        Me.amountGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.amountGroup.Size = New System.Drawing.Size(190, 73)
        Me.amountGroup.TabIndex = 5
        Me.amountGroup.TabStop = True
        Me.amountGroup.Text = CallerVerifier.GetString2(-1144286997)
        '
        'amountEditPrimary
        '
        Me.amountEditPrimary.Location = New System.Drawing.Point(92, 41)
        Me.amountEditPrimary.MenuManager = Me.barManager
        Me.amountEditPrimary.Name = CallerVerifier.GetString2(-1142578294)
        Me.amountEditPrimary.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.amountEditPrimary.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.amountEditPrimary.Properties.Appearance.Options.UseFont = True
        Me.amountEditPrimary.Properties.Appearance.Options.UseForeColor = True
        Me.amountEditPrimary.Properties.Appearance.Options.UseTextOptions = True
        Me.amountEditPrimary.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.amountEditPrimary.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.amountEditPrimary.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.amountEditPrimary.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.amountEditPrimary.Size = New System.Drawing.Size(77, 22)
        Me.amountEditPrimary.TabIndex = 6
        '
        'currencyLabel
        '
        Me.currencyLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.currencyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.currencyLabel.Location = New System.Drawing.Point(118, 22)
        Me.currencyLabel.Name = CallerVerifier.GetString2(-1144232473)
        Me.currencyLabel.Size = New System.Drawing.Size(31, 13)
        Me.currencyLabel.TabIndex = 36
        Me.currencyLabel.Text = CallerVerifier.GetString2(-1143534552)
        '
        'amountEditSecondary
        '
        Me.amountEditSecondary.Location = New System.Drawing.Point(9, 41)
        Me.amountEditSecondary.MenuManager = Me.barManager
        Me.amountEditSecondary.Name = CallerVerifier.GetString2(-1142578299)
        Me.amountEditSecondary.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.amountEditSecondary.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.amountEditSecondary.Properties.Appearance.Options.UseFont = True
        Me.amountEditSecondary.Properties.Appearance.Options.UseForeColor = True
        Me.amountEditSecondary.Properties.Appearance.Options.UseTextOptions = True
        Me.amountEditSecondary.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.amountEditSecondary.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.amountEditSecondary.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.amountEditSecondary.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.amountEditSecondary.Size = New System.Drawing.Size(77, 22)
        Me.amountEditSecondary.TabIndex = 5
        '
        'secondaryCurrencyLabel
        '
        Me.secondaryCurrencyLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.secondaryCurrencyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.secondaryCurrencyLabel.Location = New System.Drawing.Point(34, 22)
        Me.secondaryCurrencyLabel.Name = CallerVerifier.GetString2(-1144226722)
        Me.secondaryCurrencyLabel.Size = New System.Drawing.Size(32, 13)
        Me.secondaryCurrencyLabel.TabIndex = 34
        Me.secondaryCurrencyLabel.Text = CallerVerifier.GetString2(-1143534515)
        '
        'detailGroup
        '
        Me.detailGroup.Controls.Add(Me.accountLookup)
        Me.detailGroup.Controls.Add(Me.categoryLookup)
        Me.detailGroup.Controls.Add(Me.searchLookup)
        Me.detailGroup.Controls.Add(Me.categoryLabel)
        Me.detailGroup.Controls.Add(Me.numberLabel)
        Me.detailGroup.Controls.Add(Me.accountLabel)
        Me.detailGroup.Location = New System.Drawing.Point(11, 44)
        Me.detailGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.detailGroup.Size = New System.Drawing.Size(396, 122)
        Me.detailGroup.TabIndex = 2
        Me.detailGroup.TabStop = True
        Me.detailGroup.Text = CallerVerifier.GetString2(-1142578635)
        '
        'accountLookup
        '
        Me.accountLookup.Location = New System.Drawing.Point(92, 33)
        Me.accountLookup.MenuManager = Me.barManager
        Me.accountLookup.Name = CallerVerifier.GetString2(-1143534643)
        Me.accountLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.accountLookup.Properties.DropDownRows = 10
        Me.accountLookup.Properties.NullText = ""
        Me.accountLookup.Size = New System.Drawing.Size(268, 20)
        Me.accountLookup.TabIndex = 1
        '
        'categoryLookup
        '
        Me.categoryLookup.Location = New System.Drawing.Point(92, 59)
        Me.categoryLookup.MenuManager = Me.barManager
        Me.categoryLookup.Name = CallerVerifier.GetString2(-1143534490)
        Me.categoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.categoryLookup.Properties.DropDownRows = 10
        Me.categoryLookup.Properties.NullText = ""
        Me.categoryLookup.Size = New System.Drawing.Size(268, 20)
        Me.categoryLookup.TabIndex = 3
        '
        'searchLookup
        '
        Me.searchLookup.Location = New System.Drawing.Point(92, 85)
        Me.searchLookup.MenuManager = Me.barManager
        Me.searchLookup.Name = CallerVerifier.GetString2(-1144858188)
        Me.searchLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.searchLookup.Properties.NullText = ""
        Me.searchLookup.Properties.View = Me.searchLookupView
        Me.searchLookup.Size = New System.Drawing.Size(268, 20)
        Me.searchLookup.TabIndex = 5
        '
        'searchLookupView
        '
        Me.searchLookupView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.searchLookupView.Name = CallerVerifier.GetString2(-1144057057)
        Me.searchLookupView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.searchLookupView.OptionsView.ShowGroupPanel = False
        '
        'categoryLabel
        '
        Me.categoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.categoryLabel.Location = New System.Drawing.Point(11, 62)
        Me.categoryLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.categoryLabel.Size = New System.Drawing.Size(51, 13)
        Me.categoryLabel.TabIndex = 2
        Me.categoryLabel.Text = CallerVerifier.GetString2(-1142578240)
        '
        'accountLabel
        '
        Me.accountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.accountLabel.Location = New System.Drawing.Point(11, 36)
        Me.accountLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.accountLabel.Size = New System.Drawing.Size(51, 13)
        Me.accountLabel.TabIndex = 0
        Me.accountLabel.Text = CallerVerifier.GetString2(-1142578259)
        '
        'recordDateEdit
        '
        Me.recordDateEdit.EditValue = Nothing
        Me.recordDateEdit.Location = New System.Drawing.Point(94, 14)
        Me.recordDateEdit.MenuManager = Me.barManager
        Me.recordDateEdit.Name = CallerVerifier.GetString2(-1144104745)
        Me.recordDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.recordDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.recordDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.recordDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.recordDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.recordDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.recordDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.recordDateEdit.Properties.ShowWeekNumbers = True
        Me.recordDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.recordDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.recordDateEdit.TabIndex = 1
        '
        'headerGroup
        '
        Me.headerGroup.Controls.Add(Me.noteEdit)
        Me.headerGroup.Controls.Add(Me.noteLabel)
        Me.headerGroup.Controls.Add(Me.amountEdit)
        Me.headerGroup.Controls.Add(Me.amountLabel)
        Me.headerGroup.Location = New System.Drawing.Point(103, 172)
        Me.headerGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.headerGroup.Size = New System.Drawing.Size(190, 73)
        Me.headerGroup.TabIndex = 3
        Me.headerGroup.TabStop = True
        Me.headerGroup.Text = CallerVerifier.GetString2(-1144286997)
        '
        'noteEdit
        '
        Me.noteEdit.Location = New System.Drawing.Point(92, 41)
        Me.noteEdit.MenuManager = Me.barManager
        Me.noteEdit.Name = CallerVerifier.GetString2(-1143534500)
        Me.noteEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.noteEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.noteEdit.Properties.Appearance.Options.UseFont = True
        Me.noteEdit.Properties.Appearance.Options.UseForeColor = True
        Me.noteEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.noteEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.noteEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.noteEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.noteEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.noteEdit.Size = New System.Drawing.Size(77, 22)
        Me.noteEdit.TabIndex = 3
        '
        'noteLabel
        '
        Me.noteLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.noteLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.noteLabel.Location = New System.Drawing.Point(118, 22)
        Me.noteLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.noteLabel.Size = New System.Drawing.Size(31, 13)
        Me.noteLabel.TabIndex = 2
        Me.noteLabel.Text = CallerVerifier.GetString2(-1143534552)
        '
        'amountEdit
        '
        Me.amountEdit.Location = New System.Drawing.Point(9, 41)
        Me.amountEdit.MenuManager = Me.barManager
        Me.amountEdit.Name = CallerVerifier.GetString2(-1143534479)
        Me.amountEdit.Properties.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.amountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.amountEdit.Properties.Appearance.Options.UseFont = True
        Me.amountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.amountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.amountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.amountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.amountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.amountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.amountEdit.Size = New System.Drawing.Size(77, 22)
        Me.amountEdit.TabIndex = 1
        '
        'amountLabel
        '
        Me.amountLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.amountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.amountLabel.Location = New System.Drawing.Point(34, 22)
        Me.amountLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.amountLabel.Size = New System.Drawing.Size(32, 13)
        Me.amountLabel.TabIndex = 0
        Me.amountLabel.Text = CallerVerifier.GetString2(-1143534515)
        '
        'EntryEditForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 571)
        Me.Controls.Add(Me.mainTabs)
        Me.Controls.Add(Me.leftDock)
        Me.Controls.Add(Me.rightDock)
        Me.Controls.Add(Me.bottomDock)
        Me.Controls.Add(Me.topDock)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = CallerVerifier.GetString2(-1142578288)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144500609)
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.amountCheckRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.activeCheckRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.recordNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainTabs.ResumeLayout(False)
        Me.mainTabPage.ResumeLayout(False)
        Me.mainTabPage.PerformLayout()
        CType(Me.lowerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lowerGroup.ResumeLayout(False)
        CType(Me.commentMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sidePanelGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sidePanelGroup.ResumeLayout(False)
        CType(Me.rowGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rowGroup.ResumeLayout(False)
        Me.rowGroup.PerformLayout()
        CType(Me.typeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.subtypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ownerSearchLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ownerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.amountGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.amountGroup.ResumeLayout(False)
        Me.amountGroup.PerformLayout()
        CType(Me.amountEditPrimary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.amountEditSecondary.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.detailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.detailGroup.ResumeLayout(False)
        Me.detailGroup.PerformLayout()
        CType(Me.accountLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.categoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.searchLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.searchLookupView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.recordDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.recordDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.headerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.headerGroup.ResumeLayout(False)
        Me.headerGroup.PerformLayout()
        CType(Me.noteEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.amountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents firstItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents previousItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents nextItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lastItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents saveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents closeItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents activeCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents sessionStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents amountCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents rowCountStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents rowPositionStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents dateStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents newItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents deleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents helpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents titleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents recordNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents numberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents viewDetailsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents openItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents mainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents mainTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents saveAsNewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents headerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents noteEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents noteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents amountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents amountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents searchLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents searchLookupView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents recordDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents accountLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents accountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents detailGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents categoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rowGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents typeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents subtypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ownerSearchLookup As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ownerView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents typeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rowNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ownerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents amountGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents amountEditPrimary As DevExpress.XtraEditors.TextEdit
    Friend WithEvents currencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents amountEditSecondary As DevExpress.XtraEditors.TextEdit
    Friend WithEvents secondaryCurrencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lowerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents commentMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents sidePanelGroup As DevExpress.XtraEditors.GroupControl
End Class
