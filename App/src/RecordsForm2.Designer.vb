<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordsForm2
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
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordsForm2))
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ItemManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportMenu = New DevExpress.XtraBars.BarSubItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportReportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportDataItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HintLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DateEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.DateRepository = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.ApplyAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.EditBar = New DevExpress.XtraBars.Bar()
        Me.LookupItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchRepository = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.MessageLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CountLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.SumLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.KeyLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenDetailMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HelpLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.ExtraCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GlyphToggleItem = New DevExpress.XtraBars.BarCheckItem()
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateRepository.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemManager
        '
        Me.ItemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.EditBar})
        Me.ItemManager.DockControls.Add(Me.TopDock)
        Me.ItemManager.DockControls.Add(Me.BottomDock)
        Me.ItemManager.DockControls.Add(Me.LeftDock)
        Me.ItemManager.DockControls.Add(Me.RightDock)
        Me.ItemManager.Form = Me
        Me.ItemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.HintLabel, Me.SaveItem, Me.PrintItem, Me.DateEditItem, Me.ApplyAllItem, Me.ExportMenu, Me.ExportReportItem, Me.ExportDataItem, Me.OpenRowItem, Me.LookupItem, Me.MessageLabel, Me.HelpLabel, Me.GlyphToggleItem})
        Me.ItemManager.MainMenu = Me.MainBar
        Me.ItemManager.MaxItemId = 26
        Me.ItemManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.DateRepository, Me.SearchRepository})
        Me.ItemManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.GlyphToggleItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpLabel), New DevExpress.XtraBars.LinkPersistInfo(Me.HintLabel)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportMenu
        '
        Me.ExportMenu.Caption = CallerVerifier.GetString2(-1144023352)
        Me.ExportMenu.Glyph = ImageResources.LoadBitmap058()
        Me.ExportMenu.Id = 17
        Me.ExportMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportReportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportDataItem)})
        Me.ExportMenu.Name = CallerVerifier.GetString2(-1144023530)
        Me.ExportMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144344313)
        Me.PrintItem.Id = 12
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144202101)
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportReportItem
        '
        Me.ExportReportItem.Caption = CallerVerifier.GetString2(-1144683638)
        Me.ExportReportItem.Id = 18
        Me.ExportReportItem.Name = CallerVerifier.GetString2(-1144022548)
        '
        'ExportDataItem
        '
        Me.ExportDataItem.Caption = CallerVerifier.GetString2(-1144683667)
        Me.ExportDataItem.Id = 19
        Me.ExportDataItem.Name = CallerVerifier.GetString2(-1144023410)
        '
        'HintLabel
        '
        Me.HintLabel.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintLabel.Glyph = ImageResources.GetBitmap49()
        Me.HintLabel.Id = 9
        Me.HintLabel.Name = CallerVerifier.GetString2(-1144202083)
        Me.HintLabel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144673378))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144683696)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.HintLabel.SuperTip = SuperToolTip1
        Me.HintLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DateEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenRowItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'SaveItem
        '
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = CallerVerifier.GetString2(-1144205561)
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SaveItem.SuperTip = SuperToolTip2
        '
        'DateEditItem
        '
        Me.DateEditItem.Caption = CallerVerifier.GetString2(-1144683461)
        Me.DateEditItem.Edit = Me.DateRepository
        Me.DateEditItem.Id = 15
        Me.DateEditItem.Name = CallerVerifier.GetString2(-1144683506)
        Me.DateEditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.DateEditItem.Width = 80
        '
        'DateRepository
        '
        Me.DateRepository.AutoHeight = False
        Me.DateRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateRepository.Name = CallerVerifier.GetString2(-1144683501)
        Me.DateRepository.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'ApplyAllItem
        '
        Me.ApplyAllItem.Caption = CallerVerifier.GetString2(-1144683011)
        Me.ApplyAllItem.Glyph = ImageResources.GetBitmap0082()
        Me.ApplyAllItem.Id = 16
        Me.ApplyAllItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.ApplyAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenRowItem
        '
        Me.OpenRowItem.Caption = CallerVerifier.GetString2(-1144022869)
        Me.OpenRowItem.Glyph = ImageResources.GetBitmap410()
        Me.OpenRowItem.Id = 20
        Me.OpenRowItem.Name = CallerVerifier.GetString2(-1144683100)
        Me.OpenRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditBar
        '
        Me.EditBar.BarName = CallerVerifier.GetString2(-1144683133)
        Me.EditBar.DockCol = 0
        Me.EditBar.DockRow = 1
        Me.EditBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.EditBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LookupItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MessageLabel)})
        Me.EditBar.Text = CallerVerifier.GetString2(-1144683133)
        '
        'LookupItem
        '
        Me.LookupItem.Caption = CallerVerifier.GetString2(-1144683108)
        Me.LookupItem.Edit = Me.SearchRepository
        Me.LookupItem.Id = 22
        Me.LookupItem.Name = CallerVerifier.GetString2(-1144683155)
        Me.LookupItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.LookupItem.Width = 80
        '
        'SearchRepository
        '
        Me.SearchRepository.AutoHeight = False
        Me.SearchRepository.Name = CallerVerifier.GetString2(-1144309671)
        '
        'MessageLabel
        '
        Me.MessageLabel.Id = 23
        Me.MessageLabel.Name = CallerVerifier.GetString2(-1144683152)
        Me.MessageLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(732, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 491)
        Me.BottomDock.Size = New System.Drawing.Size(732, 29)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Size = New System.Drawing.Size(0, 438)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(732, 53)
        Me.RightDock.Size = New System.Drawing.Size(0, 438)
        '
        'FirstCheckItem
        '
        Me.FirstCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.FirstCheckItem.Id = 1
        Me.FirstCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CountLabel
        '
        Me.CountLabel.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CountLabel.Glyph = ImageResources.GetBitmap49()
        Me.CountLabel.Id = 9
        Me.CountLabel.Name = CallerVerifier.GetString2(-1144021480)
        Me.CountLabel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem3.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = ImageResources.GetBitmap48()
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString(CallerVerifier.GetString2(-1144683174))
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.CountLabel.SuperTip = SuperToolTip3
        Me.CountLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SumLabel
        '
        Me.SumLabel.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SumLabel.Glyph = ImageResources.GetBitmap49()
        Me.SumLabel.Id = 9
        Me.SumLabel.Name = CallerVerifier.GetString2(-1144233763)
        Me.SumLabel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144683231))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        Me.SumLabel.SuperTip = SuperToolTip4
        Me.SumLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'KeyLabel
        '
        Me.KeyLabel.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.KeyLabel.Glyph = ImageResources.GetBitmap49()
        Me.KeyLabel.Id = 9
        Me.KeyLabel.Name = CallerVerifier.GetString2(-1144201703)
        Me.KeyLabel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144683256))
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        Me.KeyLabel.SuperTip = SuperToolTip5
        Me.KeyLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.GridMenu
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(0, 53)
        Me.Grid.MainView = Me.MainView
        Me.Grid.Name = CallerVerifier.GetString2(-1144058852)
        Me.Grid.Size = New System.Drawing.Size(732, 438)
        Me.Grid.TabIndex = 4
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveMenuItem, Me.FirstMenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondMenuSeparator, Me.OpenDetailMenuItem})
        Me.GridMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridMenu.Size = New System.Drawing.Size(173, 104)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = CallerVerifier.GetString2(-1144025067)
        '
        'FirstMenuSeparator
        '
        Me.FirstMenuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.FirstMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'OpenDetailMenuItem
        '
        Me.OpenDetailMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenDetailMenuItem.Name = CallerVerifier.GetString2(-1144661036)
        Me.OpenDetailMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OpenDetailMenuItem.Text = CallerVerifier.GetString2(-1144320334)
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.ColumnPanelRowHeight = 45
        Me.MainView.GridControl = Me.Grid
        Me.MainView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainView.OptionsNavigation.EnterMoveNextColumn = True
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'HelpLabel
        '
        Me.HelpLabel.Glyph = ImageResources.GetBitmap47()
        Me.HelpLabel.Id = 24
        Me.HelpLabel.Name = CallerVerifier.GetString2(-1144303356)
        Me.HelpLabel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144683241)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144673353))
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144682810)
        SuperToolTip6.Items.Add(ToolTipTitleItem10)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        Me.HelpLabel.SuperTip = SuperToolTip6
        Me.HelpLabel.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ExtraCheckItem
        '
        Me.ExtraCheckItem.Caption = CallerVerifier.GetString2(-1144682986)
        Me.ExtraCheckItem.Glyph = ImageResources.GetBitmap203()
        Me.ExtraCheckItem.Id = 15
        Me.ExtraCheckItem.Name = CallerVerifier.GetString2(-1144682543)
        Me.ExtraCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ExtraCheckItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GlyphToggleItem
        '
        Me.GlyphToggleItem.Caption = CallerVerifier.GetString2(-1144682564)
        Me.GlyphToggleItem.Checked = True
        Me.GlyphToggleItem.Glyph = ImageResources.GetBitmap1123()
        Me.GlyphToggleItem.Id = 25
        Me.GlyphToggleItem.Name = CallerVerifier.GetString2(-1144682651)
        Me.GlyphToggleItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordsForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 520)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1144153490)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144682684)
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateRepository.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ItemManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CountLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SumLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents KeyLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DateEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents DateRepository As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents ApplyAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenDetailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExportReportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExportDataItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents EditBar As DevExpress.XtraBars.Bar
    Friend WithEvents LookupItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents MessageLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ExtraCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GlyphToggleItem As DevExpress.XtraBars.BarCheckItem
End Class
