<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordGridForm36
    Inherits DevExpress.XtraEditors.XtraForm

    'Form replaces Dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm36))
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
        Me.mainMenu = New DevExpress.XtraBars.Bar()
        Me.refreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.findPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.autoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.printItem = New DevExpress.XtraBars.BarButtonItem()
        Me.versionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.addItem = New DevExpress.XtraBars.BarButtonItem()
        Me.saveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.topDock = New DevExpress.XtraBars.BarDockControl()
        Me.bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.leftDock = New DevExpress.XtraBars.BarDockControl()
        Me.rightDock = New DevExpress.XtraBars.BarDockControl()
        Me.barCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.printPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.infoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.noteItem = New DevExpress.XtraBars.BarStaticItem()
        Me.timeItem = New DevExpress.XtraBars.BarStaticItem()
        Me.dataGrid = New DevExpress.XtraGrid.GridControl()
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.addMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.selectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.clearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenu.SuspendLayout()
        CType(Me.dataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainMenu, Me.statusBar})
        Me.barManager.DockControls.Add(Me.topDock)
        Me.barManager.DockControls.Add(Me.bottomDock)
        Me.barManager.DockControls.Add(Me.leftDock)
        Me.barManager.DockControls.Add(Me.rightDock)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barCheckItem1, Me.deleteItem, Me.findPanelItem, Me.printPreviewItem, Me.refreshItem, Me.autoFilterItem, Me.versionItem, Me.saveItem, Me.printItem, Me.addItem})
        Me.barManager.MainMenu = Me.mainMenu
        Me.barManager.MaxItemId = 18
        Me.barManager.StatusBar = Me.statusBar
        '
        'mainMenu
        '
        Me.mainMenu.BarName = "Xích Tool bar"
        Me.mainMenu.DockCol = 0
        Me.mainMenu.DockRow = 0
        Me.mainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.refreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.findPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.autoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printItem), New DevExpress.XtraBars.LinkPersistInfo(Me.versionItem)})
        Me.mainMenu.OptionsBar.AllowQuickCustomization = False
        Me.mainMenu.OptionsBar.DrawDragBorder = False
        Me.mainMenu.OptionsBar.MultiLine = True
        Me.mainMenu.OptionsBar.UseWholeRow = True
        Me.mainMenu.Text = "Xích Tool bar"
        '
        'refreshItem
        '
        Me.refreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.refreshItem.Id = 7
        Me.refreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.refreshItem.Name = "refreshItem"
        Me.refreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'findPanelItem
        '
        Me.findPanelItem.AllowRightClickInMenu = False
        Me.findPanelItem.Caption = "Find panel"
        Me.findPanelItem.Id = 5
        Me.findPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.findPanelItem.Name = "findPanelItem"
        Me.findPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'autoFilterItem
        '
        Me.autoFilterItem.Caption = "Auto filer"
        Me.autoFilterItem.Id = 8
        Me.autoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.autoFilterItem.Name = "autoFilterItem"
        Me.autoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'printItem
        '
        Me.printItem.Caption = "Export or print"
        Me.printItem.Id = 12
        Me.printItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printItem.Name = "printItem"
        Me.printItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'versionItem
        '
        Me.versionItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.versionItem.Id = 9
        Me.versionItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.versionItem.Name = "versionItem"
        Me.versionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.versionItem.SuperTip = SuperToolTip1
        '
        'statusBar
        '
        Me.statusBar.BarName = "Status bar"
        Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusBar.DockCol = 0
        Me.statusBar.DockRow = 0
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.addItem), New DevExpress.XtraBars.LinkPersistInfo(Me.saveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteItem)})
        Me.statusBar.OptionsBar.AllowQuickCustomization = False
        Me.statusBar.OptionsBar.DrawDragBorder = False
        Me.statusBar.OptionsBar.UseWholeRow = True
        Me.statusBar.Text = "Status bar"
        '
        'addItem
        '
        Me.addItem.Caption = "Thêm dòng dữ liệu"
        Me.addItem.Id = 14
        Me.addItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.addItem.Name = "addItem"
        Me.addItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.addItem.SuperTip = SuperToolTip2
        '
        'saveItem
        '
        Me.saveItem.Caption = "Lưu dữ liệu"
        Me.saveItem.Id = 11
        Me.saveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.saveItem.Name = "saveItem"
        Me.saveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Sau khi sửa hay thêm dữ liệu,cần nhắp đúp vào đây !"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Cập nhật dữ liệu !"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.saveItem.SuperTip = SuperToolTip3
        '
        'deleteItem
        '
        Me.deleteItem.Caption = "Xóa dữ liệu"
        Me.deleteItem.Id = 4
        Me.deleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.deleteItem.Name = "deleteItem"
        Me.deleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Xóa data !"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Xóa các dòng dữ liệu hiển thị trên lưới !"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.deleteItem.SuperTip = SuperToolTip4
        '
        'topDock
        '
        Me.topDock.CausesValidation = False
        Me.topDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.topDock.Location = New System.Drawing.Point(0, 0)
        Me.topDock.Manager = Me.barManager
        Me.topDock.Size = New System.Drawing.Size(525, 24)
        '
        'bottomDock
        '
        Me.bottomDock.CausesValidation = False
        Me.bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bottomDock.Location = New System.Drawing.Point(0, 494)
        Me.bottomDock.Manager = Me.barManager
        Me.bottomDock.Size = New System.Drawing.Size(525, 26)
        '
        'leftDock
        '
        Me.leftDock.CausesValidation = False
        Me.leftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.leftDock.Location = New System.Drawing.Point(0, 24)
        Me.leftDock.Manager = Me.barManager
        Me.leftDock.Size = New System.Drawing.Size(0, 470)
        '
        'rightDock
        '
        Me.rightDock.CausesValidation = False
        Me.rightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.rightDock.Location = New System.Drawing.Point(525, 24)
        Me.rightDock.Manager = Me.barManager
        Me.rightDock.Size = New System.Drawing.Size(0, 470)
        '
        'barCheckItem1
        '
        Me.barCheckItem1.Caption = CallerVerifier.GetString2(-1144201643)
        Me.barCheckItem1.Id = 1
        Me.barCheckItem1.Name = "barCheckItem1"
        '
        'printPreviewItem
        '
        Me.printPreviewItem.Caption = "Export or print"
        Me.printPreviewItem.Id = 6
        Me.printPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printPreviewItem.Name = "printPreviewItem"
        Me.printPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'infoItem
        '
        Me.infoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.infoItem.Id = 9
        Me.infoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.infoItem.Name = "infoItem"
        Me.infoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "barButtonItem_Text_ToolTip"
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
        Me.infoItem.SuperTip = SuperToolTip5
        '
        'noteItem
        '
        Me.noteItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.noteItem.Id = 9
        Me.noteItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.noteItem.Name = "noteItem"
        Me.noteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "barButtonItem_Text_ToolTip"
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
        Me.noteItem.SuperTip = SuperToolTip6
        '
        'timeItem
        '
        Me.timeItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.timeItem.Id = 9
        Me.timeItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.timeItem.Name = "timeItem"
        Me.timeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "barButtonItem_Text_ToolTip"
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
        Me.timeItem.SuperTip = SuperToolTip7
        '
        'dataGrid
        '
        Me.dataGrid.ContextMenuStrip = Me.gridContextMenu
        Me.dataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.dataGrid.Location = New System.Drawing.Point(0, 24)
        Me.dataGrid.MainView = Me.dataView
        Me.dataGrid.Name = "dataGrid"
        Me.dataGrid.Size = New System.Drawing.Size(525, 470)
        Me.dataGrid.TabIndex = 4
        Me.dataGrid.UseEmbeddedNavigator = True
        Me.dataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dataView})
        '
        'gridContextMenu
        '
        Me.gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.addMenuItem, Me.deleteMenuItem, Me.saveMenuItem, Me.menuSeparator, Me.selectAllMenuItem, Me.clearSelectionMenuItem})
        Me.gridContextMenu.Name = "gridContextMenu"
        Me.gridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'addMenuItem
        '
        Me.addMenuItem.Image = ImageResources.GetBitmap303()
        Me.addMenuItem.Name = "addMenuItem"
        Me.addMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.addMenuItem.Text = "Thêm dòng dữ liệu"
        '
        'deleteMenuItem
        '
        Me.deleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.deleteMenuItem.Name = "deleteMenuItem"
        Me.deleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.deleteMenuItem.Text = "Xóa dữ liệu"
        '
        'saveMenuItem
        '
        Me.saveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.saveMenuItem.Name = "saveMenuItem"
        Me.saveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.saveMenuItem.Text = "Lưu dữ liệu"
        '
        'menuSeparator
        '
        Me.menuSeparator.Name = "menuSeparator"
        Me.menuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'selectAllMenuItem
        '
        Me.selectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.selectAllMenuItem.Name = "selectAllMenuItem"
        Me.selectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.selectAllMenuItem.Text = "Chọn lựa"
        '
        'clearSelectionMenuItem
        '
        Me.clearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.clearSelectionMenuItem.Name = "clearSelectionMenuItem"
        Me.clearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.clearSelectionMenuItem.Text = "Bỏ chọn"
        '
        'dataView
        '
        Me.dataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.dataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.dataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.dataView.ColumnPanelRowHeight = 45
        Me.dataView.GridControl = Me.dataGrid
        Me.dataView.Name = "dataView"
        Me.dataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.dataView.OptionsSelection.MultiSelect = True
        Me.dataView.OptionsView.EnableAppearanceEvenRow = True
        Me.dataView.OptionsView.EnableAppearanceOddRow = True
        Me.dataView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.dataView.OptionsView.RowAutoHeight = True
        Me.dataView.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm36
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.dataGrid)
        Me.Controls.Add(Me.leftDock)
        Me.Controls.Add(Me.rightDock)
        Me.Controls.Add(Me.bottomDock)
        Me.Controls.Add(Me.topDock)
        Me.Name = "RecordGridForm36"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grid Form"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenu.ResumeLayout(False)
        CType(Me.dataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents deleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents findPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents printPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents refreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents autoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents infoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents versionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents noteItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents timeItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents dataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents saveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents printItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridContextMenu As ContextMenuStrip
    Friend WithEvents saveMenuItem As ToolStripMenuItem
    Friend WithEvents deleteMenuItem As ToolStripMenuItem
    Friend WithEvents addMenuItem As ToolStripMenuItem
    Friend WithEvents selectAllMenuItem As ToolStripMenuItem
    Friend WithEvents clearSelectionMenuItem As ToolStripMenuItem
    Friend WithEvents menuSeparator As ToolStripSeparator
    Friend WithEvents addItem As DevExpress.XtraBars.BarButtonItem
End Class
