<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataGridForm42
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm42))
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.btnShowFindPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.btnShowAutoFilterRow = New DevExpress.XtraBars.BarCheckItem()
        Me.btnPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.AlignedHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar1 = New DevExpress.XtraBars.Bar()
        Me.btnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.btnToggle = New DevExpress.XtraBars.BarCheckItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.WarningHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TreeGridScan = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuItemNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuItemSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItemClearSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeGridScan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnToggle, Me.btnDelete, Me.btnShowFindPanel, Me.btnPrint, Me.btnRefresh, Me.btnShowAutoFilterRow, Me.AlignedHintItem, Me.btnSave, Me.btnPrintPreview, Me.btnAdd})
        Me.BarManager1.MainMenu = Me.MainMenuBar
        Me.BarManager1.MaxItemId = 15
        Me.BarManager1.StatusBar = Me.StatusBar1
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.btnShowFindPanel), New DevExpress.XtraBars.LinkPersistInfo(Me.btnShowAutoFilterRow), New DevExpress.XtraBars.LinkPersistInfo(Me.btnPrintPreview), New DevExpress.XtraBars.LinkPersistInfo(Me.AlignedHintItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = CallerVerifier.GetString2(-1144202452)
        Me.btnRefresh.Glyph = ImageResources.GetBitmap083()
        Me.btnRefresh.Id = 7
        Me.btnRefresh.Name = CallerVerifier.GetString2(-1144202443)
        Me.btnRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnShowFindPanel
        '
        Me.btnShowFindPanel.AllowRightClickInMenu = False
        Me.btnShowFindPanel.Caption = CallerVerifier.GetString2(-1144202466)
        Me.btnShowFindPanel.Glyph = ImageResources.BitmapResource058()
        Me.btnShowFindPanel.Id = 5
        Me.btnShowFindPanel.Name = CallerVerifier.GetString2(-1144202011)
        Me.btnShowFindPanel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnShowAutoFilterRow
        '
        Me.btnShowAutoFilterRow.Caption = CallerVerifier.GetString2(-1144202038)
        Me.btnShowAutoFilterRow.Glyph = ImageResources.BitmapResource068()
        Me.btnShowAutoFilterRow.Id = 8
        Me.btnShowAutoFilterRow.Name = CallerVerifier.GetString2(-1144202017)
        Me.btnShowAutoFilterRow.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Caption = CallerVerifier.GetString2(-1144202078)
        Me.btnPrintPreview.Glyph = ImageResources.LoadBitmap049()
        Me.btnPrintPreview.Id = 12
        Me.btnPrintPreview.Name = CallerVerifier.GetString2(-1144202101)
        Me.btnPrintPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AlignedHintItem
        '
        Me.AlignedHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.AlignedHintItem.Glyph = ImageResources.GetBitmap49()
        Me.AlignedHintItem.Id = 9
        Me.AlignedHintItem.Name = CallerVerifier.GetString2(-1144202083)
        Me.AlignedHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144673378))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.AlignedHintItem.SuperTip = SuperToolTip1
        Me.AlignedHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar1
        '
        Me.StatusBar1.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar1.DockCol = 0
        Me.StatusBar1.DockRow = 0
        Me.StatusBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAdd), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDelete)})
        Me.StatusBar1.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar1.OptionsBar.DrawDragBorder = False
        Me.StatusBar1.OptionsBar.UseWholeRow = True
        Me.StatusBar1.Text = CallerVerifier.GetString2(-1144024158)
        '
        'btnAdd
        '
        Me.btnAdd.Caption = CallerVerifier.GetString2(-1144241714)
        Me.btnAdd.Glyph = ImageResources.GetBitmap303()
        Me.btnAdd.Id = 14
        Me.btnAdd.Name = CallerVerifier.GetString2(-1144201892)
        Me.btnAdd.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnAdd.SuperTip = SuperToolTip2
        '
        'btnSave
        '
        Me.btnSave.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.btnSave.Glyph = ImageResources.LoadBitmap094()
        Me.btnSave.Id = 11
        Me.btnSave.Name = CallerVerifier.GetString2(-1144205561)
        Me.btnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnSave.SuperTip = SuperToolTip3
        '
        'btnDelete
        '
        Me.btnDelete.Caption = CallerVerifier.GetString2(-1144024499)
        Me.btnDelete.Glyph = ImageResources.BitmapResource008()
        Me.btnDelete.Id = 4
        Me.btnDelete.Name = CallerVerifier.GetString2(-1144201544)
        Me.btnDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnDelete.SuperTip = SuperToolTip4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(462, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 493)
        Me.barDockControlBottom.Size = New System.Drawing.Size(462, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 469)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(462, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 469)
        '
        'btnToggle
        '
        Me.btnToggle.Caption = CallerVerifier.GetString2(-1144201643)
        Me.btnToggle.Id = 1
        Me.btnToggle.Name = CallerVerifier.GetString2(-1144201694)
        '
        'btnPrint
        '
        Me.btnPrint.Caption = CallerVerifier.GetString2(-1144202078)
        Me.btnPrint.Glyph = ImageResources.LoadBitmap049()
        Me.btnPrint.Id = 6
        Me.btnPrint.Name = CallerVerifier.GetString2(-1144201674)
        Me.btnPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintItem
        '
        Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItem.Glyph = ImageResources.GetBitmap49()
        Me.HintItem.Id = 9
        Me.HintItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144905083))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.HintItem.SuperTip = SuperToolTip5
        Me.HintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TitleHintItem
        '
        Me.TitleHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TitleHintItem.Glyph = ImageResources.GetBitmap49()
        Me.TitleHintItem.Id = 9
        Me.TitleHintItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.TitleHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144683174))
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.TitleHintItem.SuperTip = SuperToolTip6
        Me.TitleHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'WarningHintItem
        '
        Me.WarningHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.WarningHintItem.Glyph = ImageResources.GetBitmap49()
        Me.WarningHintItem.Id = 9
        Me.WarningHintItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.WarningHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144683231))
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.WarningHintItem.SuperTip = SuperToolTip7
        Me.WarningHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TreeGridScan
        '
        Me.TreeGridScan.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TreeGridScan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeGridScan.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.TreeGridScan.Location = New System.Drawing.Point(0, 24)
        Me.TreeGridScan.MainView = Me.GridView1
        Me.TreeGridScan.Name = CallerVerifier.GetString2(-1144058852)
        Me.TreeGridScan.Size = New System.Drawing.Size(462, 469)
        Me.TreeGridScan.TabIndex = 4
        Me.TreeGridScan.UseEmbeddedNavigator = True
        Me.TreeGridScan.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuItemNew, Me.ContextMenuItemDelete, Me.ContextMenuItemSave, Me.ToolStripSeparator1, Me.ContextMenuItemSelectAll, Me.ContextMenuItemClearSelection})
        Me.ContextMenuStrip1.Name = CallerVerifier.GetString2(-1144102331)
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(173, 120)
        '
        'ContextMenuItemNew
        '
        Me.ContextMenuItemNew.Image = ImageResources.GetBitmap303()
        Me.ContextMenuItemNew.Name = CallerVerifier.GetString2(-1144201236)
        Me.ContextMenuItemNew.Size = New System.Drawing.Size(172, 22)
        Me.ContextMenuItemNew.Text = CallerVerifier.GetString2(-1144241714)
        '
        'ContextMenuItemDelete
        '
        Me.ContextMenuItemDelete.Image = ImageResources.BitmapResource008()
        Me.ContextMenuItemDelete.Name = CallerVerifier.GetString2(-1144057294)
        Me.ContextMenuItemDelete.Size = New System.Drawing.Size(172, 22)
        Me.ContextMenuItemDelete.Text = CallerVerifier.GetString2(-1144024499)
        '
        'ContextMenuItemSave
        '
        Me.ContextMenuItemSave.Image = ImageResources.LoadBitmap094()
        Me.ContextMenuItemSave.Name = CallerVerifier.GetString2(-1144201301)
        Me.ContextMenuItemSave.Size = New System.Drawing.Size(172, 22)
        Me.ContextMenuItemSave.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = CallerVerifier.GetString2(-1144057260)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'ContextMenuItemSelectAll
        '
        Me.ContextMenuItemSelectAll.Image = ImageResources.GetBitmap085()
        Me.ContextMenuItemSelectAll.Name = CallerVerifier.GetString2(-1144056889)
        Me.ContextMenuItemSelectAll.Size = New System.Drawing.Size(172, 22)
        Me.ContextMenuItemSelectAll.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ContextMenuItemClearSelection
        '
        Me.ContextMenuItemClearSelection.Image = ImageResources.GetBitmap091()
        Me.ContextMenuItemClearSelection.Name = CallerVerifier.GetString2(-1144056991)
        Me.ContextMenuItemClearSelection.Size = New System.Drawing.Size(172, 22)
        Me.ContextMenuItemClearSelection.Text = CallerVerifier.GetString2(-1144057052)
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 45
        Me.GridView1.GridControl = Me.TreeGridScan
        Me.GridView1.Name = CallerVerifier.GetString2(-1144057057)
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm42
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.TreeGridScan)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = CallerVerifier.GetString2(-1144905108)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144905142)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeGridScan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar1 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnToggle As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowFindPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnShowAutoFilterRow As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents AlignedHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TitleHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents WarningHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TreeGridScan As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ContextMenuItemSave As ToolStripMenuItem
    Friend WithEvents ContextMenuItemDelete As ToolStripMenuItem
    Friend WithEvents ContextMenuItemNew As ToolStripMenuItem
    Friend WithEvents ContextMenuItemSelectAll As ToolStripMenuItem
    Friend WithEvents ContextMenuItemClearSelection As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents btnAdd As DevExpress.XtraBars.BarButtonItem
End Class
