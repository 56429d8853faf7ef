<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDataForm3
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
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridDataForm3))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TotalItem = New DevExpress.XtraBars.BarStaticItem()
        Me.AverageItem = New DevExpress.XtraBars.BarStaticItem()
        Me.MinItem = New DevExpress.XtraBars.BarStaticItem()
        Me.MaxItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DifferenceItem = New DevExpress.XtraBars.BarStaticItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.DetailInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DetailItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.HelpItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.InfoBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleItem, Me.FindItem, Me.RefreshItem, Me.ReloadItem, Me.InfoItem, Me.SaveItem, Me.RowCountItem, Me.TotalItem, Me.AverageItem, Me.MinItem, Me.MaxItem, Me.DifferenceItem, Me.DetailInfoItem, Me.DetailItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 25
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("Cetak")
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Cetak"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Cetak kartu Depo Customer"
        SuperToolTip1.Items.Add(ToolTipTitleItem6)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SaveItem.SuperTip = SuperToolTip1
        Me.SaveItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindItem
        '
        Me.FindItem.AllowRightClickInMenu = False
        Me.FindItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindItem.Glyph = ImageResources.BitmapResource058()
        Me.FindItem.Id = 5
        Me.FindItem.Name = "FindItem"
        Me.FindItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.RefreshItem.Glyph = ImageResources.LoadBitmap049()
        Me.RefreshItem.Id = 6
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoItem
        '
        Me.InfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItem.Glyph = ImageResources.GetBitmap49()
        Me.InfoItem.Id = 9
        Me.InfoItem.Name = "InfoItem"
        Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Tutup ContainerDO"
        SuperToolTip2.Items.Add(ToolTipTitleItem1)
        Me.InfoItem.SuperTip = SuperToolTip2
        Me.InfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.TotalItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AverageItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MinItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MaxItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DifferenceItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'RowCountItem
        '
        Me.RowCountItem.Caption = CallerVerifier.GetString2(-1142515985)
        Me.RowCountItem.Id = 16
        Me.RowCountItem.Name = "RowCountItem"
        Me.RowCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TotalItem
        '
        Me.TotalItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.TotalItem.Id = 17
        Me.TotalItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalItem.ItemAppearance.Normal.Options.UseFont = True
        Me.TotalItem.Name = "TotalItem"
        Me.TotalItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'AverageItem
        '
        Me.AverageItem.Caption = CallerVerifier.GetString2(-1144303027)
        Me.AverageItem.Id = 18
        Me.AverageItem.Name = "AverageItem"
        Me.AverageItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'MinItem
        '
        Me.MinItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.MinItem.Id = 19
        Me.MinItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MinItem.ItemAppearance.Normal.Options.UseFont = True
        Me.MinItem.Name = "MinItem"
        Me.MinItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'MaxItem
        '
        Me.MaxItem.Caption = CallerVerifier.GetString2(-1144303094)
        Me.MaxItem.Id = 20
        Me.MaxItem.Name = "MaxItem"
        Me.MaxItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DifferenceItem
        '
        Me.DifferenceItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.DifferenceItem.Id = 21
        Me.DifferenceItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DifferenceItem.ItemAppearance.Normal.Options.UseFont = True
        Me.DifferenceItem.Name = "DifferenceItem"
        Me.DifferenceItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'InfoBar
        '
        Me.InfoBar.BarName = "BarImageGambar"
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 1
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.InfoBar.FloatLocation = New System.Drawing.Point(48, 536)
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DetailInfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailItem)})
        Me.InfoBar.Offset = 2
        Me.InfoBar.Text = "BarImageGambar"
        '
        'DetailInfoItem
        '
        Me.DetailInfoItem.Caption = CallerVerifier.GetString2(-1143354977)
        Me.DetailInfoItem.Id = 22
        Me.DetailInfoItem.Name = "DetailInfoItem"
        Me.DetailInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DetailItem
        '
        Me.DetailItem.Caption = CallerVerifier.GetString2(-1144303242)
        Me.DetailItem.Glyph = ImageResources.GetBitmap0442()
        Me.DetailItem.Id = 24
        Me.DetailItem.Name = "DetailItem"
        Me.DetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(549, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 404)
        Me.BottomDock.Size = New System.Drawing.Size(549, 57)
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
        Me.RightDock.Location = New System.Drawing.Point(549, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 380)
        '
        'ToggleItem
        '
        Me.ToggleItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ToggleItem.Id = 1
        Me.ToggleItem.Name = "ToggleItem"
        '
        'HelpItem
        '
        Me.HelpItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HelpItem.Glyph = ImageResources.GetBitmap49()
        Me.HelpItem.Id = 9
        Me.HelpItem.Name = "HelpItem"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem7.Text = "Bantuan Kemampuan"
        ToolTipItem3.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = ImageResources.GetBitmap48()
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Tekan F1 untuk bantuan"
        SuperToolTip3.Items.Add(ToolTipTitleItem7)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.HelpItem.SuperTip = SuperToolTip3
        Me.HelpItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusItem.Id = 9
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Bantuan Kemampuan"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Tekan F1 untuk bantuan"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.StatusItem.SuperTip = SuperToolTip4
        Me.StatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CountItem
        '
        Me.CountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.CountItem.Glyph = ImageResources.GetBitmap49()
        Me.CountItem.Id = 9
        Me.CountItem.Name = "CountItem"
        Me.CountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Bantuan Kemampuan"
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Tekan F1 untuk bantuan"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem2)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        Me.CountItem.SuperTip = SuperToolTip5
        Me.CountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(549, 380)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(171, 98)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.LoadBitmap094()
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.PrintMenuItem.Text = TranslationModule.Translate("Cetak")
        Me.PrintMenuItem.Visible = False
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "MenuSeparator"
        Me.MenuSeparator.Size = New System.Drawing.Size(167, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.SelectAllMenuItem.Text = "&Select All"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.ClearSelectionMenuItem.Text = "U&nSelect All"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 45
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.IndicatorWidth = 70
        Me.MainGridView.Name = "MainGridView"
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
        'GridDataForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 461)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "GridDataForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Depo Customer"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FindItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TotalItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents AverageItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MinItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MaxItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DifferenceItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents DetailInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DetailItem As DevExpress.XtraBars.BarCheckItem
End Class
