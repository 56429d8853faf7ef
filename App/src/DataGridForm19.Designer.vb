<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm19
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm19))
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
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.SetupLookupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusItemTwo = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenCustomerItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.FindItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusItemOne = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusItemThree = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusItemFour = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuPreview = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRefresh = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuClearSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuOpenRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOpenRelatedRecord = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuLongCaptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuShortCaptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColumnsItem = New DevExpress.XtraBars.BarCheckItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FindItem, Me.RefreshItem, Me.FindPanelItem, Me.PreviewItem, Me.SetupLookupsItem, Me.AutoFilterItem, Me.StatusItemTwo, Me.SaveItem, Me.PrintItem, Me.AddRowItem, Me.OpenCustomerItem, Me.ColumnsItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 22
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SetupLookupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItemTwo), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnsItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'SetupLookupsItem
        '
        Me.SetupLookupsItem.Caption = "Refresh"
        Me.SetupLookupsItem.Glyph = ImageResources.GetBitmap083()
        Me.SetupLookupsItem.Id = 7
        Me.SetupLookupsItem.Name = "SetupLookupsItem"
        Me.SetupLookupsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "&Find Panel"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "&Auto Filter Row"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "&Preview"
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintItem.Id = 12
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusItemTwo
        '
        Me.StatusItemTwo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusItemTwo.Glyph = ImageResources.GetBitmap49()
        Me.StatusItemTwo.Id = 9
        Me.StatusItemTwo.Name = "StatusItemTwo"
        Me.StatusItemTwo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Help"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Press F1 for more help"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusItemTwo.SuperTip = SuperToolTip1
        Me.StatusItemTwo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status Bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenCustomerItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status Bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Tambah"
        Me.AddRowItem.Glyph = ImageResources.GetBitmap303()
        Me.AddRowItem.Id = 14
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Add Sheet"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Adds a new sheet to the project."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowItem.SuperTip = SuperToolTip2
        Me.AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("&Save")
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Save"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Saves any changes made to any sheet in the project."
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "&Refresh"
        Me.RefreshItem.Glyph = ImageResources.BitmapResource008()
        Me.RefreshItem.Id = 4
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Refresh"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Click to refresh."
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RefreshItem.SuperTip = SuperToolTip4
        '
        'OpenCustomerItem
        '
        Me.OpenCustomerItem.Caption = "Export"
        Me.OpenCustomerItem.Glyph = ImageResources.GetExportBitmap()
        Me.OpenCustomerItem.Id = 20
        Me.OpenCustomerItem.Name = "OpenCustomerItem"
        Me.OpenCustomerItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Size = New System.Drawing.Size(620, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 556)
        Me.BottomDockControl.Size = New System.Drawing.Size(620, 27)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 532)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(620, 24)
        Me.RightDockControl.Size = New System.Drawing.Size(0, 532)
        '
        'FindItem
        '
        Me.FindItem.Caption = "Find"
        Me.FindItem.Id = 1
        Me.FindItem.Name = "FindItem"
        '
        'PreviewItem
        '
        Me.PreviewItem.Caption = "&Preview"
        Me.PreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PreviewItem.Id = 6
        Me.PreviewItem.Name = "PreviewItem"
        Me.PreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusItemOne
        '
        Me.StatusItemOne.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusItemOne.Glyph = ImageResources.GetBitmap49()
        Me.StatusItemOne.Id = 9
        Me.StatusItemOne.Name = "StatusItemOne"
        Me.StatusItemOne.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Help"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Press F1 for more help"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.StatusItemOne.SuperTip = SuperToolTip5
        Me.StatusItemOne.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusItemThree
        '
        Me.StatusItemThree.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusItemThree.Glyph = ImageResources.GetBitmap49()
        Me.StatusItemThree.Id = 9
        Me.StatusItemThree.Name = "StatusItemThree"
        Me.StatusItemThree.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Help"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem8.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Press F1 for more help"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.StatusItemThree.SuperTip = SuperToolTip6
        Me.StatusItemThree.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusItemFour
        '
        Me.StatusItemFour.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusItemFour.Glyph = ImageResources.GetBitmap49()
        Me.StatusItemFour.Id = 9
        Me.StatusItemFour.Name = "StatusItemFour"
        Me.StatusItemFour.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Help"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem10.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Press F1 for more help"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.StatusItemFour.SuperTip = SuperToolTip7
        Me.StatusItemFour.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(620, 532)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPreview, Me.MenuRefresh, Me.MenuSave, Me.SeparatorOne, Me.MenuSelectAll, Me.MenuClearSelection, Me.SeparatorTwo, Me.MenuOpenRecord, Me.MenuOpenRelatedRecord, Me.SeparatorThree, Me.MenuLongCaptions, Me.MenuShortCaptions})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(339, 220)
        '
        'MenuPreview
        '
        Me.MenuPreview.Image = ImageResources.GetBitmap303()
        Me.MenuPreview.Name = "MenuPreview"
        Me.MenuPreview.Size = New System.Drawing.Size(338, 22)
        Me.MenuPreview.Text = "Tambah"
        '
        'MenuRefresh
        '
        Me.MenuRefresh.Image = ImageResources.BitmapResource008()
        Me.MenuRefresh.Name = "MenuRefresh"
        Me.MenuRefresh.Size = New System.Drawing.Size(338, 22)
        Me.MenuRefresh.Text = "&Refresh"
        '
        'MenuSave
        '
        Me.MenuSave.Image = ImageResources.LoadBitmap094()
        Me.MenuSave.Name = "MenuSave"
        Me.MenuSave.Size = New System.Drawing.Size(338, 22)
        Me.MenuSave.Text = TranslationModule.Translate("&Save")
        '
        'SeparatorOne
        '
        Me.SeparatorOne.Name = "SeparatorOne"
        Me.SeparatorOne.Size = New System.Drawing.Size(335, 6)
        '
        'MenuSelectAll
        '
        Me.MenuSelectAll.Image = ImageResources.GetBitmap085()
        Me.MenuSelectAll.Name = "MenuSelectAll"
        Me.MenuSelectAll.Size = New System.Drawing.Size(338, 22)
        Me.MenuSelectAll.Text = "Select All"
        '
        'MenuClearSelection
        '
        Me.MenuClearSelection.Image = ImageResources.GetBitmap091()
        Me.MenuClearSelection.Name = "MenuClearSelection"
        Me.MenuClearSelection.Size = New System.Drawing.Size(338, 22)
        Me.MenuClearSelection.Text = "Clear Selection"
        '
        'SeparatorTwo
        '
        Me.SeparatorTwo.Name = "SeparatorTwo"
        Me.SeparatorTwo.Size = New System.Drawing.Size(335, 6)
        '
        'MenuOpenRecord
        '
        Me.MenuOpenRecord.Image = ImageResources.GetBitmap410()
        Me.MenuOpenRecord.Name = "MenuOpenRecord"
        Me.MenuOpenRecord.Size = New System.Drawing.Size(338, 22)
        Me.MenuOpenRecord.Text = "Open Record"
        '
        'MenuOpenRelatedRecord
        '
        Me.MenuOpenRelatedRecord.Image = ImageResources.GetBitmap410()
        Me.MenuOpenRelatedRecord.Name = "MenuOpenRelatedRecord"
        Me.MenuOpenRelatedRecord.Size = New System.Drawing.Size(338, 22)
        Me.MenuOpenRelatedRecord.Text = "Open Related Record"
        '
        'SeparatorThree
        '
        Me.SeparatorThree.Name = "SeparatorThree"
        Me.SeparatorThree.Size = New System.Drawing.Size(335, 6)
        '
        'MenuLongCaptions
        '
        Me.MenuLongCaptions.Image = ImageResources.GetBitmap1155()
        Me.MenuLongCaptions.Name = "MenuLongCaptions"
        Me.MenuLongCaptions.Size = New System.Drawing.Size(338, 22)
        Me.MenuLongCaptions.Text = "Long Captions"
        '
        'MenuShortCaptions
        '
        Me.MenuShortCaptions.Image = ImageResources.GetBitmap1155()
        Me.MenuShortCaptions.Name = "MenuShortCaptions"
        Me.MenuShortCaptions.Size = New System.Drawing.Size(338, 22)
        Me.MenuShortCaptions.Text = "Short Captions"
        '
        'DataView
        '
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.ColumnPanelRowHeight = 60
        Me.DataView.GridControl = Me.DataGrid
        Me.DataView.Name = "DataView"
        Me.DataView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataView.OptionsSelection.MultiSelect = True
        Me.DataView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataView.OptionsView.EnableAppearanceOddRow = True
        Me.DataView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DataView.OptionsView.RowAutoHeight = True
        Me.DataView.OptionsView.ShowGroupPanel = False
        '
        'ColumnsItem
        '
        Me.ColumnsItem.Caption = "&Status Bar"
        Me.ColumnsItem.Checked = True
        Me.ColumnsItem.Glyph = ImageResources.GetBitmap095()
        Me.ColumnsItem.Id = 21
        Me.ColumnsItem.Name = "ColumnsItem"
        Me.ColumnsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGridForm19
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 583)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = "DataGridForm19"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Taking Cash Register"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FindItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SetupLookupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItemOne As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItemTwo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItemThree As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusItemFour As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuClearSelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuOpenRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuOpenRelatedRecord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenCustomerItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuLongCaptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuShortCaptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnsItem As DevExpress.XtraBars.BarCheckItem
End Class
