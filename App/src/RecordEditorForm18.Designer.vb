<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordEditorForm18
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm18))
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
        Me.GetBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.GetMainBar = New DevExpress.XtraBars.Bar()
        Me.GetRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetAutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetClockItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetStatusBar = New DevExpress.XtraBars.Bar()
        Me.GetAddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetClearPendingItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTopDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetBottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetLeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetRightDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetMarkerCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetPrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetAlignItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetDataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GetGridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetAddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetDiscardMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetTopSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetBottomSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetNewRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetDataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetDateEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.GetDateRepositoryItem = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.GetOpenRecordItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.GetBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGridContextMenu.SuspendLayout()
        CType(Me.GetDataView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDateRepositoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetDateRepositoryItem.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetBarManager
        '
        Me.GetBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.GetMainBar, Me.GetStatusBar})
        Me.GetBarManager.DockControls.Add(Me.GetTopDock)
        Me.GetBarManager.DockControls.Add(Me.GetBottomDock)
        Me.GetBarManager.DockControls.Add(Me.GetLeftDock)
        Me.GetBarManager.DockControls.Add(Me.GetRightDock)
        Me.GetBarManager.Form = Me
        Me.GetBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GetMarkerCheckItem, Me.GetClearPendingItem, Me.GetFindPanelItem, Me.GetPrintItem, Me.GetRefreshItem, Me.GetAutoFilterItem, Me.GetClockItem, Me.GetSaveItem, Me.GetPreviewItem, Me.GetAddRowItem, Me.GetDateEditItem, Me.GetOpenRecordItem})
        Me.GetBarManager.MainMenu = Me.GetMainBar
        Me.GetBarManager.MaxItemId = 17
        Me.GetBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GetDateRepositoryItem})
        Me.GetBarManager.StatusBar = Me.GetStatusBar
        '
        'GetMainBar
        '
        Me.GetMainBar.BarName = "Main menu"
        Me.GetMainBar.DockCol = 0
        Me.GetMainBar.DockRow = 0
        Me.GetMainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.GetMainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetRefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetFindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetAutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetClockItem)})
        Me.GetMainBar.OptionsBar.AllowQuickCustomization = False
        Me.GetMainBar.OptionsBar.DrawDragBorder = False
        Me.GetMainBar.OptionsBar.MultiLine = True
        Me.GetMainBar.OptionsBar.UseWholeRow = True
        Me.GetMainBar.Text = "Main menu"
        '
        'GetRefreshItem
        '
        Me.GetRefreshItem.Caption = "Refresh data"
        Me.GetRefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.GetRefreshItem.Id = 7
        Me.GetRefreshItem.Name = "BarButtonItem6"
        Me.GetRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetFindPanelItem
        '
        Me.GetFindPanelItem.AllowRightClickInMenu = False
        Me.GetFindPanelItem.Caption = "Search panel"
        Me.GetFindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.GetFindPanelItem.Id = 5
        Me.GetFindPanelItem.Name = "BarCheckItem3"
        Me.GetFindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetAutoFilterItem
        '
        Me.GetAutoFilterItem.Caption = "Filter critical selected items"
        Me.GetAutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.GetAutoFilterItem.Id = 8
        Me.GetAutoFilterItem.Name = "BarCheckItem2"
        Me.GetAutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetPreviewItem
        '
        Me.GetPreviewItem.Caption = " Print"
        Me.GetPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.GetPreviewItem.Id = 12
        Me.GetPreviewItem.Name = "BarButtonItem3"
        Me.GetPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetClockItem
        '
        Me.GetClockItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetClockItem.Glyph = ImageResources.GetBitmap49()
        Me.GetClockItem.Id = 9
        Me.GetClockItem.Name = "BarStaticItem1"
        Me.GetClockItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Module_decription"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Details"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.GetClockItem.SuperTip = SuperToolTip1
        Me.GetClockItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GetStatusBar
        '
        Me.GetStatusBar.BarName = "Status bar"
        Me.GetStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.GetStatusBar.DockCol = 0
        Me.GetStatusBar.DockRow = 0
        Me.GetStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.GetStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetAddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetClearPendingItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetDateEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetOpenRecordItem)})
        Me.GetStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.GetStatusBar.OptionsBar.DrawDragBorder = False
        Me.GetStatusBar.OptionsBar.UseWholeRow = True
        Me.GetStatusBar.Text = "Status bar"
        '
        'GetAddRowItem
        '
        Me.GetAddRowItem.Caption = "Paste row"
        Me.GetAddRowItem.Glyph = ImageResources.GetBitmap303()
        Me.GetAddRowItem.Id = 14
        Me.GetAddRowItem.Name = "BarButtonItem2"
        Me.GetAddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Export to excel"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Export data to excel file."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.GetAddRowItem.SuperTip = SuperToolTip2
        Me.GetAddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GetSaveItem
        '
        Me.GetSaveItem.Caption = TranslationModule.Translate("Add new record")
        Me.GetSaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.GetSaveItem.Id = 11
        Me.GetSaveItem.Name = "BarButtonItem7"
        Me.GetSaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Add new record"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Add new record to database."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.GetSaveItem.SuperTip = SuperToolTip3
        '
        'GetClearPendingItem
        '
        Me.GetClearPendingItem.Caption = "Release info"
        Me.GetClearPendingItem.Glyph = ImageResources.BitmapResource008()
        Me.GetClearPendingItem.Id = 4
        Me.GetClearPendingItem.Name = "BarButtonItem1"
        Me.GetClearPendingItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Release info (ctrl+R)"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Review the current version release information"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.GetClearPendingItem.SuperTip = SuperToolTip4
        Me.GetClearPendingItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GetTopDock
        '
        Me.GetTopDock.CausesValidation = False
        Me.GetTopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetTopDock.Location = New System.Drawing.Point(0, 0)
        Me.GetTopDock.Size = New System.Drawing.Size(684, 24)
        '
        'GetBottomDock
        '
        Me.GetBottomDock.CausesValidation = False
        Me.GetBottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GetBottomDock.Location = New System.Drawing.Point(0, 493)
        Me.GetBottomDock.Size = New System.Drawing.Size(684, 27)
        '
        'GetLeftDock
        '
        Me.GetLeftDock.CausesValidation = False
        Me.GetLeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.GetLeftDock.Location = New System.Drawing.Point(0, 24)
        Me.GetLeftDock.Size = New System.Drawing.Size(0, 469)
        '
        'GetRightDock
        '
        Me.GetRightDock.CausesValidation = False
        Me.GetRightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.GetRightDock.Location = New System.Drawing.Point(684, 24)
        Me.GetRightDock.Size = New System.Drawing.Size(0, 469)
        '
        'GetMarkerCheckItem
        '
        Me.GetMarkerCheckItem.Caption = "View row filter"
        Me.GetMarkerCheckItem.Id = 1
        Me.GetMarkerCheckItem.Name = "BarCheckItem1"
        '
        'GetPrintItem
        '
        Me.GetPrintItem.Caption = " Print"
        Me.GetPrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.GetPrintItem.Id = 6
        Me.GetPrintItem.Name = "BarButtonItem4"
        Me.GetPrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetHintItem
        '
        Me.GetHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetHintItem.Glyph = ImageResources.GetBitmap49()
        Me.GetHintItem.Id = 9
        Me.GetHintItem.Name = "BarStaticItem3"
        Me.GetHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Main menu info"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Paste Row"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.GetHintItem.SuperTip = SuperToolTip5
        Me.GetHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GetCountItem
        '
        Me.GetCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetCountItem.Glyph = ImageResources.GetBitmap49()
        Me.GetCountItem.Id = 9
        Me.GetCountItem.Name = "BarStaticItem2"
        Me.GetCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Main menu info"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Paste Row"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.GetCountItem.SuperTip = SuperToolTip6
        Me.GetCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GetAlignItem
        '
        Me.GetAlignItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetAlignItem.Glyph = ImageResources.GetBitmap49()
        Me.GetAlignItem.Id = 9
        Me.GetAlignItem.Name = "BarStaticItem4"
        Me.GetAlignItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Main menu info"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Paste Row"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.GetAlignItem.SuperTip = SuperToolTip7
        Me.GetAlignItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GetDataGrid
        '
        Me.GetDataGrid.ContextMenuStrip = Me.GetGridContextMenu
        Me.GetDataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetDataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GetDataGrid.Location = New System.Drawing.Point(0, 24)
        Me.GetDataGrid.MainView = Me.GetDataView
        Me.GetDataGrid.Name = "GridControl2"
        Me.GetDataGrid.Size = New System.Drawing.Size(684, 469)
        Me.GetDataGrid.TabIndex = 4
        Me.GetDataGrid.UseEmbeddedNavigator = True
        Me.GetDataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetDataView})
        '
        'GetGridContextMenu
        '
        Me.GetGridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetAddRowMenuItem, Me.GetDiscardMenuItem, Me.GetSaveMenuItem, Me.GetTopSeparator, Me.GetSelectAllMenuItem, Me.GetClearSelectionMenuItem, Me.GetBottomSeparator, Me.GetNewRowMenuItem})
        Me.GetGridContextMenu.Name = "ContextMenuStrip1"
        Me.GetGridContextMenu.Size = New System.Drawing.Size(221, 148)
        '
        'GetAddRowMenuItem
        '
        Me.GetAddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.GetAddRowMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.GetAddRowMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.GetAddRowMenuItem.Text = "Paste row"
        '
        'GetDiscardMenuItem
        '
        Me.GetDiscardMenuItem.Image = ImageResources.BitmapResource008()
        Me.GetDiscardMenuItem.Name = "ClearSelectedToolStripMenuItem"
        Me.GetDiscardMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.GetDiscardMenuItem.Text = "Release info"
        '
        'GetSaveMenuItem
        '
        Me.GetSaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.GetSaveMenuItem.Name = "ToolStripMenuItem2"
        Me.GetSaveMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.GetSaveMenuItem.Text = TranslationModule.Translate("Add new record")
        '
        'GetTopSeparator
        '
        Me.GetTopSeparator.Name = "ToolStripSeparator2"
        Me.GetTopSeparator.Size = New System.Drawing.Size(217, 6)
        '
        'GetSelectAllMenuItem
        '
        Me.GetSelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.GetSelectAllMenuItem.Name = "AddRowToolStripMenuItem"
        Me.GetSelectAllMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.GetSelectAllMenuItem.Text = "Refresh data"
        '
        'GetClearSelectionMenuItem
        '
        Me.GetClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.GetClearSelectionMenuItem.Name = "ReloadDataToolStripMenuItem"
        Me.GetClearSelectionMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.GetClearSelectionMenuItem.Text = "Export to excel"
        '
        'GetBottomSeparator
        '
        Me.GetBottomSeparator.Name = "ToolStripSeparator1"
        Me.GetBottomSeparator.Size = New System.Drawing.Size(217, 6)
        '
        'GetNewRowMenuItem
        '
        Me.GetNewRowMenuItem.Image = ImageResources.GetBitmap410()
        Me.GetNewRowMenuItem.Name = "ManageArtikliToolStripMenuItem1"
        Me.GetNewRowMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.GetNewRowMenuItem.Text = "Manage Artikli"
        '
        'GetDataView
        '
        Me.GetDataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GetDataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GetDataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GetDataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetDataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetDataView.ColumnPanelRowHeight = 65
        Me.GetDataView.GridControl = Me.GetDataGrid
        Me.GetDataView.Name = "GridView2"
        Me.GetDataView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetDataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GetDataView.OptionsSelection.MultiSelect = True
        Me.GetDataView.OptionsView.EnableAppearanceEvenRow = True
        Me.GetDataView.OptionsView.EnableAppearanceOddRow = True
        Me.GetDataView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GetDataView.OptionsView.RowAutoHeight = True
        Me.GetDataView.OptionsView.ShowGroupPanel = False
        '
        'GetDateEditItem
        '
        Me.GetDateEditItem.Caption = "BarEditItem1"
        Me.GetDateEditItem.Edit = Me.GetDateRepositoryItem
        Me.GetDateEditItem.Id = 15
        Me.GetDateEditItem.Name = "BarEditItem1"
        Me.GetDateEditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.GetDateEditItem.Width = 80
        '
        'GetDateRepositoryItem
        '
        Me.GetDateRepositoryItem.AutoHeight = False
        Me.GetDateRepositoryItem.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetDateRepositoryItem.Name = "RepositoryItemDateEdit1"
        Me.GetDateRepositoryItem.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'GetOpenRecordItem
        '
        Me.GetOpenRecordItem.Caption = "Save changes"
        Me.GetOpenRecordItem.Glyph = ImageResources.GetBitmap0082()
        Me.GetOpenRecordItem.Id = 16
        Me.GetOpenRecordItem.Name = "BarButtonItem8"
        Me.GetOpenRecordItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordEditorForm18
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 520)
        Me.Controls.Add(Me.GetDataGrid)
        Me.Controls.Add(Me.GetLeftDock)
        Me.Controls.Add(Me.GetRightDock)
        Me.Controls.Add(Me.GetBottomDock)
        Me.Controls.Add(Me.GetTopDock)
        Me.Name = "RecordEditorForm18"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WaPromocije"
        CType(Me.GetBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGridContextMenu.ResumeLayout(False)
        CType(Me.GetDataView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDateRepositoryItem.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetDateRepositoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GetBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents GetMainBar As DevExpress.XtraBars.Bar
    Friend WithEvents GetStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents GetTopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetBottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetLeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetRightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetMarkerCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GetClearPendingItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetFindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GetPrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetAutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GetHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetClockItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetAlignItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetDataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GetDataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GetSaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetGridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDiscardMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetAddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetTopSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetAddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetBottomSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetNewRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDateEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents GetDateRepositoryItem As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GetOpenRecordItem As DevExpress.XtraBars.BarButtonItem
End Class
