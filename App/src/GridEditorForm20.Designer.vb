<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridEditorForm20
    Inherits DevExpress.XtraEditors.XtraForm

    'Form avervshev Dispose miadgebuli irgvliv siis datove restartebis dros
    'da komponent'is sia.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'Ebindeba Windows Form-is sht.miigebuli komp'ia saWiroa.
    'Sheidzleba Sht.micema gamoyenebis misamartebit. Ar sheicvalos igi Code Editor-it.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEditorForm20))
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
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusLabelTwo = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusLabelOne = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusLabelThree = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusLabelFour = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextAddRowItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearSelectionItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextShowRecordItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextCheckItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextUncheckItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstCheckItem, Me.DeleteItem, Me.FindCheckItem, Me.PrintItem, Me.ReloadItem, Me.AutoFilterCheckItem, Me.StatusLabelTwo, Me.SaveItem, Me.PrintPreviewItem, Me.AddRowItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 18
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelTwo)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "S"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindCheckItem
        '
        Me.FindCheckItem.AllowRightClickInMenu = False
        Me.FindCheckItem.Caption = "khedva "
        Me.FindCheckItem.Glyph = ImageResources.BitmapResource058()
        Me.FindCheckItem.Id = 5
        Me.FindCheckItem.Name = "FindCheckItem"
        Me.FindCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterCheckItem
        '
        Me.AutoFilterCheckItem.Caption = "Sjola "
        Me.AutoFilterCheckItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterCheckItem.Id = 8
        Me.AutoFilterCheckItem.Name = "AutoFilterCheckItem"
        Me.AutoFilterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "BarButtonItem2"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusLabelTwo
        '
        Me.StatusLabelTwo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLabelTwo.Glyph = ImageResources.GetBitmap49()
        Me.StatusLabelTwo.Id = 9
        Me.StatusLabelTwo.Name = "StatusLabelTwo"
        Me.StatusLabelTwo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = ""
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "resursTavsebadobis unikaluri identifikatoria"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusLabelTwo.SuperTip = SuperToolTip1
        Me.StatusLabelTwo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "ocera"
        Me.AddRowItem.Glyph = ImageResources.GetBitmap303()
        Me.AddRowItem.Id = 14
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Shekmna axali Wedvis"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "shesayvanad daWiret Ctrl + Shift + ("
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowItem.SuperTip = SuperToolTip2
        Me.AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("datvla")
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Wedvis darediqtireba"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "shesayvanad daWiret Ctrl+ Shift + Delete"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "show row"
        Me.DeleteItem.Glyph = ImageResources.BitmapResource008()
        Me.DeleteItem.Id = 4
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "show row "
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "show row "
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(525, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 493)
        Me.BottomDock.Size = New System.Drawing.Size(525, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Size = New System.Drawing.Size(0, 469)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(525, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 469)
        '
        'FirstCheckItem
        '
        Me.FirstCheckItem.Caption = "BarCheckItem3"
        Me.FirstCheckItem.Id = 1
        Me.FirstCheckItem.Name = "FirstCheckItem"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "BarButtonItem2"
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintItem.Id = 6
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusLabelOne
        '
        Me.StatusLabelOne.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLabelOne.Glyph = ImageResources.GetBitmap49()
        Me.StatusLabelOne.Id = 9
        Me.StatusLabelOne.Name = "StatusLabelOne"
        Me.StatusLabelOne.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = ""
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "resursis unikaluri identifikatoria"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.StatusLabelOne.SuperTip = SuperToolTip5
        Me.StatusLabelOne.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusLabelThree
        '
        Me.StatusLabelThree.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLabelThree.Glyph = ImageResources.GetBitmap49()
        Me.StatusLabelThree.Id = 9
        Me.StatusLabelThree.Name = "StatusLabelThree"
        Me.StatusLabelThree.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = ""
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "resursis unikaluri identifikatoria"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.StatusLabelThree.SuperTip = SuperToolTip6
        Me.StatusLabelThree.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusLabelFour
        '
        Me.StatusLabelFour.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLabelFour.Glyph = ImageResources.GetBitmap49()
        Me.StatusLabelFour.Id = 9
        Me.StatusLabelFour.Name = "StatusLabelFour"
        Me.StatusLabelFour.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = ""
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "resursis unikaluri identifikatoria"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.StatusLabelFour.SuperTip = SuperToolTip7
        Me.StatusLabelFour.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.DataView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(525, 469)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextAddRowItem, Me.ContextDeleteItem, Me.ContextSaveItem, Me.FirstContextSeparator, Me.ContextSelectAllItem, Me.ContextClearSelectionItem, Me.SecondContextSeparator, Me.ContextShowRecordItem, Me.ThirdContextSeparator, Me.ContextCheckItem, Me.ContextUncheckItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(202, 220)
        '
        'ContextAddRowItem
        '
        Me.ContextAddRowItem.Image = ImageResources.GetBitmap303()
        Me.ContextAddRowItem.Name = "ContextAddRowItem"
        Me.ContextAddRowItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextAddRowItem.Text = "ocera"
        '
        'ContextDeleteItem
        '
        Me.ContextDeleteItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteItem.Name = "ContextDeleteItem"
        Me.ContextDeleteItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextDeleteItem.Text = "show row"
        '
        'ContextSaveItem
        '
        Me.ContextSaveItem.Image = ImageResources.LoadBitmap094()
        Me.ContextSaveItem.Name = "ContextSaveItem"
        Me.ContextSaveItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextSaveItem.Text = TranslationModule.Translate("datvla")
        '
        'FirstContextSeparator
        '
        Me.FirstContextSeparator.Name = "FirstContextSeparator"
        Me.FirstContextSeparator.Size = New System.Drawing.Size(198, 6)
        '
        'ContextSelectAllItem
        '
        Me.ContextSelectAllItem.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllItem.Name = "ContextSelectAllItem"
        Me.ContextSelectAllItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextSelectAllItem.Text = "from WooCoomerce"
        '
        'ContextClearSelectionItem
        '
        Me.ContextClearSelectionItem.Image = ImageResources.GetBitmap091()
        Me.ContextClearSelectionItem.Name = "ContextClearSelectionItem"
        Me.ContextClearSelectionItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextClearSelectionItem.Text = "show orders"
        '
        'SecondContextSeparator
        '
        Me.SecondContextSeparator.Name = "SecondContextSeparator"
        Me.SecondContextSeparator.Size = New System.Drawing.Size(198, 6)
        '
        'ContextShowRecordItem
        '
        Me.ContextShowRecordItem.Image = ImageResources.GetBitmap410()
        Me.ContextShowRecordItem.Name = "ContextShowRecordItem"
        Me.ContextShowRecordItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextShowRecordItem.Text = "findermarki show"
        '
        'ThirdContextSeparator
        '
        Me.ThirdContextSeparator.Name = "ThirdContextSeparator"
        Me.ThirdContextSeparator.Size = New System.Drawing.Size(198, 6)
        '
        'ContextCheckItem
        '
        Me.ContextCheckItem.Image = ImageResources.LoadBitmap027()
        Me.ContextCheckItem.Name = "ContextCheckItem"
        Me.ContextCheckItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextCheckItem.Text = "web Download"
        '
        'ContextUncheckItem
        '
        Me.ContextUncheckItem.Image = ImageResources.GetUncheckBitmap()
        Me.ContextUncheckItem.Name = "ContextUncheckItem"
        Me.ContextUncheckItem.Size = New System.Drawing.Size(201, 22)
        Me.ContextUncheckItem.Text = "webShop_rowUpdate"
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
        'GridEditorForm20
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "GridEditorForm20"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ffffffffffffffff"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelOne As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusLabelTwo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusLabelThree As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusLabelFour As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextSaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextAddRowItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSelectAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearSelectionItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextShowRecordItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextCheckItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextUncheckItem As System.Windows.Forms.ToolStripMenuItem
End Class
