<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm22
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm22))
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
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiFindPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.bbiAutoFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.bbiPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnAdd = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSave = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiGroup = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.bbiFullExpand = New DevExpress.XtraBars.BarCheckItem()
        Me.btnPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.gcItem = New DevExpress.XtraGrid.GridControl()
        Me.cmsFooter = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.miCTAddNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCTDel = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCTSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsCTsp1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miCTSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCTSelectNone = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsCTsp2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miCTOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsCTsp3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miCTGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvPIC = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsFooter.SuspendLayout()
        CType(Me.gvPIC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiFullExpand, Me.btnDelete, Me.bbiFindPanel, Me.btnPrint, Me.btnRefresh, Me.bbiAutoFilter, Me.BarStaticItem3, Me.btnSave, Me.bbiPreview, Me.btnAdd, Me.bbiGroup})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 19
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiFindPanel), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiAutoFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiPreview), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem3)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'btnRefresh
        '
        Me.btnRefresh.Caption = "Hiển thị đầu trang và cuối trang"
        Me.btnRefresh.Id = 7
        Me.btnRefresh.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'bbiFindPanel
        '
        Me.bbiFindPanel.AllowRightClickInMenu = False
        Me.bbiFindPanel.Caption = "In trang đối tượng"
        Me.bbiFindPanel.Id = 5
        Me.bbiFindPanel.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.bbiFindPanel.Name = "bbiFindPanel"
        Me.bbiFindPanel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'bbiAutoFilter
        '
        Me.bbiAutoFilter.Caption = "Hiển thị cuối trang - Footer"
        Me.bbiAutoFilter.Id = 8
        Me.bbiAutoFilter.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.bbiAutoFilter.Name = "bbiAutoFilter"
        Me.bbiAutoFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'bbiPreview
        '
        Me.bbiPreview.Caption = "Xem cách in"
        Me.bbiPreview.Id = 12
        Me.bbiPreview.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.bbiPreview.Name = "bbiPreview"
        Me.bbiPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem3.Id = 9
        Me.BarStaticItem3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem1.Text = "Thống kê theo: số lượng, đơn giá và thành tiền."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Theo dõi chi tiết: Nhập Mã SP tại cột trên.."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarStaticItem3.SuperTip = SuperToolTip1
        '
        'Bar2
        '
        Me.Bar2.BarName = "Status bar"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnAdd), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSave), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiGroup)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Status bar"
        '
        'btnAdd
        '
        Me.btnAdd.Caption = "Chấm công mới"
        Me.btnAdd.Id = 14
        Me.btnAdd.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem3.Text = "Xem cách in trước khi đưa ra thiết bị in thực sự."
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Hoặc nhấn Ctrl+P"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.btnAdd.SuperTip = SuperToolTip2
        Me.btnAdd.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnSave
        '
        Me.btnSave.Caption = "Sắp xếp"
        Me.btnSave.Id = 11
        Me.btnSave.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.btnSave.Name = "btnSave"
        Me.btnSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem4.Text = "Thêm một dòng thống kê mới."
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Sắp xếp theo cột muốn sắp xếp."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.btnSave.SuperTip = SuperToolTip3
        '
        'btnDelete
        '
        Me.btnDelete.Caption = "Thu phóng"
        Me.btnDelete.Id = 4
        Me.btnDelete.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem5.Text = "Click ctrl and scroll up or down."
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Page zoom in or zoon out."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.btnDelete.SuperTip = SuperToolTip4
        '
        'bbiGroup
        '
        Me.bbiGroup.Caption = "Đẩy dòng"
        Me.bbiGroup.Id = 18
        Me.bbiGroup.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.bbiGroup.Name = "bbiGroup"
        Me.bbiGroup.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem6.Text = "Thu phóng hoặc phóng to trang hiện hành."
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Cuộn sang phải, trái."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.bbiGroup.SuperTip = SuperToolTip5
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(525, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 494)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(525, 26)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 470)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(525, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 470)
        '
        'bbiFullExpand
        '
        Me.bbiFullExpand.Caption = "Lọc dữ liệu"
        Me.bbiFullExpand.Id = 1
        Me.bbiFullExpand.Name = "bbiFullExpand"
        '
        'btnPrint
        '
        Me.btnPrint.Caption = "Xem cách in"
        Me.btnPrint.Id = 6
        Me.btnPrint.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem7.Text = "Quan hệ Khách với khách"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Giới Thiệu Khách..."
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        Me.BarStaticItem1.SuperTip = SuperToolTip6
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem9.Text = "Quan hệ Khách với khách"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Giới Thiệu Khách..."
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        Me.BarStaticItem2.SuperTip = SuperToolTip7
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem4.Id = 9
        Me.BarStaticItem4.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem11.Text = "Quan hệ Khách với khách"
        ToolTipItem8.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem8.Appearance.Options.UseImage = True
        ToolTipItem8.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Giới Thiệu Khách..."
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip8.Items.Add(ToolTipTitleItem12)
        Me.BarStaticItem4.SuperTip = SuperToolTip8
        '
        'gcItem
        '
        Me.gcItem.ContextMenuStrip = Me.cmsFooter
        Me.gcItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcItem.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gcItem.Location = New System.Drawing.Point(0, 24)
        Me.gcItem.MainView = Me.gvPIC
        Me.gcItem.Name = "gcItem"
        Me.gcItem.Size = New System.Drawing.Size(525, 470)
        Me.gcItem.TabIndex = 4
        Me.gcItem.UseEmbeddedNavigator = True
        Me.gcItem.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPIC})
        '
        'cmsFooter
        '
        Me.cmsFooter.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miCTAddNew, Me.miCTDel, Me.miCTSave, Me.tsCTsp1, Me.miCTSelectAll, Me.miCTSelectNone, Me.tsCTsp2, Me.miCTOpen, Me.tsCTsp3, Me.miCTGroup})
        Me.cmsFooter.Name = "cmsFooter"
        Me.cmsFooter.Size = New System.Drawing.Size(253, 176)
        '
        'miCTAddNew
        '
        Me.miCTAddNew.Image = ImageResources.GetBitmap303()
        Me.miCTAddNew.Name = "miCTAddNew"
        Me.miCTAddNew.Size = New System.Drawing.Size(252, 22)
        Me.miCTAddNew.Text = "Chấm công mới"
        '
        'miCTDel
        '
        Me.miCTDel.Image = ImageResources.BitmapResource008()
        Me.miCTDel.Name = "miCTDel"
        Me.miCTDel.Size = New System.Drawing.Size(252, 22)
        Me.miCTDel.Text = "Thu phóng"
        '
        'miCTSave
        '
        Me.miCTSave.Image = ImageResources.LoadBitmap094()
        Me.miCTSave.Name = "miCTSave"
        Me.miCTSave.Size = New System.Drawing.Size(252, 22)
        Me.miCTSave.Text = "Sắp xếp"
        '
        'tsCTsp1
        '
        Me.tsCTsp1.Name = "tsCTsp1"
        Me.tsCTsp1.Size = New System.Drawing.Size(249, 6)
        '
        'miCTSelectAll
        '
        Me.miCTSelectAll.Image = ImageResources.GetBitmap085()
        Me.miCTSelectAll.Name = "miCTSelectAll"
        Me.miCTSelectAll.Size = New System.Drawing.Size(252, 22)
        Me.miCTSelectAll.Text = "Bảng tổng hợp chi tiết"
        '
        'miCTSelectNone
        '
        Me.miCTSelectNone.Image = ImageResources.GetBitmap091()
        Me.miCTSelectNone.Name = "miCTSelectNone"
        Me.miCTSelectNone.Size = New System.Drawing.Size(252, 22)
        Me.miCTSelectNone.Text = "Kiểm tra hợp lệ"
        '
        'tsCTsp2
        '
        Me.tsCTsp2.Name = "tsCTsp2"
        Me.tsCTsp2.Size = New System.Drawing.Size(249, 6)
        '
        'miCTOpen
        '
        Me.miCTOpen.Image = ImageResources.GetBitmap410()
        Me.miCTOpen.Name = "miCTOpen"
        Me.miCTOpen.Size = New System.Drawing.Size(252, 22)
        Me.miCTOpen.Text = "Chấm công (Phím F7 tại lưới)"
        '
        'tsCTsp3
        '
        Me.tsCTsp3.Name = "tsCTsp3"
        Me.tsCTsp3.Size = New System.Drawing.Size(249, 6)
        '
        'miCTGroup
        '
        Me.miCTGroup.Image = ImageResources.BitmapResource024()
        Me.miCTGroup.Name = "miCTGroup"
        Me.miCTGroup.Size = New System.Drawing.Size(252, 22)
        Me.miCTGroup.Text = "Thông tin phiếu chấm công"
        Me.miCTGroup.ToolTipText = "Nguồn & Trạng thái Phiếu Chấm Công"
        '
        'gvPIC
        '
        Me.gvPIC.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvPIC.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvPIC.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvPIC.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvPIC.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.gvPIC.ColumnPanelRowHeight = 45
        Me.gvPIC.GridControl = Me.gcItem
        Me.gvPIC.Name = "gvPIC"
        Me.gvPIC.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvPIC.OptionsSelection.MultiSelect = True
        Me.gvPIC.OptionsView.EnableAppearanceEvenRow = True
        Me.gvPIC.OptionsView.EnableAppearanceOddRow = True
        Me.gvPIC.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gvPIC.OptionsView.RowAutoHeight = True
        Me.gvPIC.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.gcItem)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "RecordGridForm22"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Phiếu Chấm Công"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsFooter.ResumeLayout(False)
        CType(Me.gvPIC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bbiFullExpand As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiFindPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiAutoFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents gcItem As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvPIC As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cmsFooter As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents miCTSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCTDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCTAddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCTSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCTSelectNone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsCTsp1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tsCTsp2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miCTOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsCTsp3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miCTGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bbiGroup As DevExpress.XtraBars.BarButtonItem
End Class
