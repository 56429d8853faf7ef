<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordEditForm8
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm8))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mainBar = New DevExpress.XtraBars.Bar()
        Me.refreshBarSubItems = New DevExpress.XtraBars.BarButtonItem()
        Me.findBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.filterBarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.printBarSubItem = New DevExpress.XtraBars.BarButtonItem()
        Me.infoBarStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.bottomBar = New DevExpress.XtraBars.Bar()
        Me.addBarSubItem = New DevExpress.XtraBars.BarButtonItem()
        Me.saveSubBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteBarSubItems = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.printBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.barStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.barStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.grd = New DevExpress.XtraGrid.GridControl()
        Me.gridContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.addToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.selectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deSelectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.copyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.recordEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.grdView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenuStrip.SuspendLayout()
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainBar, Me.bottomBar})
        Me.barManager.DockControls.Add(Me.barDockControlTop)
        Me.barManager.DockControls.Add(Me.barDockControlBottom)
        Me.barManager.DockControls.Add(Me.barDockControlLeft)
        Me.barManager.DockControls.Add(Me.barDockControlRight)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barCheckItem1, Me.deleteBarSubItems, Me.findBarCheckItem, Me.printBarButtonItem, Me.refreshBarSubItems, Me.filterBarCheckItem, Me.infoBarStaticItem, Me.saveSubBarItem, Me.printBarSubItem, Me.addBarSubItem})
        Me.barManager.MainMenu = Me.mainBar
        Me.barManager.MaxItemId = 18
        Me.barManager.StatusBar = Me.bottomBar
        '
        'mainBar
        '
        Me.mainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.mainBar.DockCol = 0
        Me.mainBar.DockRow = 0
        Me.mainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.refreshBarSubItems), New DevExpress.XtraBars.LinkPersistInfo(Me.findBarCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.filterBarCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printBarSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.infoBarStaticItem)})
        Me.mainBar.OptionsBar.AllowQuickCustomization = False
        Me.mainBar.OptionsBar.DrawDragBorder = False
        Me.mainBar.OptionsBar.MultiLine = True
        Me.mainBar.OptionsBar.UseWholeRow = True
        Me.mainBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'refreshBarSubItems
        '
        Me.refreshBarSubItems.Caption = CallerVerifier.GetString2(-1144202452)
        Me.refreshBarSubItems.Id = 7
        Me.refreshBarSubItems.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.refreshBarSubItems.Name = CallerVerifier.GetString2(-1144202443)
        Me.refreshBarSubItems.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'findBarCheckItem
        '
        Me.findBarCheckItem.AllowRightClickInMenu = False
        Me.findBarCheckItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.findBarCheckItem.Id = 5
        Me.findBarCheckItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.findBarCheckItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.findBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'filterBarCheckItem
        '
        Me.filterBarCheckItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.filterBarCheckItem.Id = 8
        Me.filterBarCheckItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.filterBarCheckItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.filterBarCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'printBarSubItem
        '
        Me.printBarSubItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.printBarSubItem.Id = 12
        Me.printBarSubItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printBarSubItem.Name = CallerVerifier.GetString2(-1144202101)
        Me.printBarSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'infoBarStaticItem
        '
        Me.infoBarStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.infoBarStaticItem.Id = 9
        Me.infoBarStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.infoBarStaticItem.Name = CallerVerifier.GetString2(-1144202083)
        Me.infoBarStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.infoBarStaticItem.SuperTip = SuperToolTip1
        '
        'bottomBar
        '
        Me.bottomBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.bottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.bottomBar.DockCol = 0
        Me.bottomBar.DockRow = 0
        Me.bottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.bottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.addBarSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.saveSubBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteBarSubItems)})
        Me.bottomBar.OptionsBar.AllowQuickCustomization = False
        Me.bottomBar.OptionsBar.DrawDragBorder = False
        Me.bottomBar.OptionsBar.UseWholeRow = True
        Me.bottomBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'addBarSubItem
        '
        Me.addBarSubItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.addBarSubItem.Id = 14
        Me.addBarSubItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.addBarSubItem.Name = CallerVerifier.GetString2(-1144201892)
        Me.addBarSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.addBarSubItem.SuperTip = SuperToolTip2
        '
        'saveSubBarItem
        '
        Me.saveSubBarItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.saveSubBarItem.Id = 11
        Me.saveSubBarItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.saveSubBarItem.Name = CallerVerifier.GetString2(-1144205561)
        Me.saveSubBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.saveSubBarItem.SuperTip = SuperToolTip3
        '
        'deleteBarSubItems
        '
        Me.deleteBarSubItems.Caption = CallerVerifier.GetString2(-1144024499)
        Me.deleteBarSubItems.Id = 4
        Me.deleteBarSubItems.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.deleteBarSubItems.Name = CallerVerifier.GetString2(-1144201544)
        Me.deleteBarSubItems.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.deleteBarSubItems.SuperTip = SuperToolTip4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barManager
        Me.barDockControlTop.Size = New System.Drawing.Size(525, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 494)
        Me.barDockControlBottom.Manager = Me.barManager
        Me.barDockControlBottom.Size = New System.Drawing.Size(525, 26)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.barManager
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 470)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(525, 24)
        Me.barDockControlRight.Manager = Me.barManager
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 470)
        '
        'barCheckItem1
        '
        Me.barCheckItem1.Caption = CallerVerifier.GetString2(-1144201643)
        Me.barCheckItem1.Id = 1
        Me.barCheckItem1.Name = CallerVerifier.GetString2(-1144201694)
        '
        'printBarButtonItem
        '
        Me.printBarButtonItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.printBarButtonItem.Id = 6
        Me.printBarButtonItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printBarButtonItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.printBarButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItem1
        '
        Me.barStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem1.Id = 9
        Me.barStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticItem1.Name = CallerVerifier.GetString2(-1144021480)
        Me.barStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.barStaticItem1.SuperTip = SuperToolTip5
        '
        'barStaticItem2
        '
        Me.barStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem2.Id = 9
        Me.barStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticItem2.Name = CallerVerifier.GetString2(-1144233763)
        Me.barStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.barStaticItem2.SuperTip = SuperToolTip6
        '
        'barStaticItem3
        '
        Me.barStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem3.Id = 9
        Me.barStaticItem3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticItem3.Name = CallerVerifier.GetString2(-1144201703)
        Me.barStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.barStaticItem3.SuperTip = SuperToolTip7
        '
        'grd
        '
        Me.grd.ContextMenuStrip = Me.gridContextMenuStrip
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grd.Location = New System.Drawing.Point(0, 24)
        Me.grd.MainView = Me.grdView
        Me.grd.Name = CallerVerifier.GetString2(-1144058852)
        Me.grd.Size = New System.Drawing.Size(525, 470)
        Me.grd.TabIndex = 4
        Me.grd.UseEmbeddedNavigator = True
        Me.grd.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdView})
        '
        'gridContextMenuStrip
        '
        Me.gridContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addToolStripMenuItem, Me.deleteToolStripMenuItem, Me.saveToolStripMenuItem, Me.toolStripSeparator1, Me.selectAllToolStripMenuItem, Me.deSelectToolStripMenuItem, Me.toolStripSeparator2, Me.copyToolStripMenuItem, Me.recordEntryToolStripMenuItem, Me.toBillToolStripMenuItem})
        Me.gridContextMenuStrip.Name = CallerVerifier.GetString2(-1144102331)
        Me.gridContextMenuStrip.Size = New System.Drawing.Size(282, 192)
        '
        'addToolStripMenuItem
        '
        Me.addToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.addToolStripMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.addToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.addToolStripMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'deleteToolStripMenuItem
        '
        Me.deleteToolStripMenuItem.Image = ImageResources.BitmapResource008()
        Me.deleteToolStripMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.deleteToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.deleteToolStripMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'saveToolStripMenuItem
        '
        Me.saveToolStripMenuItem.Image = ImageResources.LoadBitmap094()
        Me.saveToolStripMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.saveToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.saveToolStripMenuItem.Text = CallerVerifier.GetString2(-1144025067)
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = CallerVerifier.GetString2(-1144057260)
        Me.toolStripSeparator1.Size = New System.Drawing.Size(278, 6)
        '
        'selectAllToolStripMenuItem
        '
        Me.selectAllToolStripMenuItem.Image = ImageResources.GetBitmap085()
        Me.selectAllToolStripMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.selectAllToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.selectAllToolStripMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'deSelectToolStripMenuItem
        '
        Me.deSelectToolStripMenuItem.Image = ImageResources.GetBitmap091()
        Me.deSelectToolStripMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.deSelectToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.deSelectToolStripMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = CallerVerifier.GetString2(-1144057722)
        Me.toolStripSeparator2.Size = New System.Drawing.Size(278, 6)
        '
        'copyToolStripMenuItem
        '
        Me.copyToolStripMenuItem.Image = ImageResources.GetBitmap410()
        Me.copyToolStripMenuItem.Name = CallerVerifier.GetString2(-1144661036)
        Me.copyToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.copyToolStripMenuItem.Text = CallerVerifier.GetString2(-1144320334)
        '
        'recordEntryToolStripMenuItem
        '
        Me.recordEntryToolStripMenuItem.Image = ImageResources.GetBitmap73()
        Me.recordEntryToolStripMenuItem.Name = CallerVerifier.GetString2(-1144661143)
        Me.recordEntryToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.recordEntryToolStripMenuItem.Text = CallerVerifier.GetString2(-1144661212)
        '
        'toBillToolStripMenuItem
        '
        Me.toBillToolStripMenuItem.Image = ImageResources.ToBillImage()
        Me.toBillToolStripMenuItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.toBillToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.toBillToolStripMenuItem.Text = CallerVerifier.GetString2(-1144672214)
        '
        'grdView
        '
        Me.grdView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.grdView.Appearance.HeaderPanel.Options.UseFont = True
        Me.grdView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.grdView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.grdView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.grdView.ColumnPanelRowHeight = 45
        Me.grdView.GridControl = Me.grd
        Me.grdView.Name = CallerVerifier.GetString2(-1144057057)
        Me.grdView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdView.OptionsSelection.MultiSelect = True
        Me.grdView.OptionsView.EnableAppearanceEvenRow = True
        Me.grdView.OptionsView.EnableAppearanceOddRow = True
        Me.grdView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.grdView.OptionsView.RowAutoHeight = True
        Me.grdView.OptionsView.ShowGroupPanel = False
        '
        'RecordEditForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.grd)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = CallerVerifier.GetString2(-1144671749)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144671801)
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenuStrip.ResumeLayout(False)
        CType(Me.grdView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents bottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents deleteBarSubItems As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents findBarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents printBarButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents refreshBarSubItems As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents filterBarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents infoBarStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents saveSubBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents printBarSubItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents saveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deSelectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents addBarSubItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents copyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents recordEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toBillToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
