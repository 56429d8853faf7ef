<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm41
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
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem66 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm41))
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem67 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem68 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem35 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem69 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem36 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem70 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem72 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem73 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem74 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem75 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem71 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem20 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem76 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HintStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.MainStatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenDetailItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SelectionCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExtraButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SecondStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ThirdStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.dataGrid = New DevExpress.XtraGrid.GridControl()
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextAddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextRemoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenu.SuspendLayout()
        CType(Me.mainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.MainStatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SelectionCheckItem, Me.PrintPreviewItem, Me.FindPanelItem, Me.ExtraButtonItem, Me.ReloadItem, Me.AutoFilterItem, Me.HintStatusItem, Me.SaveItem, Me.PrintItem, Me.AddRowItem, Me.OpenDetailItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 16
        Me.MainBarManager.StatusBar = Me.MainStatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HintStatusItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Ανανέωση"
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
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
        Me.PrintItem.Caption = "Εκτύπωση"
        Me.PrintItem.Id = 12
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintStatusItem
        '
        Me.HintStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintStatusItem.Id = 9
        Me.HintStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintStatusItem.Name = "HintStatusItem"
        Me.HintStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem66.Text = "Εκτύπωση"
        ToolTipItem34.LeftIndent = 6
        ToolTipItem34.Text = resources.GetString("ToolTipItem34.Text")
        ToolTipTitleItem67.LeftIndent = 6
        ToolTipTitleItem67.Text = "F9"
        SuperToolTip9.Items.Add(ToolTipTitleItem66)
        SuperToolTip9.Items.Add(ToolTipItem34)
        SuperToolTip9.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip9.Items.Add(ToolTipTitleItem67)
        Me.HintStatusItem.SuperTip = SuperToolTip9
        '
        'MainStatusBar
        '
        Me.MainStatusBar.BarName = "Status Bar"
        Me.MainStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.MainStatusBar.DockCol = 0
        Me.MainStatusBar.DockRow = 0
        Me.MainStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.MainStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenDetailItem, True)})
        Me.MainStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.MainStatusBar.OptionsBar.DrawDragBorder = False
        Me.MainStatusBar.OptionsBar.UseWholeRow = True
        Me.MainStatusBar.Text = "Status Bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Προσθήκη"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem68.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem35.LeftIndent = 6
        ToolTipItem35.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip11.Items.Add(ToolTipTitleItem68)
        SuperToolTip11.Items.Add(ToolTipItem35)
        Me.AddRowItem.SuperTip = SuperToolTip11
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Αποθήκευση"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem69.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem36.LeftIndent = 6
        ToolTipItem36.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip13.Items.Add(ToolTipTitleItem69)
        SuperToolTip13.Items.Add(ToolTipItem36)
        Me.SaveItem.SuperTip = SuperToolTip13
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Διαγραφή"
        Me.PrintPreviewItem.Id = 4
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem70.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip14.Items.Add(ToolTipTitleItem70)
        SuperToolTip14.Items.Add(ToolTipItem37)
        Me.PrintPreviewItem.SuperTip = SuperToolTip14
        '
        'OpenDetailItem
        '
        Me.OpenDetailItem.Caption = "Επεξεργασία"
        Me.OpenDetailItem.Id = 15
        Me.OpenDetailItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.OpenDetailItem.Name = "OpenDetailItem"
        Me.OpenDetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(462, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 492)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(462, 28)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 468)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(462, 24)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 468)
        '
        'SelectionCheckItem
        '
        Me.SelectionCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.SelectionCheckItem.Id = 1
        Me.SelectionCheckItem.Name = "SelectionCheckItem"
        '
        'ExtraButtonItem
        '
        Me.ExtraButtonItem.Caption = "Εκτύπωση"
        Me.ExtraButtonItem.Id = 6
        Me.ExtraButtonItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ExtraButtonItem.Name = "ExtraButtonItem"
        Me.ExtraButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FirstStatusItem
        '
        Me.FirstStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FirstStatusItem.Id = 9
        Me.FirstStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.FirstStatusItem.Name = "FirstStatusItem"
        Me.FirstStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem72.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem39.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem39.Appearance.Options.UseImage = True
        ToolTipItem39.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = resources.GetString("ToolTipItem39.Text")
        ToolTipTitleItem73.LeftIndent = 6
        ToolTipTitleItem73.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip10.Items.Add(ToolTipTitleItem72)
        SuperToolTip10.Items.Add(ToolTipItem39)
        SuperToolTip10.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip10.Items.Add(ToolTipTitleItem73)
        Me.FirstStatusItem.SuperTip = SuperToolTip10
        '
        'SecondStatusItem
        '
        Me.SecondStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SecondStatusItem.Id = 9
        Me.SecondStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.SecondStatusItem.Name = "SecondStatusItem"
        Me.SecondStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem74.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem40.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem40.Appearance.Options.UseImage = True
        ToolTipItem40.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = resources.GetString("ToolTipItem40.Text")
        ToolTipTitleItem75.LeftIndent = 6
        ToolTipTitleItem75.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip12.Items.Add(ToolTipTitleItem74)
        SuperToolTip12.Items.Add(ToolTipItem40)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip12.Items.Add(ToolTipTitleItem75)
        Me.SecondStatusItem.SuperTip = SuperToolTip12
        '
        'ThirdStatusItem
        '
        Me.ThirdStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ThirdStatusItem.Id = 9
        Me.ThirdStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ThirdStatusItem.Name = "ThirdStatusItem"
        Me.ThirdStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem71.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem38.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem38.Appearance.Options.UseImage = True
        ToolTipItem38.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = resources.GetString("ToolTipItem38.Text")
        ToolTipTitleItem76.LeftIndent = 6
        ToolTipTitleItem76.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip15.Items.Add(ToolTipTitleItem71)
        SuperToolTip15.Items.Add(ToolTipItem38)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem20)
        SuperToolTip15.Items.Add(ToolTipTitleItem76)
        Me.ThirdStatusItem.SuperTip = SuperToolTip15
        '
        'dataGrid
        '
        Me.dataGrid.ContextMenuStrip = Me.gridContextMenu
        Me.dataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.dataGrid.Location = New System.Drawing.Point(0, 24)
        Me.dataGrid.MainView = Me.mainGridView
        Me.dataGrid.Name = "dataGrid"
        Me.dataGrid.Size = New System.Drawing.Size(462, 468)
        Me.dataGrid.TabIndex = 4
        Me.dataGrid.UseEmbeddedNavigator = True
        Me.dataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.mainGridView})
        '
        'gridContextMenu
        '
        Me.gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextAddRowMenuItem, Me.ContextDeleteMenuItem, Me.ContextSaveMenuItem, Me.ContextSeparatorOne, Me.ContextSelectAllMenuItem, Me.ContextClearSelectionMenuItem, Me.ContextSeparatorTwo, Me.ContextRemoveMenuItem})
        Me.gridContextMenu.Name = "gridContextMenu"
        Me.gridContextMenu.Size = New System.Drawing.Size(195, 148)
        '
        'ContextAddRowMenuItem
        '
        Me.ContextAddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.ContextAddRowMenuItem.Name = "ContextAddRowMenuItem"
        Me.ContextAddRowMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ContextAddRowMenuItem.Text = "Προσθήκη"
        '
        'ContextDeleteMenuItem
        '
        Me.ContextDeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteMenuItem.Name = "ContextDeleteMenuItem"
        Me.ContextDeleteMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ContextDeleteMenuItem.Text = "Διαγραφή"
        '
        'ContextSaveMenuItem
        '
        Me.ContextSaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.ContextSaveMenuItem.Name = "ContextSaveMenuItem"
        Me.ContextSaveMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ContextSaveMenuItem.Text = "Αποθήκευση"
        '
        'ContextSeparatorOne
        '
        Me.ContextSeparatorOne.Name = "ContextSeparatorOne"
        Me.ContextSeparatorOne.Size = New System.Drawing.Size(191, 6)
        '
        'ContextSelectAllMenuItem
        '
        Me.ContextSelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllMenuItem.Name = "ContextSelectAllMenuItem"
        Me.ContextSelectAllMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ContextSelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ContextClearSelectionMenuItem
        '
        Me.ContextClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ContextClearSelectionMenuItem.Name = "ContextClearSelectionMenuItem"
        Me.ContextClearSelectionMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ContextClearSelectionMenuItem.Text = "Αποεπιλογή Όλων"
        '
        'ContextSeparatorTwo
        '
        Me.ContextSeparatorTwo.Name = "ContextSeparatorTwo"
        Me.ContextSeparatorTwo.Size = New System.Drawing.Size(191, 6)
        '
        'ContextRemoveMenuItem
        '
        Me.ContextRemoveMenuItem.Image = ImageResources.GetBitmap410()
        Me.ContextRemoveMenuItem.Name = "ContextRemoveMenuItem"
        Me.ContextRemoveMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ContextRemoveMenuItem.Text = "Επεξεργασία"
        '
        'mainGridView
        '
        Me.mainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.mainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.mainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.mainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.mainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mainGridView.ColumnPanelRowHeight = 20
        Me.mainGridView.GridControl = Me.dataGrid
        Me.mainGridView.Name = "mainGridView"
        Me.mainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.mainGridView.OptionsSelection.MultiSelect = True
        Me.mainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.mainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.mainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.mainGridView.OptionsView.RowAutoHeight = True
        Me.mainGridView.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm41
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.dataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm41"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143397587)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenu.ResumeLayout(False)
        CType(Me.mainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SelectionCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExtraButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FirstStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SecondStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ThirdStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents mainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextAddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenDetailItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextRemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
