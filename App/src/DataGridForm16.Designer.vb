<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataGridForm16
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm16))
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
        Me.MenuManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusRowItem = New DevExpress.XtraBars.BarStaticItem()
        Me.HelpItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TranslateItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TranslateAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PrimaryCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusFilterItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TranslateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TranslateAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MenuManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuManager
        '
        Me.MenuManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.MenuManager.DockControls.Add(Me.TopDock)
        Me.MenuManager.DockControls.Add(Me.BottomDock)
        Me.MenuManager.DockControls.Add(Me.LeftDock)
        Me.MenuManager.DockControls.Add(Me.RightDock)
        Me.MenuManager.Form = Me
        Me.MenuManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrimaryCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintItem, Me.ReloadItem, Me.AutoFilterItem, Me.StatusRowItem, Me.SaveItem, Me.PrintPreviewItem, Me.AddRowItem, Me.TranslateItem, Me.HelpItem, Me.TranslateAllItem})
        Me.MenuManager.MainMenu = Me.MainBar
        Me.MenuManager.MaxItemId = 19
        Me.MenuManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Búsqueda"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "&Filtrar"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Imprimir"
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusRowItem
        '
        Me.StatusRowItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusRowItem.Id = 9
        Me.StatusRowItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusRowItem.Name = "StatusRowItem"
        Me.StatusRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Información"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Ctrl + I"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusRowItem.SuperTip = SuperToolTip1
        '
        'HelpItem
        '
        Me.HelpItem.Caption = "Lista Chequeo"
        Me.HelpItem.Id = 17
        Me.HelpItem.ImageOptions.Image = ImageResources.GetBitmap632()
        Me.HelpItem.Name = "HelpItem"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Estado"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.TranslateItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.TranslateAllItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Estado"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Agregar Nuevo"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Eliminar"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'TranslateItem
        '
        Me.TranslateItem.Caption = "Buscar Documentos"
        Me.TranslateItem.Id = 16
        Me.TranslateItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.TranslateItem.Name = "TranslateItem"
        Me.TranslateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TranslateAllItem
        '
        Me.TranslateAllItem.Caption = CallerVerifier.GetString2(-1144669883)
        Me.TranslateAllItem.Id = 18
        Me.TranslateAllItem.ImageOptions.Image = ImageResources.GetBitmap0442()
        Me.TranslateAllItem.Name = "TranslateAllItem"
        Me.TranslateAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.Text = "Esta opción le permite ver el archivo asociado al registro"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.TranslateAllItem.SuperTip = SuperToolTip5
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MenuManager
        Me.TopDock.Size = New System.Drawing.Size(575, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 492)
        Me.BottomDock.Manager = Me.MenuManager
        Me.BottomDock.Size = New System.Drawing.Size(575, 28)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.MenuManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 468)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(575, 24)
        Me.RightDock.Manager = Me.MenuManager
        Me.RightDock.Size = New System.Drawing.Size(0, 468)
        '
        'PrimaryCheckItem
        '
        Me.PrimaryCheckItem.Caption = "BarCheckItem1"
        Me.PrimaryCheckItem.Id = 1
        Me.PrimaryCheckItem.Name = "PrimaryCheckItem"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Imprimir"
        Me.PrintItem.Id = 6
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "StatusLabelItem"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        Me.StatusLabelItem.SuperTip = SuperToolTip6
        '
        'StatusFilterItem
        '
        Me.StatusFilterItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusFilterItem.Id = 9
        Me.StatusFilterItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusFilterItem.Name = "StatusFilterItem"
        Me.StatusFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem9)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        Me.StatusFilterItem.SuperTip = SuperToolTip7
        '
        'StatusInfoItem
        '
        Me.StatusInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusInfoItem.Id = 9
        Me.StatusInfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusInfoItem.Name = "StatusInfoItem"
        Me.StatusInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem8.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem8.Appearance.Options.UseImage = True
        ToolTipItem8.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString(CallerVerifier.GetString2(-1144336464))
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip8.Items.Add(ToolTipTitleItem11)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip8.Items.Add(ToolTipTitleItem12)
        Me.StatusInfoItem.SuperTip = SuperToolTip8
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(575, 468)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.ReloadMenuItem, Me.SaveMenuItem, Me.Separator1, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.Separator2, Me.TranslateMenuItem, Me.TranslateAllMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(207, 170)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = "AddRowMenuItem"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.AddRowMenuItem.Text = "Agregar Nuevo"
        '
        'ReloadMenuItem
        '
        Me.ReloadMenuItem.Image = ImageResources.BitmapResource008()
        Me.ReloadMenuItem.Name = "ReloadMenuItem"
        Me.ReloadMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ReloadMenuItem.Text = "Eliminar"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveMenuItem.Text = CallerVerifier.GetString2(-1144025067)
        '
        'Separator1
        '
        Me.Separator1.Name = "Separator1"
        Me.Separator1.Size = New System.Drawing.Size(203, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SelectAllMenuItem.Text = "Chequear Lista"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ClearSelectionMenuItem.Text = "Anular Lista"
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(203, 6)
        '
        'TranslateMenuItem
        '
        Me.TranslateMenuItem.Image = ImageResources.GetBitmap410()
        Me.TranslateMenuItem.Name = "TranslateMenuItem"
        Me.TranslateMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.TranslateMenuItem.Text = "Buscar Documentos"
        '
        'TranslateAllMenuItem
        '
        Me.TranslateAllMenuItem.Image = ImageResources.GetBitmap0442()
        Me.TranslateAllMenuItem.Name = "TranslateAllMenuItem"
        Me.TranslateAllMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.TranslateAllMenuItem.Text = CallerVerifier.GetString2(-1144669883)
        '
        'DataView
        '
        Me.DataView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DataView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DataView.ColumnPanelRowHeight = 45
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
        'DataGridForm16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transferencia artículos"
        CType(Me.MenuManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PrimaryCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusRowItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusFilterItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TranslateItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TranslateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TranslateAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TranslateAllItem As DevExpress.XtraBars.BarButtonItem
End Class
