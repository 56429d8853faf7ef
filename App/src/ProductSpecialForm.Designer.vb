<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ProductSpecialForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductSpecialForm))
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
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bar1 = New DevExpress.XtraBars.Bar()
        Me.cmdLoad = New DevExpress.XtraBars.BarButtonItem()
        Me.printFilterBar2 = New DevExpress.XtraBars.BarCheckItem()
        Me.cmdLihatHistory = New DevExpress.XtraBars.BarCheckItem()
        Me.componentDetail_barBtn = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.bar2 = New DevExpress.XtraBars.Bar()
        Me.cmdTambah = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdSave = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdRemove = New DevExpress.XtraBars.BarButtonItem()
        Me.itemBar = New DevExpress.XtraBars.Bar()
        Me.barDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.barButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.cmdPreview = New DevExpress.XtraBars.BarStaticItem()
        Me.cmdPreview2 = New DevExpress.XtraBars.BarStaticItem()
        Me.barStaticItemInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.cmenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmRemove = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmClearSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmenu.SuspendLayout()
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager1
        '
        Me.barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bar1, Me.bar2, Me.itemBar})
        Me.barManager1.DockControls.Add(Me.barDockControl1)
        Me.barManager1.DockControls.Add(Me.barDockControl2)
        Me.barManager1.DockControls.Add(Me.barDockControlLeft)
        Me.barManager1.DockControls.Add(Me.barDockControlRight)
        Me.barManager1.Form = Me
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barCheckItem1, Me.cmdRemove, Me.printFilterBar2, Me.barButtonItem1, Me.cmdLoad, Me.cmdLihatHistory, Me.barStaticItem1, Me.cmdSave, Me.componentDetail_barBtn, Me.cmdTambah})
        Me.barManager1.MainMenu = Me.bar1
        Me.barManager1.MaxItemId = 16
        Me.barManager1.StatusBar = Me.bar2
        '
        'bar1
        '
        Me.bar1.BarName = "Main menu"
        Me.bar1.DockCol = 0
        Me.bar1.DockRow = 0
        Me.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdLoad), New DevExpress.XtraBars.LinkPersistInfo(Me.printFilterBar2), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdLihatHistory), New DevExpress.XtraBars.LinkPersistInfo(Me.componentDetail_barBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.barStaticItem1)})
        Me.bar1.OptionsBar.AllowQuickCustomization = False
        Me.bar1.OptionsBar.DrawDragBorder = False
        Me.bar1.OptionsBar.MultiLine = True
        Me.bar1.OptionsBar.UseWholeRow = True
        Me.bar1.Text = "Main menu"
        '
        'cmdLoad
        '
        Me.cmdLoad.Caption = CallerVerifier.GetString2(-1144202452)
        Me.cmdLoad.Glyph = ImageResources.GetBitmap083()
        Me.cmdLoad.Id = 7
        Me.cmdLoad.Name = CallerVerifier.GetString2(-1144202443)
        Me.cmdLoad.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'printFilterBar2
        '
        Me.printFilterBar2.AllowRightClickInMenu = False
        Me.printFilterBar2.Caption = CallerVerifier.GetString2(-1144202466)
        Me.printFilterBar2.Glyph = ImageResources.BitmapResource058()
        Me.printFilterBar2.Id = 5
        Me.printFilterBar2.Name = CallerVerifier.GetString2(-1144202011)
        Me.printFilterBar2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'cmdLihatHistory
        '
        Me.cmdLihatHistory.Caption = CallerVerifier.GetString2(-1144202038)
        Me.cmdLihatHistory.Glyph = ImageResources.BitmapResource068()
        Me.cmdLihatHistory.Id = 8
        Me.cmdLihatHistory.Name = CallerVerifier.GetString2(-1144202017)
        Me.cmdLihatHistory.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'componentDetail_barBtn
        '
        Me.componentDetail_barBtn.Caption = CallerVerifier.GetString2(-1144202078)
        Me.componentDetail_barBtn.Glyph = ImageResources.LoadBitmap049()
        Me.componentDetail_barBtn.Id = 12
        Me.componentDetail_barBtn.Name = "componentDetail_barBtn"
        Me.componentDetail_barBtn.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItem1
        '
        Me.barStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem1.Glyph = ImageResources.GetBitmap49()
        Me.barStaticItem1.Id = 9
        Me.barStaticItem1.Name = "barStaticItem1"
        Me.barStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        toolTipTitleItem2.LeftIndent = 6
        toolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        superToolTip1.Items.Add(toolTipSeparatorItem1)
        superToolTip1.Items.Add(toolTipTitleItem2)
        Me.barStaticItem1.SuperTip = superToolTip1
        Me.barStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bar2
        '
        Me.bar2.BarName = "Status bar"
        Me.bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.bar2.DockCol = 0
        Me.bar2.DockRow = 0
        Me.bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdTambah), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdSave), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdRemove)})
        Me.bar2.OptionsBar.AllowQuickCustomization = False
        Me.bar2.OptionsBar.DrawDragBorder = False
        Me.bar2.OptionsBar.UseWholeRow = True
        Me.bar2.Text = "Status bar"
        '
        'cmdTambah
        '
        Me.cmdTambah.Caption = CallerVerifier.GetString2(-1144241714)
        Me.cmdTambah.Glyph = ImageResources.GetBitmap303()
        Me.cmdTambah.Id = 14
        Me.cmdTambah.Name = CallerVerifier.GetString2(-1144201892)
        Me.cmdTambah.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        superToolTip2.Items.Add(toolTipTitleItem3)
        superToolTip2.Items.Add(toolTipItem2)
        Me.cmdTambah.SuperTip = superToolTip2
        '
        'cmdSave
        '
        Me.cmdSave.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.cmdSave.Glyph = ImageResources.LoadBitmap094()
        Me.cmdSave.Id = 11
        Me.cmdSave.Name = CallerVerifier.GetString2(-1144205561)
        Me.cmdSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        superToolTip3.Items.Add(toolTipTitleItem4)
        superToolTip3.Items.Add(toolTipItem3)
        Me.cmdSave.SuperTip = superToolTip3
        '
        'cmdRemove
        '
        Me.cmdRemove.Caption = CallerVerifier.GetString2(-1144024499)
        Me.cmdRemove.Glyph = ImageResources.BitmapResource008()
        Me.cmdRemove.Id = 4
        Me.cmdRemove.Name = CallerVerifier.GetString2(-1144201544)
        Me.cmdRemove.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        toolTipItem4.LeftIndent = 6
        toolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        superToolTip4.Items.Add(toolTipTitleItem5)
        superToolTip4.Items.Add(toolTipItem4)
        Me.cmdRemove.SuperTip = superToolTip4
        '
        'itemBar
        '
        Me.itemBar.BarName = "barItem"
        Me.itemBar.DockCol = 0
        Me.itemBar.DockRow = 1
        Me.itemBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.itemBar.Text = "barItem"
        Me.itemBar.Visible = False
        '
        'barDockControl1
        '
        Me.barDockControl1.CausesValidation = False
        Me.barDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl1.Size = New System.Drawing.Size(494, 53)
        '
        'barDockControl2
        '
        Me.barDockControl2.CausesValidation = False
        Me.barDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControl2.Location = New System.Drawing.Point(0, 493)
        Me.barDockControl2.Size = New System.Drawing.Size(494, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 53)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 440)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(494, 53)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 440)
        '
        'barCheckItem1
        '
        Me.barCheckItem1.Caption = "Detil Perhitungan Komponen"
        Me.barCheckItem1.Id = 1
        Me.barCheckItem1.Name = "barCheckItem1"
        '
        'barButtonItem1
        '
        Me.barButtonItem1.Caption = CallerVerifier.GetString2(-1144202078)
        Me.barButtonItem1.Glyph = ImageResources.LoadBitmap049()
        Me.barButtonItem1.Id = 6
        Me.barButtonItem1.Name = "barButtonItem1"
        Me.barButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'cmdPreview
        '
        Me.cmdPreview.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.cmdPreview.Glyph = ImageResources.GetBitmap49()
        Me.cmdPreview.Id = 9
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        toolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem5.Appearance.Options.UseImage = True
        toolTipItem5.Image = ImageResources.GetBitmap48()
        toolTipItem5.LeftIndent = 6
        toolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        toolTipTitleItem7.LeftIndent = 6
        toolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        superToolTip5.Items.Add(toolTipTitleItem6)
        superToolTip5.Items.Add(toolTipItem5)
        superToolTip5.Items.Add(toolTipSeparatorItem2)
        superToolTip5.Items.Add(toolTipTitleItem7)
        Me.cmdPreview.SuperTip = superToolTip5
        Me.cmdPreview.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'cmdPreview2
        '
        Me.cmdPreview2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.cmdPreview2.Glyph = ImageResources.GetBitmap49()
        Me.cmdPreview2.Id = 9
        Me.cmdPreview2.Name = "cmdPreview2"
        Me.cmdPreview2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        toolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem6.Appearance.Options.UseImage = True
        toolTipItem6.Image = ImageResources.GetBitmap48()
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        toolTipTitleItem9.LeftIndent = 6
        toolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        superToolTip6.Items.Add(toolTipTitleItem8)
        superToolTip6.Items.Add(toolTipItem6)
        superToolTip6.Items.Add(toolTipSeparatorItem3)
        superToolTip6.Items.Add(toolTipTitleItem9)
        Me.cmdPreview2.SuperTip = superToolTip6
        Me.cmdPreview2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barStaticItemInfo
        '
        Me.barStaticItemInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItemInfo.Glyph = ImageResources.GetBitmap49()
        Me.barStaticItemInfo.Id = 9
        Me.barStaticItemInfo.Name = "barStaticItemInfo"
        Me.barStaticItemInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        toolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem7.Appearance.Options.UseImage = True
        toolTipItem7.Image = ImageResources.GetBitmap48()
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        toolTipTitleItem11.LeftIndent = 6
        toolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        superToolTip7.Items.Add(toolTipTitleItem10)
        superToolTip7.Items.Add(toolTipItem7)
        superToolTip7.Items.Add(toolTipSeparatorItem4)
        superToolTip7.Items.Add(toolTipTitleItem11)
        Me.barStaticItemInfo.SuperTip = superToolTip7
        Me.barStaticItemInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'gridControl1
        '
        Me.gridControl1.ContextMenuStrip = Me.cmenu
        Me.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridControl1.Location = New System.Drawing.Point(0, 53)
        Me.gridControl1.MainView = Me.gridView1
        Me.gridControl1.Name = "gridControl1"
        Me.gridControl1.Size = New System.Drawing.Size(494, 440)
        Me.gridControl1.TabIndex = 4
        Me.gridControl1.UseEmbeddedNavigator = True
        Me.gridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView1})
        '
        'cmenu
        '
        Me.cmenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmAdd, Me.cmRemove, Me.cmSave, Me.ToolStripSeparator1, Me.cmSelectAll, Me.cmClearSelection})
        Me.cmenu.Name = "cmenu"
        Me.cmenu.Size = New System.Drawing.Size(173, 120)
        '
        'cmAdd
        '
        Me.cmAdd.Image = ImageResources.GetBitmap303()
        Me.cmAdd.Name = CallerVerifier.GetString2(-1144201236)
        Me.cmAdd.Size = New System.Drawing.Size(172, 22)
        Me.cmAdd.Text = CallerVerifier.GetString2(-1144241714)
        '
        'cmRemove
        '
        Me.cmRemove.Image = ImageResources.BitmapResource008()
        Me.cmRemove.Name = CallerVerifier.GetString2(-1144057294)
        Me.cmRemove.Size = New System.Drawing.Size(172, 22)
        Me.cmRemove.Text = CallerVerifier.GetString2(-1144024499)
        '
        'cmSave
        '
        Me.cmSave.Image = ImageResources.LoadBitmap094()
        Me.cmSave.Name = CallerVerifier.GetString2(-1144201301)
        Me.cmSave.Size = New System.Drawing.Size(172, 22)
        Me.cmSave.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = CallerVerifier.GetString2(-1144057260)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'cmSelectAll
        '
        Me.cmSelectAll.Image = ImageResources.GetBitmap085()
        Me.cmSelectAll.Name = CallerVerifier.GetString2(-1144056889)
        Me.cmSelectAll.Size = New System.Drawing.Size(172, 22)
        Me.cmSelectAll.Text = CallerVerifier.GetString2(-1144056960)
        '
        'cmClearSelection
        '
        Me.cmClearSelection.Image = ImageResources.GetBitmap091()
        Me.cmClearSelection.Name = CallerVerifier.GetString2(-1144056991)
        Me.cmClearSelection.Size = New System.Drawing.Size(172, 22)
        Me.cmClearSelection.Text = CallerVerifier.GetString2(-1144057052)
        '
        'gridView1
        '
        Me.gridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridView1.ColumnPanelRowHeight = 45
        Me.gridView1.GridControl = Me.gridControl1
        Me.gridView1.Name = "gridView1"
        Me.gridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gridView1.OptionsSelection.MultiSelect = True
        Me.gridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.gridView1.OptionsView.EnableAppearanceOddRow = True
        Me.gridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gridView1.OptionsView.RowAutoHeight = True
        Me.gridView1.OptionsView.ShowGroupPanel = False
        '
        'ProductSpecialForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 520)
        Me.Controls.Add(Me.gridControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControl2)
        Me.Controls.Add(Me.barDockControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ProductSpecialForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Master Component Calculator"
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmenu.ResumeLayout(False)
        CType(Me.gridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents barManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents cmdRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents printFilterBar2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdLoad As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmdLihatHistory As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents cmdPreview As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents cmdPreview2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItemInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents gridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents componentDetail_barBtn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmRemove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmClearSelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdTambah As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itemBar As DevExpress.XtraBars.Bar
End Class
