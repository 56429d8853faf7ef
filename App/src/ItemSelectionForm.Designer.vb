Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemSelectionForm
    Inherits XtraForm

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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemSelectionForm))
        Me.mainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.toolBar = New DevExpress.XtraBars.Bar()
        Me.expandCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.secondExpandCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.positiveOnlyCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.infoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.countInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.progressEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.progressRepository = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.menuBar = New DevExpress.XtraBars.Bar()
        Me.bottomStatusBar = New DevExpress.XtraBars.Bar()
        Me.confirmItem = New DevExpress.XtraBars.BarButtonItem()
        Me.saveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.closeItem = New DevExpress.XtraBars.BarButtonItem()
        Me.titleItem = New DevExpress.XtraBars.BarStaticItem()
        Me.selectedNameItem = New DevExpress.XtraBars.BarStaticItem()
        Me.primaryCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.amountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.selectedCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.remainingItem = New DevExpress.XtraBars.BarStaticItem()
        Me.reportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.topDock = New DevExpress.XtraBars.BarDockControl()
        Me.bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.leftDock = New DevExpress.XtraBars.BarDockControl()
        Me.rightDock = New DevExpress.XtraBars.BarDockControl()
        Me.selectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.clearAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.checkEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.checkEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.refreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.mainSplitContainer = New DevExpress.XtraEditors.SplitContainerControl()
        Me.leftGroup = New DevExpress.XtraEditors.GroupControl()
        Me.leftFlowPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.rightSplitContainer = New DevExpress.XtraEditors.SplitContainerControl()
        Me.topGroup = New DevExpress.XtraEditors.GroupControl()
        Me.topFlowPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.resultPanel = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.mainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progressRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkEditRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mainSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainSplitContainer.SuspendLayout()
        CType(Me.leftGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.leftGroup.SuspendLayout()
        CType(Me.rightSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rightSplitContainer.SuspendLayout()
        CType(Me.topGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.topGroup.SuspendLayout()
        Me.SuspendLayout()
        ' 
        ' mainBarManager
        ' 
        Me.mainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.toolBar, Me.menuBar, Me.bottomStatusBar})
        Me.mainBarManager.DockControls.Add(Me.topDock)
        Me.mainBarManager.DockControls.Add(Me.bottomDock)
        Me.mainBarManager.DockControls.Add(Me.leftDock)
        Me.mainBarManager.DockControls.Add(Me.rightDock)
        Me.mainBarManager.Form = Me
        Me.mainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.titleItem, Me.selectedNameItem, Me.primaryCountItem, Me.amountItem, Me.selectedCountItem, Me.remainingItem, Me.selectAllItem, Me.clearAllItem, Me.checkEditItem, Me.refreshItem, Me.expandCheckItem, Me.secondExpandCheckItem, Me.saveItem, Me.closeItem, Me.reportItem, Me.positiveOnlyCheckItem, Me.confirmItem, Me.infoItem, Me.countInfoItem, Me.progressEditItem})
        Me.mainBarManager.MainMenu = Me.menuBar
        Me.mainBarManager.MaxItemId = 25
        Me.mainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.checkEditRepository, Me.progressRepository})
        Me.mainBarManager.StatusBar = Me.bottomStatusBar
        ' 
        ' toolBar
        ' 
        Me.toolBar.BarName = "Custom 3"
        Me.toolBar.DockCol = 0
        Me.toolBar.DockRow = 1
        Me.toolBar.DockStyle = BarDockStyle.Top
        Me.toolBar.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(Me.expandCheckItem), New LinkPersistInfo(Me.secondExpandCheckItem), New LinkPersistInfo(Me.positiveOnlyCheckItem), New LinkPersistInfo(Me.infoItem, True), New LinkPersistInfo(Me.countInfoItem), New LinkPersistInfo(Me.progressEditItem)})
        Me.toolBar.Text = "Custom 3"
        ' 
        ' expandCheckItem
        ' 
        Me.expandCheckItem.AllowRightClickInMenu = False
        Me.expandCheckItem.Caption = "Mostra Tutti Articoli"
        Me.expandCheckItem.Glyph = ImageResources.LoadBitmap027()
        Me.expandCheckItem.Id = 10
        Me.expandCheckItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.expandCheckItem.ItemAppearance.Normal.Options.UseFont = True
        Me.expandCheckItem.Name = "BcAllArticoli"
        Me.expandCheckItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' secondExpandCheckItem
        ' 
        Me.secondExpandCheckItem.Caption = "Mostra Tutti Vivai"
        Me.secondExpandCheckItem.Glyph = ImageResources.LoadBitmap027()
        Me.secondExpandCheckItem.Id = 11
        Me.secondExpandCheckItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.secondExpandCheckItem.ItemAppearance.Normal.Options.UseFont = True
        Me.secondExpandCheckItem.Name = "BcAllVivai"
        Me.secondExpandCheckItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' positiveOnlyCheckItem
        ' 
        Me.positiveOnlyCheckItem.Caption = CallerVerifier.GetString2(-1144303242)
        Me.positiveOnlyCheckItem.Glyph = ImageResources.GetBitmap0452()
        Me.positiveOnlyCheckItem.Id = 19
        Me.positiveOnlyCheckItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.positiveOnlyCheckItem.ItemAppearance.Normal.Options.UseFont = True
        Me.positiveOnlyCheckItem.Name = CallerVerifier.GetString2(-1144303267)
        Me.positiveOnlyCheckItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' infoItem
        ' 
        Me.infoItem.Caption = "BarStaticItem7"
        Me.infoItem.Id = 22
        Me.infoItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.infoItem.ItemAppearance.Normal.Options.UseFont = True
        Me.infoItem.Name = "BcArticoloInventario"
        Me.infoItem.TextAlignment = StringAlignment.Near
        ' 
        ' countInfoItem
        ' 
        Me.countInfoItem.Caption = "All"
        Me.countInfoItem.Id = 23
        Me.countInfoItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.countInfoItem.ItemAppearance.Normal.Options.UseFont = True
        Me.countInfoItem.Name = CallerVerifier.GetString2(-1144302865)
        Me.countInfoItem.TextAlignment = StringAlignment.Near
        ' 
        ' progressEditItem
        ' 
        Me.progressEditItem.Edit = Me.progressRepository
        Me.progressEditItem.Id = 24
        Me.progressEditItem.Name = "BcProgressBar"
        Me.progressEditItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        Me.progressEditItem.Width = 120
        ' 
        ' progressRepository
        ' 
        Me.progressRepository.Name = "RepositoryItemProgressBarEx1"
        Me.progressRepository.ShowTitle = True
        Me.progressRepository.Step = 1
        ' 
        ' menuBar
        ' 
        Me.menuBar.BarName = "Main menu"
        Me.menuBar.DockCol = 0
        Me.menuBar.DockRow = 0
        Me.menuBar.DockStyle = BarDockStyle.Top
        Me.menuBar.OptionsBar.MultiLine = True
        Me.menuBar.OptionsBar.UseWholeRow = True
        Me.menuBar.Text = "Main menu"
        Me.menuBar.Visible = False
        ' 
        ' bottomStatusBar
        ' 
        Me.bottomStatusBar.BarName = "Status bar"
        Me.bottomStatusBar.CanDockStyle = BarCanDockStyle.Bottom
        Me.bottomStatusBar.DockCol = 0
        Me.bottomStatusBar.DockRow = 0
        Me.bottomStatusBar.DockStyle = BarDockStyle.Bottom
        Me.bottomStatusBar.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(Me.confirmItem), New LinkPersistInfo(Me.saveItem), New LinkPersistInfo(Me.closeItem), New LinkPersistInfo(Me.titleItem, True), New LinkPersistInfo(Me.selectedNameItem), New LinkPersistInfo(Me.primaryCountItem), New LinkPersistInfo(Me.amountItem), New LinkPersistInfo(Me.selectedCountItem), New LinkPersistInfo(Me.remainingItem), New LinkPersistInfo(Me.reportItem)})
        Me.bottomStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.bottomStatusBar.OptionsBar.DrawDragBorder = False
        Me.bottomStatusBar.OptionsBar.UseWholeRow = True
        Me.bottomStatusBar.Text = "Status bar"
        ' 
        ' confirmItem
        ' 
        Me.confirmItem.Caption = CallerVerifier.GetString2(-1144302918)
        Me.confirmItem.Glyph = ImageResources.GetBitmap1133()
        Me.confirmItem.Id = 21
        Me.confirmItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.confirmItem.ItemAppearance.Normal.Options.UseFont = True
        Me.confirmItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.confirmItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' saveItem
        ' 
        Me.saveItem.Caption = CallerVerifier.GetString2(-1144011301)
        Me.saveItem.Glyph = ImageResources.GetBitmap1133()
        Me.saveItem.Id = 13
        Me.saveItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.saveItem.ItemAppearance.Normal.Options.UseFont = True
        Me.saveItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.saveItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' closeItem
        ' 
        Me.closeItem.Caption = CallerVerifier.GetString2(-1144011280)
        Me.closeItem.Glyph = ImageResources.BitmapResource004()
        Me.closeItem.Id = 14
        Me.closeItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.closeItem.ItemAppearance.Normal.Options.UseFont = True
        Me.closeItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.closeItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' titleItem
        ' 
        Me.titleItem.Caption = "BarStaticItem1"
        Me.titleItem.Id = 0
        Me.titleItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.titleItem.ItemAppearance.Normal.Options.UseFont = True
        Me.titleItem.Name = "BarStaticItem1"
        Me.titleItem.TextAlignment = StringAlignment.Near
        ' 
        ' selectedNameItem
        ' 
        Me.selectedNameItem.Caption = "All"
        Me.selectedNameItem.Id = 1
        Me.selectedNameItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.selectedNameItem.ItemAppearance.Normal.Options.UseFont = True
        Me.selectedNameItem.Name = "BarStaticItem2"
        Me.selectedNameItem.TextAlignment = StringAlignment.Near
        ' 
        ' primaryCountItem
        ' 
        Me.primaryCountItem.Caption = CallerVerifier.GetString2(-1144303027)
        Me.primaryCountItem.Id = 2
        Me.primaryCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.primaryCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.primaryCountItem.Name = CallerVerifier.GetString2(-1144202083)
        Me.primaryCountItem.TextAlignment = StringAlignment.Near
        ' 
        ' amountItem
        ' 
        Me.amountItem.Caption = "All"
        Me.amountItem.Id = 3
        Me.amountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.amountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.amountItem.Name = "BarStaticItem5"
        Me.amountItem.TextAlignment = StringAlignment.Near
        ' 
        ' selectedCountItem
        ' 
        Me.selectedCountItem.Caption = CallerVerifier.GetString2(-1144303094)
        Me.selectedCountItem.Id = 4
        Me.selectedCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.selectedCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.selectedCountItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.selectedCountItem.TextAlignment = StringAlignment.Near
        ' 
        ' remainingItem
        ' 
        Me.remainingItem.Caption = "All"
        Me.remainingItem.Id = 5
        Me.remainingItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.remainingItem.ItemAppearance.Normal.Options.UseFont = True
        Me.remainingItem.Name = CallerVerifier.GetString2(-1144303087)
        Me.remainingItem.TextAlignment = StringAlignment.Near
        ' 
        ' reportItem
        ' 
        Me.reportItem.Caption = CallerVerifier.GetString2(-1144303242)
        Me.reportItem.Glyph = ImageResources.GetBitmap0522()
        Me.reportItem.Id = 18
        Me.reportItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.reportItem.ItemAppearance.Normal.Options.UseFont = True
        Me.reportItem.Name = CallerVerifier.GetString2(-1144302619)
        Me.reportItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' topDock
        ' 
        Me.topDock.CausesValidation = False
        Me.topDock.Dock = DockStyle.Top
        Me.topDock.Location = New System.Drawing.Point(0, 0)
        Me.topDock.Size = New System.Drawing.Size(1155, 61)
        ' 
        ' bottomDock
        ' 
        Me.bottomDock.CausesValidation = False
        Me.bottomDock.Dock = DockStyle.Bottom
        Me.bottomDock.Location = New System.Drawing.Point(0, 662)
        Me.bottomDock.Size = New System.Drawing.Size(1155, 43)
        ' 
        ' leftDock
        ' 
        Me.leftDock.CausesValidation = False
        Me.leftDock.Dock = DockStyle.Left
        Me.leftDock.Location = New System.Drawing.Point(0, 61)
        Me.leftDock.Size = New System.Drawing.Size(0, 601)
        ' 
        ' rightDock
        ' 
        Me.rightDock.CausesValidation = False
        Me.rightDock.Dock = DockStyle.Right
        Me.rightDock.Location = New System.Drawing.Point(1155, 61)
        Me.rightDock.Size = New System.Drawing.Size(0, 601)
        ' 
        ' selectAllItem
        ' 
        Me.selectAllItem.Caption = CallerVerifier.GetString2(-1144302656)
        Me.selectAllItem.Id = 6
        Me.selectAllItem.Name = CallerVerifier.GetString2(-1144302675)
        ' 
        ' clearAllItem
        ' 
        Me.clearAllItem.Caption = "Mostra Tutti Vivai"
        Me.clearAllItem.Id = 7
        Me.clearAllItem.Name = CallerVerifier.GetString2(-1144302711)
        ' 
        ' checkEditItem
        ' 
        Me.checkEditItem.Caption = CallerVerifier.GetString2(-1144302699)
        Me.checkEditItem.Edit = Me.checkEditRepository
        Me.checkEditItem.Id = 8
        Me.checkEditItem.Name = CallerVerifier.GetString2(-1144302750)
        ' 
        ' checkEditRepository
        ' 
        Me.checkEditRepository.AutoHeight = False
        Me.checkEditRepository.Name = CallerVerifier.GetString2(-1144021229)
        ' 
        ' refreshItem
        ' 
        Me.refreshItem.Caption = CallerVerifier.GetString2(-1144024000)
        Me.refreshItem.Id = 9
        Me.refreshItem.Name = CallerVerifier.GetString2(-1144024000)
        ' 
        ' mainSplitContainer
        ' 
        Me.mainSplitContainer.Dock = DockStyle.Fill
        Me.mainSplitContainer.Location = New System.Drawing.Point(0, 61)
        Me.mainSplitContainer.Name = "SplitContainerArticoli"
        ' 
        ' mainSplitContainer.Panel1
        ' 
        Me.mainSplitContainer.Panel1.Controls.Add(Me.leftGroup)
        Me.mainSplitContainer.Panel1.Text = "Panel1"
        ' 
        ' mainSplitContainer.Panel2
        ' 
        Me.mainSplitContainer.Panel2.Controls.Add(Me.rightSplitContainer)
        Me.mainSplitContainer.Panel2.Text = "Panel2"
        Me.mainSplitContainer.Size = New System.Drawing.Size(1155, 601)
        Me.mainSplitContainer.SplitterPosition = 172
        Me.mainSplitContainer.TabIndex = 6
        Me.mainSplitContainer.Text = CallerVerifier.GetString2(-1144302787)
        ' 
        ' leftGroup
        ' 
        Me.leftGroup.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.leftGroup.AppearanceCaption.Options.UseFont = True
        Me.leftGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.leftGroup.AppearanceCaption.TextOptions.VAlignment = VertAlignment.Top
        Me.leftGroup.Controls.Add(Me.leftFlowPanel)
        Me.leftGroup.Dock = DockStyle.Fill
        Me.leftGroup.Location = New System.Drawing.Point(0, 0)
        Me.leftGroup.Name = "GroupControlFilter"
        Me.leftGroup.Size = New System.Drawing.Size(172, 601)
        Me.leftGroup.TabIndex = 9
        Me.leftGroup.Text = "Filtro per vivaio"
        ' 
        ' leftFlowPanel
        ' 
        Me.leftFlowPanel.AutoScroll = True
        Me.leftFlowPanel.Dock = DockStyle.Fill
        Me.leftFlowPanel.Location = New System.Drawing.Point(2, 26)
        Me.leftFlowPanel.Name = "FlowLayoutPanelFilter"
        Me.leftFlowPanel.Size = New System.Drawing.Size(168, 573)
        Me.leftFlowPanel.TabIndex = 2
        ' 
        ' rightSplitContainer
        ' 
        Me.rightSplitContainer.Dock = DockStyle.Fill
        Me.rightSplitContainer.Horizontal = False
        Me.rightSplitContainer.Location = New System.Drawing.Point(0, 0)
        Me.rightSplitContainer.Name = "SplitContainerClassi"
        ' 
        ' rightSplitContainer.Panel1
        ' 
        Me.rightSplitContainer.Panel1.Controls.Add(Me.topGroup)
        Me.rightSplitContainer.Panel1.Text = "Panel1"
        ' 
        ' rightSplitContainer.Panel2
        ' 
        Me.rightSplitContainer.Panel2.Controls.Add(Me.resultPanel)
        Me.rightSplitContainer.Panel2.Text = "Panel2"
        Me.rightSplitContainer.Size = New System.Drawing.Size(978, 601)
        Me.rightSplitContainer.SplitterPosition = 121
        Me.rightSplitContainer.TabIndex = 0
        Me.rightSplitContainer.Text = CallerVerifier.GetString2(-1144302787)
        ' 
        ' topGroup
        ' 
        Me.topGroup.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.topGroup.AppearanceCaption.Options.UseFont = True
        Me.topGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.topGroup.AppearanceCaption.TextOptions.VAlignment = VertAlignment.Top
        Me.topGroup.Controls.Add(Me.topFlowPanel)
        Me.topGroup.Dock = DockStyle.Fill
        Me.topGroup.Location = New System.Drawing.Point(0, 0)
        Me.topGroup.Name = "GroupControlFilterArticoli"
        Me.topGroup.Size = New System.Drawing.Size(978, 121)
        Me.topGroup.TabIndex = 10
        Me.topGroup.Text = "Filtro per classi"
        ' 
        ' topFlowPanel
        ' 
        Me.topFlowPanel.AutoScroll = True
        Me.topFlowPanel.Dock = DockStyle.Fill
        Me.topFlowPanel.Location = New System.Drawing.Point(2, 26)
        Me.topFlowPanel.Name = "FlowLayoutPanelFilterArticoli"
        Me.topFlowPanel.Size = New System.Drawing.Size(974, 93)
        Me.topFlowPanel.TabIndex = 2
        ' 
        ' resultPanel
        ' 
        Me.resultPanel.AutoScroll = True
        Me.resultPanel.Dock = DockStyle.Fill
        Me.resultPanel.Location = New System.Drawing.Point(0, 0)
        Me.resultPanel.Name = "FlowLayoutPanelArticoli"
        Me.resultPanel.Size = New System.Drawing.Size(978, 475)
        Me.resultPanel.TabIndex = 4
        ' 
        ' ItemSelectionForm
        ' 
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1155, 705)
        Me.Controls.Add(Me.mainSplitContainer)
        Me.Controls.Add(Me.leftDock)
        Me.Controls.Add(Me.rightDock)
        Me.Controls.Add(Me.bottomDock)
        Me.Controls.Add(Me.topDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1144302546)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144302581)
        CType(Me.mainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progressRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkEditRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mainSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainSplitContainer.ResumeLayout(False)
        CType(Me.leftGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.leftGroup.ResumeLayout(False)
        CType(Me.rightSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rightSplitContainer.ResumeLayout(False)
        CType(Me.topGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.topGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents mainBarManager As BarManager
    Friend WithEvents toolBar As Bar
    Friend WithEvents menuBar As Bar
    Friend WithEvents bottomStatusBar As Bar
    Friend WithEvents topDock As BarDockControl
    Friend WithEvents bottomDock As BarDockControl
    Friend WithEvents leftDock As BarDockControl
    Friend WithEvents rightDock As BarDockControl
    Friend WithEvents titleItem As BarStaticItem
    Friend WithEvents selectedNameItem As BarStaticItem
    Friend WithEvents primaryCountItem As BarStaticItem
    Friend WithEvents amountItem As BarStaticItem
    Friend WithEvents selectedCountItem As BarStaticItem
    Friend WithEvents remainingItem As BarStaticItem
    Friend WithEvents mainSplitContainer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents leftGroup As GroupControl
    Friend WithEvents leftFlowPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents rightSplitContainer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents topGroup As GroupControl
    Friend WithEvents topFlowPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents selectAllItem As BarButtonItem
    Friend WithEvents clearAllItem As BarButtonItem
    Friend WithEvents refreshItem As BarButtonItem
    Friend WithEvents checkEditItem As BarEditItem
    Friend WithEvents checkEditRepository As RepositoryItemCheckEdit
    Friend WithEvents expandCheckItem As BarCheckItem
    Friend WithEvents secondExpandCheckItem As BarCheckItem
    Friend WithEvents saveItem As BarButtonItem
    Friend WithEvents closeItem As BarButtonItem
    Friend WithEvents reportItem As BarButtonItem
    Friend WithEvents positiveOnlyCheckItem As BarCheckItem
    Friend WithEvents confirmItem As BarButtonItem
    Friend WithEvents resultPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents infoItem As BarStaticItem
    Friend WithEvents countInfoItem As BarStaticItem
    Friend WithEvents progressEditItem As BarEditItem
    Friend WithEvents progressRepository As RepositoryItemProgressBar
End Class
