<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm17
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
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm17))
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.mainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mainMenuBar = New DevExpress.XtraBars.Bar()
        Me.reloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.findPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.filterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.printItem = New DevExpress.XtraBars.BarButtonItem()
        Me.secondStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.newItem = New DevExpress.XtraBars.BarButtonItem()
        Me.saveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.topDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.bottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.leftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.rightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.autoHideItem = New DevExpress.XtraBars.BarCheckItem()
        Me.printPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.firstStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.thirdStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.fourthStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.dataGrid = New DevExpress.XtraGrid.GridControl()
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.newMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.selectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.clearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.mainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenu.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainBarManager
        '
        Me.mainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainMenuBar, Me.statusBar})
        Me.mainBarManager.DockControls.Add(Me.topDockControl)
        Me.mainBarManager.DockControls.Add(Me.bottomDockControl)
        Me.mainBarManager.DockControls.Add(Me.leftDockControl)
        Me.mainBarManager.DockControls.Add(Me.rightDockControl)
        Me.mainBarManager.Form = Me
        Me.mainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.autoHideItem, Me.deleteItem, Me.findPanelItem, Me.printPreviewItem, Me.reloadItem, Me.filterRowItem, Me.secondStatusItem, Me.saveItem, Me.printItem, Me.newItem})
        Me.mainBarManager.MainMenu = Me.mainMenuBar
        Me.mainBarManager.MaxItemId = 18
        Me.mainBarManager.StatusBar = Me.statusBar
        '
        'mainMenuBar
        '
        Me.mainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.mainMenuBar.DockCol = 0
        Me.mainMenuBar.DockRow = 0
        Me.mainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.reloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.findPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.filterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printItem), New DevExpress.XtraBars.LinkPersistInfo(Me.secondStatusItem)})
        Me.mainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.mainMenuBar.OptionsBar.DrawDragBorder = False
        Me.mainMenuBar.OptionsBar.MultiLine = True
        Me.mainMenuBar.OptionsBar.UseWholeRow = True
        Me.mainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'reloadItem
        '
        Me.reloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.reloadItem.Id = 7
        Me.reloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.reloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.reloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'findPanelItem
        '
        Me.findPanelItem.AllowRightClickInMenu = False
        Me.findPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.findPanelItem.Id = 5
        Me.findPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.findPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.findPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'filterRowItem
        '
        Me.filterRowItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.filterRowItem.Id = 8
        Me.filterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.filterRowItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.filterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'printItem
        '
        Me.printItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.printItem.Id = 12
        Me.printItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printItem.Name = CallerVerifier.GetString2(-1144202101)
        Me.printItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'secondStatusItem
        '
        Me.secondStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.secondStatusItem.Id = 9
        Me.secondStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.secondStatusItem.Name = CallerVerifier.GetString2(-1144202083)
        Me.secondStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        toolTipTitleItem2.LeftIndent = 6
        toolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        superToolTip1.Items.Add(toolTipSeparatorItem1)
        superToolTip1.Items.Add(toolTipTitleItem2)
        Me.secondStatusItem.SuperTip = superToolTip1
        '
        'statusBar
        '
        Me.statusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusBar.DockCol = 0
        Me.statusBar.DockRow = 0
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.newItem), New DevExpress.XtraBars.LinkPersistInfo(Me.saveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteItem)})
        Me.statusBar.OptionsBar.AllowQuickCustomization = False
        Me.statusBar.OptionsBar.DrawDragBorder = False
        Me.statusBar.OptionsBar.UseWholeRow = True
        Me.statusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'newItem
        '
        Me.newItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.newItem.Id = 14
        Me.newItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.newItem.Name = CallerVerifier.GetString2(-1144201892)
        Me.newItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        superToolTip2.Items.Add(toolTipTitleItem3)
        superToolTip2.Items.Add(toolTipItem2)
        Me.newItem.SuperTip = superToolTip2
        '
        'saveItem
        '
        Me.saveItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.saveItem.Id = 11
        Me.saveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.saveItem.Name = CallerVerifier.GetString2(-1144205561)
        Me.saveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        superToolTip3.Items.Add(toolTipTitleItem4)
        superToolTip3.Items.Add(toolTipItem3)
        Me.saveItem.SuperTip = superToolTip3
        '
        'deleteItem
        '
        Me.deleteItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.deleteItem.Id = 4
        Me.deleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.deleteItem.Name = CallerVerifier.GetString2(-1144201544)
        Me.deleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        toolTipItem4.LeftIndent = 6
        toolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        superToolTip4.Items.Add(toolTipTitleItem5)
        superToolTip4.Items.Add(toolTipItem4)
        Me.deleteItem.SuperTip = superToolTip4
        '
        'topDockControl
        '
        Me.topDockControl.CausesValidation = False
        Me.topDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.topDockControl.Location = New System.Drawing.Point(0, 0)
        Me.topDockControl.Manager = Me.mainBarManager
        Me.topDockControl.Size = New System.Drawing.Size(525, 24)
        '
        'bottomDockControl
        '
        Me.bottomDockControl.CausesValidation = False
        Me.bottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomDockControl.Location = New System.Drawing.Point(0, 494)
        Me.bottomDockControl.Manager = Me.mainBarManager
        Me.bottomDockControl.Size = New System.Drawing.Size(525, 26)
        '
        'leftDockControl
        '
        Me.leftDockControl.CausesValidation = False
        Me.leftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.leftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.leftDockControl.Manager = Me.mainBarManager
        Me.leftDockControl.Size = New System.Drawing.Size(0, 470)
        '
        'rightDockControl
        '
        Me.rightDockControl.CausesValidation = False
        Me.rightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.rightDockControl.Location = New System.Drawing.Point(525, 24)
        Me.rightDockControl.Manager = Me.mainBarManager
        Me.rightDockControl.Size = New System.Drawing.Size(0, 470)
        '
        'autoHideItem
        '
        Me.autoHideItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.autoHideItem.Id = 1
        Me.autoHideItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'printPreviewItem
        '
        Me.printPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.printPreviewItem.Id = 6
        Me.printPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.printPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'firstStatusItem
        '
        Me.firstStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.firstStatusItem.Id = 9
        Me.firstStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.firstStatusItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.firstStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        toolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem5.Appearance.Options.UseImage = True
        toolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem5.LeftIndent = 6
        toolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        toolTipTitleItem7.LeftIndent = 6
        toolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        superToolTip5.Items.Add(toolTipTitleItem6)
        superToolTip5.Items.Add(toolTipItem5)
        superToolTip5.Items.Add(toolTipSeparatorItem2)
        superToolTip5.Items.Add(toolTipTitleItem7)
        Me.firstStatusItem.SuperTip = superToolTip5
        '
        'thirdStatusItem
        '
        Me.thirdStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.thirdStatusItem.Id = 9
        Me.thirdStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.thirdStatusItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.thirdStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        toolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem6.Appearance.Options.UseImage = True
        toolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        toolTipTitleItem9.LeftIndent = 6
        toolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        superToolTip6.Items.Add(toolTipTitleItem8)
        superToolTip6.Items.Add(toolTipItem6)
        superToolTip6.Items.Add(toolTipSeparatorItem3)
        superToolTip6.Items.Add(toolTipTitleItem9)
        Me.thirdStatusItem.SuperTip = superToolTip6
        '
        'fourthStatusItem
        '
        Me.fourthStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.fourthStatusItem.Id = 9
        Me.fourthStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.fourthStatusItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.fourthStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        toolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem7.Appearance.Options.UseImage = True
        toolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        toolTipTitleItem11.LeftIndent = 6
        toolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        superToolTip7.Items.Add(toolTipTitleItem10)
        superToolTip7.Items.Add(toolTipItem7)
        superToolTip7.Items.Add(toolTipSeparatorItem4)
        superToolTip7.Items.Add(toolTipTitleItem11)
        Me.fourthStatusItem.SuperTip = superToolTip7
        '
        'dataGrid
        '
        Me.dataGrid.ContextMenuStrip = Me.gridContextMenu
        Me.dataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGrid.EmbeddedNavigator.Buttons.[Remove].Visible = False
        Me.dataGrid.Location = New System.Drawing.Point(0, 24)
        Me.dataGrid.MainView = Me.gridView
        Me.dataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.dataGrid.Size = New System.Drawing.Size(525, 470)
        Me.dataGrid.TabIndex = 4
        Me.dataGrid.UseEmbeddedNavigator = True
        Me.dataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView})
        '
        'gridContextMenu
        '
        Me.gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newMenuItem, Me.deleteMenuItem, Me.saveMenuItem, Me.menuSeparator, Me.selectAllMenuItem, Me.clearSelectionMenuItem})
        Me.gridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.gridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'newMenuItem
        '
        Me.newMenuItem.Image = ImageResources.GetBitmap303()
        Me.newMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.newMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.newMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'deleteMenuItem
        '
        Me.deleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.deleteMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.deleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.deleteMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'saveMenuItem
        '
        Me.saveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.saveMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.saveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.saveMenuItem.Text = CallerVerifier.GetString2(-1144025067)
        '
        'menuSeparator
        '
        Me.menuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.menuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'selectAllMenuItem
        '
        Me.selectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.selectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.selectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.selectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'clearSelectionMenuItem
        '
        Me.clearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.clearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.clearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.clearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'gridView
        '
        Me.gridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridView.ColumnPanelRowHeight = 45
        Me.gridView.GridControl = Me.dataGrid
        Me.gridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.gridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gridView.OptionsSelection.MultiSelect = True
        Me.gridView.OptionsView.EnableAppearanceEvenRow = True
        Me.gridView.OptionsView.EnableAppearanceOddRow = True
        Me.gridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gridView.OptionsView.RowAutoHeight = True
        Me.gridView.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.dataGrid)
        Me.Controls.Add(Me.leftDockControl)
        Me.Controls.Add(Me.rightDockControl)
        Me.Controls.Add(Me.bottomDockControl)
        Me.Controls.Add(Me.topDockControl)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142506986)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1144213632)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143687366)
        CType(Me.mainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenu.ResumeLayout(False)
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents topDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents leftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents rightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents autoHideItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents deleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents findPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents printPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents reloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents filterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents firstStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents secondStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents thirdStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents fourthStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents saveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents printItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents saveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents newMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents newItem As DevExpress.XtraBars.BarButtonItem
End Class
