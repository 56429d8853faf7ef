<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemGridForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemGridForm2))
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.ItemBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusStripBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.DisplayToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TotalItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.ViewDetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorThree = New System.Windows.Forms.ToolStripSeparator()
        Me.BulkEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearValueMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecalculateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.ItemBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ItemBarManager
        '
        Me.ItemBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusStripBar})
        Me.ItemBarManager.DockControls.Add(Me.TopDock)
        Me.ItemBarManager.DockControls.Add(Me.BottomDock)
        Me.ItemBarManager.DockControls.Add(Me.LeftDock)
        Me.ItemBarManager.DockControls.Add(Me.RightDock)
        Me.ItemBarManager.Form = Me
        Me.ItemBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.DisplayToggleItem, Me.DeleteRowItem, Me.FindPanelToggleItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowToggleItem, Me.StatusInfoItem, Me.SaveItem, Me.PrintItem, Me.AddRowItem})
        Me.ItemBarManager.MainMenu = Me.MainMenuBar
        Me.ItemBarManager.MaxItemId = 18
        Me.ItemBarManager.StatusBar = Me.StatusStripBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelToggleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowToggleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusInfoItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "BarButtonItem2"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = "BarButtonItem2"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelToggleItem
        '
        Me.FindPanelToggleItem.AllowRightClickInMenu = False
        Me.FindPanelToggleItem.Caption = "Rechercher"
        Me.FindPanelToggleItem.Glyph = ImageResources.BitmapResource058
        Me.FindPanelToggleItem.Id = 5
        Me.FindPanelToggleItem.Name = "BarCheckItem5"
        Me.FindPanelToggleItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowToggleItem
        '
        Me.AutoFilterRowToggleItem.Caption = "Filtre"
        Me.AutoFilterRowToggleItem.Glyph = ImageResources.BitmapResource068
        Me.AutoFilterRowToggleItem.Id = 8
        Me.AutoFilterRowToggleItem.Name = "BarCheckItem1"
        Me.AutoFilterRowToggleItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Imprimer"
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049
        Me.PrintItem.Id = 12
        Me.PrintItem.Name = "BarButtonItem6"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusInfoItem
        '
        Me.StatusInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusInfoItem.Glyph = ImageResources.GetBitmap49
        Me.StatusInfoItem.Id = 9
        Me.StatusInfoItem.Name = "BarStaticItem2"
        Me.StatusInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem13.Text = "Aide"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = resources.GetString("ToolTipItem10.Text")
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Sélectionnez un document"
        SuperToolTip4.Items.Add(ToolTipTitleItem13)
        SuperToolTip4.Items.Add(ToolTipItem10)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem14)
        Me.StatusInfoItem.SuperTip = SuperToolTip4
        Me.StatusInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusStripBar
        '
        Me.StatusStripBar.BarName = "Status bar"
        Me.StatusStripBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusStripBar.DockCol = 0
        Me.StatusStripBar.DockRow = 0
        Me.StatusStripBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusStripBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteRowItem)})
        Me.StatusStripBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusStripBar.OptionsBar.DrawDragBorder = False
        Me.StatusStripBar.OptionsBar.UseWholeRow = True
        Me.StatusStripBar.Text = "Status bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Nouveau"
        Me.AddRowItem.Glyph = ImageResources.GetBitmap303
        Me.AddRowItem.Id = 14
        Me.AddRowItem.Name = "BarButtonItem15"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Nouvelle Ligne"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Ajouter une nouvelle ligne"
        SuperToolTip2.Items.Add(ToolTipTitleItem10)
        SuperToolTip2.Items.Add(ToolTipItem3)
        Me.AddRowItem.SuperTip = SuperToolTip2
        Me.AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate("Voir toutes")
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "BarButtonItem9"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem9.Text = "Voir toutes les lignes"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Pour voir toutes les lignes"
        SuperToolTip1.Items.Add(ToolTipTitleItem9)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SaveItem.SuperTip = SuperToolTip1
        '
        'DeleteRowItem
        '
        Me.DeleteRowItem.Caption = "Actualiser"
        Me.DeleteRowItem.Glyph = ImageResources.BitmapResource008
        Me.DeleteRowItem.Id = 4
        Me.DeleteRowItem.Name = "BarButtonItem3"
        Me.DeleteRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem12.Text = "Afficher toutes les lignes"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Pour afficher/enlever les filtres"
        SuperToolTip5.Items.Add(ToolTipTitleItem12)
        SuperToolTip5.Items.Add(ToolTipItem14)
        Me.DeleteRowItem.SuperTip = SuperToolTip5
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
        'DisplayToggleItem
        '
        Me.DisplayToggleItem.Caption = "BarCheckItem4"
        Me.DisplayToggleItem.Id = 1
        Me.DisplayToggleItem.Name = "BarCheckItem4"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Imprimer"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "BarButtonItem4"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordCountItem
        '
        Me.RecordCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RecordCountItem.Glyph = ImageResources.GetBitmap49
        Me.RecordCountItem.Id = 9
        Me.RecordCountItem.Name = "BarStaticItem1"
        Me.RecordCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Parametres du poids"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Voir Poids"
        SuperToolTip3.Items.Add(ToolTipTitleItem1)
        SuperToolTip3.Items.Add(ToolTipItem6)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        Me.RecordCountItem.SuperTip = SuperToolTip3
        Me.RecordCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'HintItem
        '
        Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItem.Glyph = ImageResources.GetBitmap49
        Me.HintItem.Id = 9
        Me.HintItem.Name = "BarStaticItem3"
        Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Parametres du poids"
        ToolTipItem8.Appearance.Image = ImageResources.GetBitmap48
        ToolTipItem8.Appearance.Options.UseImage = True
        ToolTipItem8.Image = ImageResources.GetBitmap48
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Voir Poids"
        SuperToolTip6.Items.Add(ToolTipTitleItem5)
        SuperToolTip6.Items.Add(ToolTipItem8)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        Me.HintItem.SuperTip = SuperToolTip6
        Me.HintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TotalItem
        '
        Me.TotalItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TotalItem.Glyph = ImageResources.GetBitmap49
        Me.TotalItem.Id = 9
        Me.TotalItem.Name = "BarStaticItem4"
        Me.TotalItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Parametres du poids"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = ImageResources.GetBitmap48
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Voir Poids"
        SuperToolTip7.Items.Add(ToolTipTitleItem3)
        SuperToolTip7.Items.Add(ToolTipItem4)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip7.Items.Add(ToolTipTitleItem4)
        Me.TotalItem.SuperTip = SuperToolTip7
        Me.TotalItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(525, 469)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.MenuSeparatorOne, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.MenuSeparatorTwo, Me.ViewDetailsMenuItem, Me.MenuSeparatorThree, Me.BulkEditMenuItem, Me.ClearValueMenuItem, Me.RecalculateMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(415, 220)
        '
        'AddMenuItem
        '
        Me.AddMenuItem.Image = ImageResources.GetBitmap303
        Me.AddMenuItem.Name = "ToolStripMenuItem3"
        Me.AddMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.AddMenuItem.Text = "Nouveau"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008
        Me.DeleteMenuItem.Name = "ToolStripMenuItem1"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.DeleteMenuItem.Text = "Actualiser"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094
        Me.SaveMenuItem.Name = "ToolStripMenuItem2"
        Me.SaveMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.SaveMenuItem.Text = TranslationModule.Translate("Voir toutes")
        '
        'MenuSeparatorOne
        '
        Me.MenuSeparatorOne.Name = "ToolStripSeparator1"
        Me.MenuSeparatorOne.Size = New System.Drawing.Size(411, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085
        Me.SelectAllMenuItem.Name = "ToolStripMenuItem5"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.SelectAllMenuItem.Text = "Copier la selection"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091
        Me.ClearSelectionMenuItem.Name = "ToolStripMenuItem7"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.ClearSelectionMenuItem.Text = "Coller la selection"
        '
        'MenuSeparatorTwo
        '
        Me.MenuSeparatorTwo.Name = "ToolStripSeparator3"
        Me.MenuSeparatorTwo.Size = New System.Drawing.Size(411, 6)
        '
        'ViewDetailsMenuItem
        '
        Me.ViewDetailsMenuItem.Image = ImageResources.GetBitmap410
        Me.ViewDetailsMenuItem.Name = "ToolStripMenuItem6"
        Me.ViewDetailsMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.ViewDetailsMenuItem.Text = "Imprimer le rapport"
        '
        'MenuSeparatorThree
        '
        Me.MenuSeparatorThree.Name = "ToolStripSeparator4"
        Me.MenuSeparatorThree.Size = New System.Drawing.Size(411, 6)
        '
        'BulkEditMenuItem
        '
        Me.BulkEditMenuItem.Image = ImageResources.GetBitmap096
        Me.BulkEditMenuItem.Name = "ToolStripMenuItem8"
        Me.BulkEditMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.BulkEditMenuItem.Text = "Renseigner la valeur en selection"
        '
        'ClearValueMenuItem
        '
        Me.ClearValueMenuItem.Image = ImageResources.GetBitmap1134
        Me.ClearValueMenuItem.Name = "ToolStripMenuItem13"
        Me.ClearValueMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.ClearValueMenuItem.Text = "Mettre à zéro en selection"
        '
        'RecalculateMenuItem
        '
        Me.RecalculateMenuItem.Image = ImageResources.GetBitmap1232
        Me.RecalculateMenuItem.Name = "ToolStripMenuItem14"
        Me.RecalculateMenuItem.Size = New System.Drawing.Size(414, 22)
        Me.RecalculateMenuItem.Text = "Renseigner le poids calculé en selection"
        Me.RecalculateMenuItem.ToolTipText = CallerVerifier.GetString2(-1144890389)
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 45
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.Name = "GridView1"
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'ItemGridForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "ItemGridForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "titre"
        CType(Me.ItemBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ItemBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusStripBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DisplayToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterRowToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RecordCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TotalItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewDetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulkEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearValueMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RecalculateMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
