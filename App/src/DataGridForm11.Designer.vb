<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm11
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm11))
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
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SpacerStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NormalizeItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.OptionsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TipStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ExtraStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.NormalizeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionsCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterItem, Me.SpacerStaticItem, Me.SaveItem, Me.PrintItem, Me.AddRowItem, Me.NormalizeItem, Me.OpenItem})
        Me.BarManager1.MainMenu = Me.MainBar
        Me.BarManager1.MaxItemId = 18
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SpacerStaticItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Yenile"
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Arama paneli"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Otomatik filtre"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Yazdır"
        Me.PrintItem.Id = 12
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SpacerStaticItem
        '
        Me.SpacerStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SpacerStaticItem.Id = 9
        Me.SpacerStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.SpacerStaticItem.Name = "SpacerStaticItem"
        Me.SpacerStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Kaydet"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Tüm Satırları Kaydet"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "F6"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.SpacerStaticItem.SuperTip = SuperToolTip1
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Durum Çubuğu"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NormalizeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Durum Çubuğu"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Yeni satır ekle"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Yeni Satır"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Listeye yeni satır ekler (F5)"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Kaydet"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Kaydet"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Tüm satırları kaydeder (F6)"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Sil"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Sil"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Seçili satırları siler (F7)"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'NormalizeItem
        '
        Me.NormalizeItem.Caption = "Dosya seç"
        Me.NormalizeItem.Id = 15
        Me.NormalizeItem.ImageOptions.Image = ImageResources.GetBitmap1164()
        Me.NormalizeItem.Name = "NormalizeItem"
        Me.NormalizeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenItem
        '
        Me.OpenItem.Caption = "Dosyayı aç"
        Me.OpenItem.Id = 17
        Me.OpenItem.ImageOptions.Image = ImageResources.GetBitmap1214()
        Me.OpenItem.Name = "OpenItem"
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Size = New System.Drawing.Size(525, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 494)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Size = New System.Drawing.Size(525, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Size = New System.Drawing.Size(0, 470)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(525, 24)
        Me.RightDock.Manager = Me.BarManager1
        Me.RightDock.Size = New System.Drawing.Size(0, 470)
        '
        'OptionsCheckItem
        '
        Me.OptionsCheckItem.Caption = "Şablon yap"
        Me.OptionsCheckItem.Id = 1
        Me.OptionsCheckItem.Name = "OptionsCheckItem"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Yazdır"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnStaticItem
        '
        Me.ColumnStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ColumnStaticItem.Id = 9
        Me.ColumnStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ColumnStaticItem.Name = "ColumnStaticItem"
        Me.ColumnStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Şablona Ekle"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Formu şablona ekler, otomatik kullanılması sağlanır!"
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Şablon"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.ColumnStaticItem.SuperTip = SuperToolTip5
        '
        'TipStaticItem
        '
        Me.TipStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TipStaticItem.Id = 9
        Me.TipStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.TipStaticItem.Name = "TipStaticItem"
        Me.TipStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Şablona Ekle"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Formu şablona ekler, otomatik kullanılması sağlanır!"
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Şablon"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.TipStaticItem.SuperTip = SuperToolTip6
        '
        'ExtraStaticItem
        '
        Me.ExtraStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ExtraStaticItem.Id = 9
        Me.ExtraStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ExtraStaticItem.Name = "ExtraStaticItem"
        Me.ExtraStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Şablona Ekle"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Formu şablona ekler, otomatik kullanılması sağlanır!"
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Şablon"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.ExtraStaticItem.SuperTip = SuperToolTip7
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.GridContextMenu
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(0, 24)
        Me.Grid.MainView = Me.View
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(525, 470)
        Me.Grid.TabIndex = 4
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.View})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondMenuSeparator, Me.NormalizeMenuItem, Me.OpenMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 170)
        '
        'AddMenuItem
        '
        Me.AddMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddMenuItem.Name = "AddMenuItem"
        Me.AddMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddMenuItem.Text = "Yeni satır ekle"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = "Sil"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = "Kaydet"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = "Tümünü seç"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = "Seçimi kaldır"
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = "SecondMenuSeparator"
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'NormalizeMenuItem
        '
        Me.NormalizeMenuItem.Image = ImageResources.GetBitmap1164()
        Me.NormalizeMenuItem.Name = "NormalizeMenuItem"
        Me.NormalizeMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.NormalizeMenuItem.Text = "Dosya seç"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetBitmap1214()
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OpenMenuItem.Text = "Dosyayı aç"
        '
        'View
        '
        Me.View.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.View.Appearance.HeaderPanel.Options.UseFont = True
        Me.View.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.View.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.View.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.View.ColumnPanelRowHeight = 45
        Me.View.GridControl = Me.Grid
        Me.View.Name = "View"
        Me.View.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.View.OptionsSelection.MultiSelect = True
        Me.View.OptionsView.EnableAppearanceEvenRow = True
        Me.View.OptionsView.EnableAppearanceOddRow = True
        Me.View.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.View.OptionsView.RowAutoHeight = True
        Me.View.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("DataGridForm11.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DataGridForm11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Personel Yönetim"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SpacerStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TipStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ExtraStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NormalizeItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NormalizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
End Class
