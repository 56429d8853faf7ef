<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataViewerForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Khu vực dành cho Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: Thủ tục sau được yêu cầu bởi Windows Form Designer
    'Có thể được sửa đổi bằng cách sử dụng Windows Form Designer.  
    'Không sửa đổi nó bằng trình khử mã.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataViewerForm))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.TitleItem = New DevExpress.XtraBars.BarStaticItem()
        Me.IndicatorWidthEdit = New DevExpress.XtraBars.BarEditItem()
        Me.TextEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RowInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.HeaderItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TotalItem = New DevExpress.XtraBars.BarStaticItem()
        Me.LabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.AmountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CommentItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DifferenceItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FloatingBar = New DevExpress.XtraBars.Bar()
        Me.ExpandItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ExpandCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SessionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FirstItem = New DevExpress.XtraBars.BarStaticItem()
        Me.LastItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.FloatingBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarToggleItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.RowInfoItem, Me.SaveItem, Me.HeaderItem, Me.TotalItem, Me.LabelItem, Me.AmountItem, Me.CommentItem, Me.DifferenceItem, Me.ExpandItem, Me.ExpandCheckItem, Me.TitleItem, Me.IndicatorWidthEdit})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 28
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TextEditRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TitleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.IndicatorWidthEdit), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowInfoItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'TitleItem
        '
        Me.TitleItem.Caption = "BarStaticItem3"
        Me.TitleItem.Id = 26
        Me.TitleItem.Name = "BarStaticItem12"
        Me.TitleItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'IndicatorWidthEdit
        '
        Me.IndicatorWidthEdit.Edit = Me.TextEditRepository
        Me.IndicatorWidthEdit.EditValue = "12"
        Me.IndicatorWidthEdit.Id = 27
        Me.IndicatorWidthEdit.Name = "BarEditItem11"
        '
        'TextEditRepository
        '
        Me.TextEditRepository.Appearance.Options.UseTextOptions = True
        Me.TextEditRepository.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditRepository.AutoHeight = False
        Me.TextEditRepository.Name = "RepositoryItemTextEdit2"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "&Tìm kiếm"
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "BarButtonItem2"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Tìm kiếm (Ctrl + F)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Hiển thị khung (Ctrl + F)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SaveItem.SuperTip = SuperToolTip1
        Me.SaveItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "&In lịch"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "BarButtonItem3"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Hi&ển thi Menu tìm kiếm"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "BarCheckItem3"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Đ&óng"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "BarButtonItem4"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RowInfoItem
        '
        Me.RowInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RowInfoItem.Glyph = ImageResources.GetBitmap49()
        Me.RowInfoItem.Id = 9
        Me.RowInfoItem.Name = "BarStaticItem19"
        Me.RowInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem2.Text = "Nhấn Chuột Phải để Tùy chọn!"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        Me.RowInfoItem.SuperTip = SuperToolTip2
        Me.RowInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 2"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HeaderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.TotalItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AmountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CommentItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DifferenceItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 2"
        '
        'HeaderItem
        '
        Me.HeaderItem.Caption = "Số ngày:"
        Me.HeaderItem.Id = 16
        Me.HeaderItem.Name = "BarStaticItem20"
        Me.HeaderItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TotalItem
        '
        Me.TotalItem.Caption = "15,000,000.0000"
        Me.TotalItem.Id = 17
        Me.TotalItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalItem.ItemAppearance.Normal.Options.UseFont = True
        Me.TotalItem.Name = "BarStaticItem21"
        Me.TotalItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'LabelItem
        '
        Me.LabelItem.Caption = "Đ/giá/ngày:"
        Me.LabelItem.Id = 18
        Me.LabelItem.Name = "BarStaticItem22"
        Me.LabelItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'AmountItem
        '
        Me.AmountItem.Caption = "15,000,000.0000"
        Me.AmountItem.Id = 19
        Me.AmountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.AmountItem.Name = "BarStaticItem23"
        Me.AmountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CommentItem
        '
        Me.CommentItem.Caption = "Số đêm:"
        Me.CommentItem.Id = 20
        Me.CommentItem.Name = "BarStaticItem24"
        Me.CommentItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DifferenceItem
        '
        Me.DifferenceItem.Caption = "15,000,000.0000"
        Me.DifferenceItem.Id = 21
        Me.DifferenceItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DifferenceItem.ItemAppearance.Normal.Options.UseFont = True
        Me.DifferenceItem.Name = "BarStaticItem25"
        Me.DifferenceItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'FloatingBar
        '
        Me.FloatingBar.BarName = "Tools"
        Me.FloatingBar.DockCol = 0
        Me.FloatingBar.DockRow = 1
        Me.FloatingBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.FloatingBar.FloatLocation = New System.Drawing.Point(48, 536)
        Me.FloatingBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandCheckItem)})
        Me.FloatingBar.Offset = 2
        Me.FloatingBar.Text = "Tools"
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = "Số record hiện thị: "
        Me.ExpandItem.Id = 22
        Me.ExpandItem.Name = "BarStaticItem26"
        Me.ExpandItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ExpandCheckItem
        '
        Me.ExpandCheckItem.Caption = "&Chế độ chỉnh sửa"
        Me.ExpandCheckItem.Glyph = ImageResources.GetBitmap0442()
        Me.ExpandCheckItem.Id = 25
        Me.ExpandCheckItem.Name = "BarCheckItem4"
        Me.ExpandCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(602, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 404)
        Me.BottomDock.Size = New System.Drawing.Size(602, 57)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Size = New System.Drawing.Size(0, 380)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(602, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 380)
        '
        'ToolbarToggleItem
        '
        Me.ToolbarToggleItem.Caption = "&Hiển thị thông báo thay đổi"
        Me.ToolbarToggleItem.Id = 1
        Me.ToolbarToggleItem.Name = "BarCheckItem11"
        '
        'SessionItem
        '
        Me.SessionItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SessionItem.Glyph = ImageResources.GetBitmap49()
        Me.SessionItem.Id = 9
        Me.SessionItem.Name = "BarStaticItem6"
        Me.SessionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Phiếu điều chỉnh buồng"
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "<b>Nghiệm thu phiếu điều chỉnh tồn buồng</b>. <i>Nhấn nút bên phải để nghiệm thu" &
    " hoặc hủy nghiệm thu phiếu!</i>"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Nhấn Chuột Phải để Tùy chọn!"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem2)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.SessionItem.SuperTip = SuperToolTip3
        Me.SessionItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'FirstItem
        '
        Me.FirstItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FirstItem.Glyph = ImageResources.GetBitmap49()
        Me.FirstItem.Id = 9
        Me.FirstItem.Name = "BarStaticItem12345"
        Me.FirstItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Phiếu điều chỉnh buồng"
        ToolTipItem3.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = ImageResources.GetBitmap48()
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "<b>Nghiệm thu phiếu điều chỉnh tồn buồng</b>. <i>Nhấn nút bên phải để nghiệm thu" &
    " hoặc hủy nghiệm thu phiếu!</i>"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Nhấn Chuột Phải để Tùy chọn!"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem3)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        Me.FirstItem.SuperTip = SuperToolTip4
        Me.FirstItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'LastItem
        '
        Me.LastItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.LastItem.Glyph = ImageResources.GetBitmap49()
        Me.LastItem.Id = 9
        Me.LastItem.Name = "BarStaticItem13"
        Me.LastItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem7.Text = "Phiếu điều chỉnh buồng"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "<b>Nghiệm thu phiếu điều chỉnh tồn buồng</b>. <i>Nhấn nút bên phải để nghiệm thu " &
    "hoặc hủy nghiệm thu phiếu!</i>"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Nhấn Chuột Phải để Tùy chọn!"
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        SuperToolTip5.Items.Add(ToolTipItem4)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        Me.LastItem.SuperTip = SuperToolTip5
        Me.LastItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "GridControl2"
        Me.DataGrid.Size = New System.Drawing.Size(602, 380)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(160, 76)
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.LoadBitmap094()
        Me.RefreshMenuItem.Name = "ToolStripMenuItem6789"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.RefreshMenuItem.Text = "&Tìm kiếm"
        Me.RefreshMenuItem.Visible = False
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "ToolStripSeparator1"
        Me.MenuSeparator.Size = New System.Drawing.Size(156, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "ToolStripMenuItem2"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SelectAllMenuItem.Text = "Chọn tất cả"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ToolStripMenuItem78978"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ClearSelectionMenuItem.Text = "Bỏ chọn tất cả"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 48
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.IndicatorWidth = 130
        Me.MainGridView.Name = "LayoutView2"
        Me.MainGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.MainGridView.OptionsCustomization.AllowColumnMoving = False
        Me.MainGridView.OptionsCustomization.AllowGroup = False
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsCustomization.AllowSort = False
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'DataViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 461)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataViewerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Phiếu điều chỉnh tồn buồng"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SessionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FirstItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LastItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HeaderItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TotalItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents LabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents AmountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CommentItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DifferenceItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FloatingBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ExpandCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents TitleItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents IndicatorWidthEdit As DevExpress.XtraBars.BarEditItem
    Friend WithEvents TextEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
