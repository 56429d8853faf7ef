<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class DataGridEditForm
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridEditForm))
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
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FormatValueItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.DisplayItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.NoteItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TipItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.FormatMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.DisplayItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintItem, Me.RefreshItem, Me.AutoFilterItem, Me.HintItem, Me.SaveItem, Me.PrintPreviewItem, Me.AddRowItem, Me.FormatValueItem, Me.OpenItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 18
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Custom 3"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HintItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Custom 3"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "btnPrint"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "جستجوی سریع"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "btnShowFindPanel"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "فیلتر خودکار"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "btnShowAutoFilterRow"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "btnNewRow"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintItem
        '
        Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItem.Id = 9
        Me.HintItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintItem.Name = "barStaticItem1"
        Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Appearance Settings..."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Drag the background to select a different gradient."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.HintItem.SuperTip = SuperToolTip1
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 2"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FormatValueItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 2"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "افزودن ردیف جدید"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "btnEdit"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Undo"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Undo your most recent action."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "ذخیره تغییرات"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "btnShowGroups"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Cut"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Cuts the selected text from the document and copies it to the clipboard."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "حذف ردیف"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "barStaticItem3"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Copy"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Copies the selected text to the clipboard."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'FormatValueItem
        '
        Me.FormatValueItem.Caption = CallerVerifier.GetString2(-1144673316)
        Me.FormatValueItem.Id = 15
        Me.FormatValueItem.ImageOptions.Image = ImageResources.GetBitmap1164()
        Me.FormatValueItem.Name = "btnExportGhidetor"
        Me.FormatValueItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenItem
        '
        Me.OpenItem.Caption = "باز کردن فایل"
        Me.OpenItem.Id = 17
        Me.OpenItem.ImageOptions.Image = ImageResources.GetBitmap1214()
        Me.OpenItem.Name = "DeleteRowToolStripMenuItem1"
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(525, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 494)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(525, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 470)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(525, 24)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 470)
        '
        'DisplayItem
        '
        Me.DisplayItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.DisplayItem.Id = 1
        Me.DisplayItem.Name = "barCheckItem1"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintItem.Id = 6
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "barStaticItem2"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoItem
        '
        Me.InfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItem.Id = 9
        Me.InfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoItem.Name = "BarStaticItem1"
        Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.InfoItem.SuperTip = SuperToolTip5
        '
        'NoteItem
        '
        Me.NoteItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.NoteItem.Id = 9
        Me.NoteItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.NoteItem.Name = "BarStaticItem2"
        Me.NoteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.NoteItem.SuperTip = SuperToolTip6
        '
        'TipItem
        '
        Me.TipItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TipItem.Id = 9
        Me.TipItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.TipItem.Name = "BarStaticItem3"
        Me.TipItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.TipItem.SuperTip = SuperToolTip7
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(525, 470)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.FirstSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondSeparator, Me.FormatMenuItem, Me.OpenMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 170)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = "AddNewRowToolStripMenuItem"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddRowMenuItem.Text = "افزودن ردیف جدید"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = "حذف ردیف"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "CommitRowToolStripMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = "ذخیره تغییرات"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "ToolStripSeparator1"
        Me.FirstSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = "انتخاب همه"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionToolStripMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = "لغو انتخاب همه"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "ToolStripSeparator2"
        Me.SecondSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'FormatMenuItem
        '
        Me.FormatMenuItem.Image = ImageResources.GetBitmap1164()
        Me.FormatMenuItem.Name = CallerVerifier.GetString2(-1144660047)
        Me.FormatMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FormatMenuItem.Text = CallerVerifier.GetString2(-1144660004)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetBitmap1214()
        Me.OpenMenuItem.Name = "OpenFileToolStripMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OpenMenuItem.Text = "باز کردن فایل"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("B Nazanin", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 45
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.Name = "GridView1"
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'DataGridEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "BonusPointRules"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ویرایش قوانین روش امتیاز بندی"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DisplayItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents NoteItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TipItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FormatValueItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FormatMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
End Class
