#Region "Imports"
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataGridForm38
	Inherits DevExpress.XtraEditors.XtraForm

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'Do form clean-up.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'NOTE: Do NOT remove or modify this procedure; it is required by the Windows Form Designer.
	'Do NOT attempt to modify it in the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm38))
		Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
		Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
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
		Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
		Me.ShowFindPanelItem = New DevExpress.XtraBars.BarCheckItem()
		Me.ShowAutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
		Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
		Me.LastSavedItem = New DevExpress.XtraBars.BarStaticItem()
		Me.StatusBar = New DevExpress.XtraBars.Bar()
		Me.AddItem = New DevExpress.XtraBars.BarButtonItem()
		Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
		Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
		Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
		Me.CopyItem = New DevExpress.XtraBars.BarButtonItem()
		Me.CaptionItem = New DevExpress.XtraBars.BarStaticItem()
		Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
		Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
		Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
		Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
		Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
		Me.ColumnsCheckItem = New DevExpress.XtraBars.BarCheckItem()
		Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
		Me.TextEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
		Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
		Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
		Me.WarningItem = New DevExpress.XtraBars.BarStaticItem()
		Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
		Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
		CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextEditRepository, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ContextMenu.SuspendLayout()
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'BarManager1
		'
		Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
		Me.BarManager1.DockControls.Add(Me.TopDockControl)
		Me.BarManager1.DockControls.Add(Me.BottomDockControl)
		Me.BarManager1.DockControls.Add(Me.LeftDockControl)
		Me.BarManager1.DockControls.Add(Me.RightDockControl)
		Me.BarManager1.Form = Me
		Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ColumnsCheckItem, Me.DeleteItem, Me.ShowFindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.ShowAutoFilterItem, Me.LastSavedItem, Me.SaveItem, Me.PrintItem, Me.AddItem, Me.ExportItem, Me.CopyItem, Me.CaptionItem, Me.StatusItem})
		Me.BarManager1.MainMenu = Me.MainBar
		Me.BarManager1.MaxItemId = 20
		Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TextEditRepository})
		Me.BarManager1.StatusBar = Me.StatusBar
		'
		'MainBar
		'
		Me.MainBar.BarName = "فهرست سایت"
		Me.MainBar.DockCol = 0
		Me.MainBar.DockRow = 0
		Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowAutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LastSavedItem)})
		Me.MainBar.OptionsBar.AllowQuickCustomization = False
		Me.MainBar.OptionsBar.DrawDragBorder = False
		Me.MainBar.OptionsBar.MultiLine = True
		Me.MainBar.OptionsBar.UseWholeRow = True
		Me.MainBar.Text = "فهرست سایت"
		'
		'RefreshItem
		'
		Me.RefreshItem.Caption = "راهنما"
		Me.RefreshItem.Id = 7
		Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
		Me.RefreshItem.Name = "RefreshItem"
		Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'ShowFindPanelItem
		'
		Me.ShowFindPanelItem.AllowRightClickInMenu = False
		Me.ShowFindPanelItem.Caption = "جستجو"
		Me.ShowFindPanelItem.Id = 5
		Me.ShowFindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
		Me.ShowFindPanelItem.Name = "ShowFindPanelItem"
		Me.ShowFindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'ShowAutoFilterItem
		'
		Me.ShowAutoFilterItem.Caption = "پیش نمایش چاپ"
		Me.ShowAutoFilterItem.Id = 8
		Me.ShowAutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
		Me.ShowAutoFilterItem.Name = "ShowAutoFilterItem"
		Me.ShowAutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'PrintItem
		'
		Me.PrintItem.Caption = "چاپ طراحی"
		Me.PrintItem.Id = 12
		Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
		Me.PrintItem.Name = "PrintItem"
		Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'LastSavedItem
		'
		Me.LastSavedItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
		Me.LastSavedItem.Id = 9
		Me.LastSavedItem.ImageOptions.Image = ImageResources.GetBitmap49()
		Me.LastSavedItem.Name = "LastSavedItem"
		Me.LastSavedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem1.Text = "کنترل قیمت"
		ToolTipItem2.LeftIndent = 6
		ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
		ToolTipTitleItem2.LeftIndent = 6
		ToolTipTitleItem2.Text = ""
		SuperToolTip1.Items.Add(ToolTipTitleItem1)
		SuperToolTip1.Items.Add(ToolTipItem2)
		SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
		SuperToolTip1.Items.Add(ToolTipTitleItem2)
		Me.LastSavedItem.SuperTip = SuperToolTip1
		'
		'StatusBar
		'
		Me.StatusBar.BarName = "فهرست کار افزار"
		Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
		Me.StatusBar.DockCol = 0
		Me.StatusBar.DockRow = 0
		Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
		Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
		Me.StatusBar.OptionsBar.AllowQuickCustomization = False
		Me.StatusBar.OptionsBar.DrawDragBorder = False
		Me.StatusBar.OptionsBar.UseWholeRow = True
		Me.StatusBar.Text = "فهرست کار افزار"
		'
		'AddItem
		'
		Me.AddItem.Caption = "ویرایش"
		Me.AddItem.Id = 14
		Me.AddItem.ImageOptions.Image = ImageResources.GetBitmap303()
		Me.AddItem.Name = "AddItem"
		Me.AddItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem3.Text = "ویرایشگر جدایل"
		ToolTipItem1.LeftIndent = 6
		ToolTipItem1.Text = "با کلیک کردن روی این گزینه در صورت نیاز میتوانید جدول را به حالت ویرایش  تغییر داده و تغییرات مدنظر را  اعمال کنید"
		SuperToolTip2.Items.Add(ToolTipTitleItem3)
		SuperToolTip2.Items.Add(ToolTipItem1)
		Me.AddItem.SuperTip = SuperToolTip2
		'
		'SaveItem
		'
		Me.SaveItem.Caption = "جستجو"
		Me.SaveItem.Id = 11
		Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
		Me.SaveItem.Name = "SaveItem"
		Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem4.Text = ""
		ToolTipItem3.LeftIndent = 6
		ToolTipItem3.Text = "با فعال شدن این گزینه پنجره جستجو فعال شده و میتوانید متن مدنظر خود را در محدود" &
	"ه جدول جستجو کنید"
		SuperToolTip3.Items.Add(ToolTipTitleItem4)
		SuperToolTip3.Items.Add(ToolTipItem3)
		Me.SaveItem.SuperTip = SuperToolTip3
		'
		'DeleteItem
		'
		Me.DeleteItem.Caption = "حذف سطرهای انتخابی"
		Me.DeleteItem.Id = 4
		Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
		Me.DeleteItem.Name = "DeleteItem"
		Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem5.Text = ""
		ToolTipItem4.LeftIndent = 6
		ToolTipItem4.Text = ""
		SuperToolTip4.Items.Add(ToolTipTitleItem5)
		SuperToolTip4.Items.Add(ToolTipItem4)
		Me.DeleteItem.SuperTip = SuperToolTip4
		'
		'ExportItem
		'
		Me.ExportItem.Caption = "ورود پرداخت"
		Me.ExportItem.Id = 15
		Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap303()
		Me.ExportItem.Name = "ExportItem"
		Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'CopyItem
		'
		Me.CopyItem.Caption = "ورود قرارداد"
		Me.CopyItem.Id = 16
		Me.CopyItem.ImageOptions.Image = ImageResources.GetBitmap1163()
		Me.CopyItem.Name = "CopyItem"
		Me.CopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'CaptionItem
		'
		Me.CaptionItem.Caption = "ایجاد ردیف جدید"
		Me.CaptionItem.Id = 18
		Me.CaptionItem.Name = "CaptionItem"
		'
		'StatusItem
		'
		Me.StatusItem.Caption = "قافقا"
		Me.StatusItem.Id = 19
		Me.StatusItem.Name = "StatusItem"
		'
		'TopDockControl
		'
		Me.TopDockControl.CausesValidation = False
		Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
		Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
		Me.TopDockControl.Manager = Me.BarManager1
		Me.TopDockControl.Size = New System.Drawing.Size(613, 24)
		'
		'BottomDockControl
		'
		Me.BottomDockControl.CausesValidation = False
		Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.BottomDockControl.Location = New System.Drawing.Point(0, 494)
		Me.BottomDockControl.Manager = Me.BarManager1
		Me.BottomDockControl.Size = New System.Drawing.Size(613, 26)
		'
		'LeftDockControl
		'
		Me.LeftDockControl.CausesValidation = False
		Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
		Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
		Me.LeftDockControl.Manager = Me.BarManager1
		Me.LeftDockControl.Size = New System.Drawing.Size(0, 470)
		'
		'RightDockControl
		'
		Me.RightDockControl.CausesValidation = False
		Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
		Me.RightDockControl.Location = New System.Drawing.Point(613, 24)
		Me.RightDockControl.Manager = Me.BarManager1
		Me.RightDockControl.Size = New System.Drawing.Size(0, 470)
		'
		'ColumnsCheckItem
		'
		Me.ColumnsCheckItem.Caption = ""
		Me.ColumnsCheckItem.Id = 1
		Me.ColumnsCheckItem.Name = "ColumnsCheckItem"
		'
		'PrintPreviewItem
		'
		Me.PrintPreviewItem.Caption = "چاپ طراحی"
		Me.PrintPreviewItem.Id = 6
		Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
		Me.PrintPreviewItem.Name = "PrintPreviewItem"
		Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'TextEditRepository
		'
		Me.TextEditRepository.AutoHeight = False
		Me.TextEditRepository.Name = "TextEditRepository"
		'
		'InfoItem
		'
		Me.InfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
		Me.InfoItem.Id = 9
		Me.InfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
		Me.InfoItem.Name = "InfoItem"
		Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem6.Text = "مانده پارچه"
		ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
		ToolTipItem5.Appearance.Options.UseImage = True
		ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
		ToolTipItem5.LeftIndent = 6
		ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
		ToolTipTitleItem7.LeftIndent = 6
		ToolTipTitleItem7.Text = "اطلاعات جستجو شده"
		SuperToolTip5.Items.Add(ToolTipTitleItem6)
		SuperToolTip5.Items.Add(ToolTipItem5)
		SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
		SuperToolTip5.Items.Add(ToolTipTitleItem7)
		Me.InfoItem.SuperTip = SuperToolTip5
		'
		'HintItem
		'
		Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
		Me.HintItem.Id = 9
		Me.HintItem.ImageOptions.Image = ImageResources.GetBitmap49()
		Me.HintItem.Name = "HintItem"
		Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem8.Text = "مانده پارچه"
		ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
		ToolTipItem6.Appearance.Options.UseImage = True
		ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
		ToolTipItem6.LeftIndent = 6
		ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
		ToolTipTitleItem9.LeftIndent = 6
		ToolTipTitleItem9.Text = "اطلاعات جستجو شده"
		SuperToolTip6.Items.Add(ToolTipTitleItem8)
		SuperToolTip6.Items.Add(ToolTipItem6)
		SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
		SuperToolTip6.Items.Add(ToolTipTitleItem9)
		Me.HintItem.SuperTip = SuperToolTip6
		'
		'WarningItem
		'
		Me.WarningItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
		Me.WarningItem.Id = 9
		Me.WarningItem.ImageOptions.Image = ImageResources.GetBitmap49()
		Me.WarningItem.Name = "WarningItem"
		Me.WarningItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		ToolTipTitleItem10.Text = "مانده پارچه"
		ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
		ToolTipItem7.Appearance.Options.UseImage = True
		ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
		ToolTipItem7.LeftIndent = 6
		ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
		ToolTipTitleItem11.LeftIndent = 6
		ToolTipTitleItem11.Text = "اطلاعات جستجو شده"
		SuperToolTip7.Items.Add(ToolTipTitleItem10)
		SuperToolTip7.Items.Add(ToolTipItem7)
		SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
		SuperToolTip7.Items.Add(ToolTipTitleItem11)
		Me.WarningItem.SuperTip = SuperToolTip7
		'
		'GridControl1
		'
		Me.GridControl1.ContextMenuStrip = Me.ContextMenu
		Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
		Me.GridControl1.Location = New System.Drawing.Point(0, 24)
		Me.GridControl1.MainView = Me.GridView
		Me.GridControl1.Name = "GridControl1"
		Me.GridControl1.Size = New System.Drawing.Size(613, 470)
		Me.GridControl1.TabIndex = 4
		Me.GridControl1.UseEmbeddedNavigator = True
		Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
		'
		'ContextMenu
		'
		Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.ToolStripSeparator1, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
		Me.ContextMenu.Name = "ContextMenu"
		Me.ContextMenu.Size = New System.Drawing.Size(173, 120)
		'
		'AddMenuItem
		'
		Me.AddMenuItem.Image = ImageResources.GetBitmap303()
		Me.AddMenuItem.Name = "AddMenuItem"
		Me.AddMenuItem.Size = New System.Drawing.Size(172, 22)
		Me.AddMenuItem.Text = "ویرایش"
		'
		'DeleteMenuItem
		'
		Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
		Me.DeleteMenuItem.Name = "DeleteMenuItem"
		Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
		Me.DeleteMenuItem.Text = "حذف سطرهای انتخابی"
		'
		'SaveMenuItem
		'
		Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
		Me.SaveMenuItem.Name = "SaveMenuItem"
		Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
		Me.SaveMenuItem.Text = "جستجو"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
		'
		'SelectAllMenuItem
		'
		Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
		Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
		Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
		Me.SelectAllMenuItem.Text = "انتخاب همه"
		'
		'ClearSelectionMenuItem
		'
		Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
		Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
		Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
		Me.ClearSelectionMenuItem.Text = ""
		'
		'GridView
		'
		Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("B Nazanin", 8.25!, System.Drawing.FontStyle.Bold)
		Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
		Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
		Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
		Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
		Me.GridView.ColumnPanelRowHeight = 45
		Me.GridView.GridControl = Me.GridControl1
		Me.GridView.Name = "GridView"
		Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
		Me.GridView.OptionsSelection.MultiSelect = True
		Me.GridView.OptionsView.EnableAppearanceEvenRow = True
		Me.GridView.OptionsView.EnableAppearanceOddRow = True
		Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
		Me.GridView.OptionsView.RowAutoHeight = True
		Me.GridView.OptionsView.ShowGroupPanel = False
		'
		'DataGridForm38
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(613, 520)
		Me.Controls.Add(Me.GridControl1)
		Me.Controls.Add(Me.LeftDockControl)
		Me.Controls.Add(Me.RightDockControl)
		Me.Controls.Add(Me.BottomDockControl)
		Me.Controls.Add(Me.TopDockControl)
		Me.Name = "DataGridForm38"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "فرم طراحی گزارش"
		CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextEditRepository, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ContextMenu.ResumeLayout(False)
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
	Friend WithEvents MainBar As DevExpress.XtraBars.Bar
	Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
	Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
	Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
	Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
	Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
	Friend WithEvents ColumnsCheckItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ShowFindPanelItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ShowAutoFilterItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents LastSavedItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents WarningItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
	Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
	Friend Shadows WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents AddItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents CopyItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents CaptionItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents TextEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
