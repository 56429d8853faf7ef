<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm48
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
    Dim ToolTipItem56 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm48))
    Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
    Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
    Me.MainBar = New DevExpress.XtraBars.Bar()
    Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
    Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
    Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
    Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
    Me.SecondHintItem = New DevExpress.XtraBars.BarStaticItem()
    Me.StatusBar = New DevExpress.XtraBars.Bar()
    Me.NewRowItem = New DevExpress.XtraBars.BarButtonItem()
    Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
    Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
    Me.FormatValueItem = New DevExpress.XtraBars.BarButtonItem()
    Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
    Me.TopDock = New DevExpress.XtraBars.BarDockControl()
    Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
    Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
    Me.RightDock = New DevExpress.XtraBars.BarDockControl()
    Me.AutoSaveItem = New DevExpress.XtraBars.BarCheckItem()
    Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
    Me.FirstHintItem = New DevExpress.XtraBars.BarStaticItem()
    Me.ThirdHintItem = New DevExpress.XtraBars.BarStaticItem()
    Me.FourthHintItem = New DevExpress.XtraBars.BarStaticItem()
    Me.DataGrid = New DevExpress.XtraGrid.GridControl()
    Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
    Me.FormatValueMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
    CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GridContextMenu.SuspendLayout()
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AutoSaveItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.SecondHintItem, Me.SaveItem, Me.PrintItem, Me.NewRowItem, Me.FormatValueItem, Me.OpenItem})
    Me.BarManager.MainMenu = Me.MainBar
    Me.BarManager.MaxItemId = 18
    Me.BarManager.StatusBar = Me.StatusBar
    '
    'MainBar
    '
    Me.MainBar.BarName = "Main menu"
    Me.MainBar.DockCol = 0
    Me.MainBar.DockRow = 0
    Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondHintItem)})
    Me.MainBar.OptionsBar.AllowQuickCustomization = False
    Me.MainBar.OptionsBar.DrawDragBorder = False
    Me.MainBar.OptionsBar.MultiLine = True
    Me.MainBar.OptionsBar.UseWholeRow = True
    Me.MainBar.Text = "Main menu"
    '
    'RefreshItem
    '
    Me.RefreshItem.Caption = "تازه کردن"
    Me.RefreshItem.Id = 7
    Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
    Me.RefreshItem.Name = "RefreshItem"
    Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'FindPanelItem
    '
    Me.FindPanelItem.AllowRightClickInMenu = False
    Me.FindPanelItem.Caption = "جعبه جستحو"
    Me.FindPanelItem.Id = 5
    Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
    Me.FindPanelItem.Name = "FindPanelItem"
    Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'AutoFilterItem
    '
    Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
    Me.AutoFilterItem.Id = 8
    Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
    Me.AutoFilterItem.Name = "AutoFilterItem"
    Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'PrintItem
    '
    Me.PrintItem.Caption = "چـــاپ"
    Me.PrintItem.Id = 12
    Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
    Me.PrintItem.Name = "PrintItem"
    Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'SecondHintItem
    '
    Me.SecondHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.SecondHintItem.Id = 9
    Me.SecondHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
    Me.SecondHintItem.Name = "SecondHintItem"
    Me.SecondHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem1.Text = "آزاد کردن ردیف از قفل شـــــدن در صورت اجرایی شدن دکمه"
    ToolTipItem56.LeftIndent = 6
    ToolTipItem56.Text = resources.GetString("ToolTipItem56.Text")
    ToolTipTitleItem2.LeftIndent = 6
    ToolTipTitleItem2.Text = "SHIFT + CTRL + U"
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem56)
    SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
    SuperToolTip1.Items.Add(ToolTipTitleItem2)
    Me.SecondHintItem.SuperTip = SuperToolTip1
    '
    'StatusBar
    '
    Me.StatusBar.BarName = "Status bar"
    Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
    Me.StatusBar.DockCol = 0
    Me.StatusBar.DockRow = 0
    Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
    Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FormatValueItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem)})
    Me.StatusBar.OptionsBar.AllowQuickCustomization = False
    Me.StatusBar.OptionsBar.DrawDragBorder = False
    Me.StatusBar.OptionsBar.UseWholeRow = True
    Me.StatusBar.Text = "Status bar"
    '
    'NewRowItem
    '
    Me.NewRowItem.Caption = "افزودن سطر جدید F5"
    Me.NewRowItem.Id = 14
    Me.NewRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
    Me.NewRowItem.Name = "NewRowItem"
    Me.NewRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
    ToolTipItem1.LeftIndent = 6
    ToolTipItem1.Text = CallerVerifier.GetString2(-1144025058)
    SuperToolTip2.Items.Add(ToolTipTitleItem3)
    SuperToolTip2.Items.Add(ToolTipItem1)
    Me.NewRowItem.SuperTip = SuperToolTip2
    '
    'SaveItem
    '
    Me.SaveItem.Caption = CallerVerifier.GetString2(-1144025067)
    Me.SaveItem.Id = 11
    Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
    Me.SaveItem.Name = "SaveItem"
    Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
    ToolTipItem2.LeftIndent = 6
    ToolTipItem2.Text = CallerVerifier.GetString2(-1144024627)
    SuperToolTip3.Items.Add(ToolTipTitleItem4)
    SuperToolTip3.Items.Add(ToolTipItem2)
    Me.SaveItem.SuperTip = SuperToolTip3
    '
    'DeleteItem
    '
    Me.DeleteItem.Caption = "حذف سطر جاری F6"
    Me.DeleteItem.Id = 4
    Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
    Me.DeleteItem.Name = "DeleteItem"
    Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
    ToolTipItem3.LeftIndent = 6
    ToolTipItem3.Text = CallerVerifier.GetString2(-1144024539)
    SuperToolTip4.Items.Add(ToolTipTitleItem5)
    SuperToolTip4.Items.Add(ToolTipItem3)
    Me.DeleteItem.SuperTip = SuperToolTip4
    '
    'FormatValueItem
    '
    Me.FormatValueItem.Caption = CallerVerifier.GetString2(-1144660004)
    Me.FormatValueItem.Id = 15
    Me.FormatValueItem.ImageOptions.Image = ImageResources.GetBitmap1164()
    Me.FormatValueItem.Name = "FormatValueItem"
    Me.FormatValueItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'OpenItem
    '
    Me.OpenItem.Caption = CallerVerifier.GetString2(-1144130321)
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
    'AutoSaveItem
    '
    Me.AutoSaveItem.Caption = CallerVerifier.GetString2(-1144201643)
    Me.AutoSaveItem.Id = 1
    Me.AutoSaveItem.Name = "AutoSaveItem"
    '
    'PrintPreviewItem
    '
    Me.PrintPreviewItem.Caption = "چـــاپ"
    Me.PrintPreviewItem.Id = 6
    Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
    Me.PrintPreviewItem.Name = "PrintPreviewItem"
    Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'FirstHintItem
    '
    Me.FirstHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.FirstHintItem.Id = 9
    Me.FirstHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
    Me.FirstHintItem.Name = "FirstHintItem"
    Me.FirstHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem6.Text = "انتخاب کلی ردیف ها F4"
    ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
    ToolTipItem4.Appearance.Options.UseImage = True
    ToolTipItem4.ImageOptions.Image = ImageResources.GetBitmap48()
    ToolTipItem4.LeftIndent = 6
    ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
    ToolTipTitleItem7.LeftIndent = 6
    ToolTipTitleItem7.Text = "CTRL + A"
    SuperToolTip5.Items.Add(ToolTipTitleItem6)
    SuperToolTip5.Items.Add(ToolTipItem4)
    SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
    SuperToolTip5.Items.Add(ToolTipTitleItem7)
    Me.FirstHintItem.SuperTip = SuperToolTip5
    '
    'ThirdHintItem
    '
    Me.ThirdHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.ThirdHintItem.Id = 9
    Me.ThirdHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
    Me.ThirdHintItem.Name = "ThirdHintItem"
    Me.ThirdHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem8.Text = "انتخاب کلی ردیف ها F4"
    ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
    ToolTipItem5.Appearance.Options.UseImage = True
    ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
    ToolTipItem5.LeftIndent = 6
    ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
    ToolTipTitleItem9.LeftIndent = 6
    ToolTipTitleItem9.Text = "CTRL + A"
    SuperToolTip6.Items.Add(ToolTipTitleItem8)
    SuperToolTip6.Items.Add(ToolTipItem5)
    SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
    SuperToolTip6.Items.Add(ToolTipTitleItem9)
    Me.ThirdHintItem.SuperTip = SuperToolTip6
    '
    'FourthHintItem
    '
    Me.FourthHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    Me.FourthHintItem.Id = 9
    Me.FourthHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
    Me.FourthHintItem.Name = "FourthHintItem"
    Me.FourthHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    ToolTipTitleItem10.Text = "انتخاب کلی ردیف ها F4"
    ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
    ToolTipItem6.Appearance.Options.UseImage = True
    ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
    ToolTipItem6.LeftIndent = 6
    ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
    ToolTipTitleItem11.LeftIndent = 6
    ToolTipTitleItem11.Text = "CTRL + A"
    SuperToolTip7.Items.Add(ToolTipTitleItem10)
    SuperToolTip7.Items.Add(ToolTipItem6)
    SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
    SuperToolTip7.Items.Add(ToolTipTitleItem11)
    Me.FourthHintItem.SuperTip = SuperToolTip7
    '
    'DataGrid
    '
    Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
    Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
    Me.DataGrid.Location = New System.Drawing.Point(0, 24)
    Me.DataGrid.MainView = Me.GridView
    Me.DataGrid.Name = "DataGrid"
    Me.DataGrid.Size = New System.Drawing.Size(525, 470)
    Me.DataGrid.TabIndex = 4
    Me.DataGrid.UseEmbeddedNavigator = True
    Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
    '
    'GridContextMenu
    '
    Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.FirstSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondSeparator, Me.FormatValueMenuItem, Me.OpenMenuItem})
    Me.GridContextMenu.Name = "GridContextMenu"
    Me.GridContextMenu.Size = New System.Drawing.Size(173, 170)
    '
    'AddRowMenuItem
    '
    Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
    Me.AddRowMenuItem.Name = "AddRowMenuItem"
    Me.AddRowMenuItem.Size = New System.Drawing.Size(172, 22)
    Me.AddRowMenuItem.Text = "افزودن سطر جدید F5"
    '
    'DeleteMenuItem
    '
    Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
    Me.DeleteMenuItem.Name = "DeleteMenuItem"
    Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
    Me.DeleteMenuItem.Text = "حذف سطر جاری F6"
    '
    'SaveMenuItem
    '
    Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
    Me.SaveMenuItem.Name = "SaveMenuItem"
    Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
    Me.SaveMenuItem.Text = CallerVerifier.GetString2(-1144025067)
    '
    'FirstSeparator
    '
    Me.FirstSeparator.Name = "FirstSeparator"
    Me.FirstSeparator.Size = New System.Drawing.Size(169, 6)
    '
    'SelectAllMenuItem
    '
    Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
    Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
    Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
    Me.SelectAllMenuItem.Text = "انتخاب کلی ردیف"
    '
    'ClearSelectionMenuItem
    '
    Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
    Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
    Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
    Me.ClearSelectionMenuItem.Text = "پاک کردن انتخاب"
    '
    'SecondSeparator
    '
    Me.SecondSeparator.Name = "SecondSeparator"
    Me.SecondSeparator.Size = New System.Drawing.Size(169, 6)
    '
    'FormatValueMenuItem
    '
    Me.FormatValueMenuItem.Image = ImageResources.GetBitmap1164()
    Me.FormatValueMenuItem.Name = "FormatValueMenuItem"
    Me.FormatValueMenuItem.Size = New System.Drawing.Size(172, 22)
    Me.FormatValueMenuItem.Text = CallerVerifier.GetString2(-1144660004)
    '
    'OpenMenuItem
    '
    Me.OpenMenuItem.Image = ImageResources.GetBitmap1214()
    Me.OpenMenuItem.Name = "OpenMenuItem"
    Me.OpenMenuItem.Size = New System.Drawing.Size(172, 22)
    Me.OpenMenuItem.Text = CallerVerifier.GetString2(-1144130321)
    '
    'GridView
    '
    Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
    Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
    Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
    Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
    Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.GridView.ColumnPanelRowHeight = 45
    Me.GridView.GridControl = Me.DataGrid
    Me.GridView.Name = "GridView"
    Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
    Me.GridView.OptionsSelection.MultiSelect = True
    Me.GridView.OptionsView.EnableAppearanceEvenRow = True
    Me.GridView.OptionsView.EnableAppearanceOddRow = True
    Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
    Me.GridView.OptionsView.RowAutoHeight = True
    Me.GridView.OptionsView.ShowGroupPanel = False
    '
    'frmDataGrid
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(525, 520)
    Me.Controls.Add(Me.DataGrid)
    Me.Controls.Add(Me.LeftDock)
    Me.Controls.Add(Me.RightDock)
    Me.Controls.Add(Me.BottomDock)
    Me.Controls.Add(Me.TopDock)
    Me.Name = "frmDataGrid"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "frmDataGrid"
    CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GridContextMenu.ResumeLayout(False)
    CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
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
  Friend WithEvents AutoSaveItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
  Friend WithEvents FirstHintItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents SecondHintItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents ThirdHintItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents FourthHintItem As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
  Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
  Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents NewRowItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents FormatValueItem As DevExpress.XtraBars.BarButtonItem
  Friend WithEvents FormatValueMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
End Class
