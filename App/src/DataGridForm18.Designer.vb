<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm18
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm18))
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
        Me.BarManagerMain = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarMainMenu = New DevExpress.XtraBars.Bar()
        Me.BarButtonRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckFindPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckAutoFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStatus = New DevExpress.XtraBars.Bar()
        Me.BarButtonAddRow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonSave = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAddFromList = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckSearch = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticInfo1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticInfo2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticInfo3 = New DevExpress.XtraBars.BarStaticItem()
        Me.GridControlMain = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuItemAddRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemClearSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemAddFromList = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridViewMain = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManagerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuGrid.SuspendLayout()
        CType(Me.GridViewMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerMain
        '
        Me.BarManagerMain.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMainMenu, Me.BarStatus})
        Me.BarManagerMain.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMain.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMain.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMain.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMain.Form = Me
        Me.BarManagerMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckSearch, Me.BarButtonDelete, Me.BarCheckFindPanel, Me.BarButtonPrint, Me.BarButtonRefresh, Me.BarCheckAutoFilter, Me.BarStaticInfo, Me.BarButtonSave, Me.BarButtonPrintPreview, Me.BarButtonAddRow, Me.BarButtonAddFromList})
        Me.BarManagerMain.MainMenu = Me.BarMainMenu
        Me.BarManagerMain.MaxItemId = 16
        Me.BarManagerMain.StatusBar = Me.BarStatus
        '
        'BarMainMenu
        '
        Me.BarMainMenu.BarName = "Main Menu"
        Me.BarMainMenu.DockCol = 0
        Me.BarMainMenu.DockRow = 0
        Me.BarMainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckFindPanel), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckAutoFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrintPreview), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticInfo)})
        Me.BarMainMenu.OptionsBar.AllowQuickCustomization = False
        Me.BarMainMenu.OptionsBar.DrawDragBorder = False
        Me.BarMainMenu.OptionsBar.MultiLine = True
        Me.BarMainMenu.OptionsBar.UseWholeRow = True
        Me.BarMainMenu.Text = "Main Menu"
        '
        'BarButtonRefresh
        '
        Me.BarButtonRefresh.Caption = "Imprimer"
        Me.BarButtonRefresh.Id = 7
        Me.BarButtonRefresh.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonRefresh.Name = "BarButtonRefresh"
        Me.BarButtonRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarCheckFindPanel
        '
        Me.BarCheckFindPanel.AllowRightClickInMenu = False
        Me.BarCheckFindPanel.Caption = "Activer Recherche rapide"
        Me.BarCheckFindPanel.Id = 5
        Me.BarCheckFindPanel.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.BarCheckFindPanel.Name = "BarCheckFindPanel"
        Me.BarCheckFindPanel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarCheckAutoFilter
        '
        Me.BarCheckAutoFilter.Caption = "Filtres"
        Me.BarCheckAutoFilter.Id = 8
        Me.BarCheckAutoFilter.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BarCheckAutoFilter.Name = "BarCheckAutoFilter"
        Me.BarCheckAutoFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarButtonPrintPreview
        '
        Me.BarButtonPrintPreview.Caption = "Grille par défaut"
        Me.BarButtonPrintPreview.Id = 12
        Me.BarButtonPrintPreview.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BarButtonPrintPreview.Name = "BarButtonPrintPreview"
        Me.BarButtonPrintPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarStaticInfo
        '
        Me.BarStaticInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticInfo.Id = 9
        Me.BarStaticInfo.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticInfo.Name = "BarStaticInfo"
        Me.BarStaticInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem1.Text = "Aide"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Appuyez sur F1 pour plus d'aide"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarStaticInfo.SuperTip = SuperToolTip1
        '
        'BarStatus
        '
        Me.BarStatus.BarName = "Status Bar"
        Me.BarStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatus.DockCol = 0
        Me.BarStatus.DockRow = 0
        Me.BarStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonAddRow), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSave), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonDelete), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonAddFromList, True)})
        Me.BarStatus.OptionsBar.AllowQuickCustomization = False
        Me.BarStatus.OptionsBar.DrawDragBorder = False
        Me.BarStatus.OptionsBar.UseWholeRow = True
        Me.BarStatus.Text = "Status Bar"
        '
        'BarButtonAddRow
        '
        Me.BarButtonAddRow.Caption = "Supprimer la ligne sélectionnée"
        Me.BarButtonAddRow.Id = 14
        Me.BarButtonAddRow.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.BarButtonAddRow.Name = "BarButtonAddRow"
        Me.BarButtonAddRow.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem3.Text = "Supprimer la ligne sélectionnée..."
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "..et validez les modifications"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarButtonAddRow.SuperTip = SuperToolTip2
        '
        'BarButtonSave
        '
        Me.BarButtonSave.Caption = "Ajouter Ligne"
        Me.BarButtonSave.Id = 11
        Me.BarButtonSave.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.BarButtonSave.Name = "BarButtonSave"
        Me.BarButtonSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem4.Text = "Ajouter ligne"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Insérer une ligne vierge"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BarButtonSave.SuperTip = SuperToolTip3
        '
        'BarButtonDelete
        '
        Me.BarButtonDelete.Caption = "Ajouter Liste"
        Me.BarButtonDelete.Id = 4
        Me.BarButtonDelete.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BarButtonDelete.Name = "BarButtonDelete"
        Me.BarButtonDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem5.Text = "Ajouter une liste"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Ajouter un élément existant à la liste"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BarButtonDelete.SuperTip = SuperToolTip4
        '
        'BarButtonAddFromList
        '
        Me.BarButtonAddFromList.Caption = "Rafraichir"
        Me.BarButtonAddFromList.Id = 15
        Me.BarButtonAddFromList.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.BarButtonAddFromList.Name = "BarButtonAddFromList"
        Me.BarButtonAddFromList.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManagerMain
        Me.barDockControlTop.Size = New System.Drawing.Size(462, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 492)
        Me.barDockControlBottom.Manager = Me.BarManagerMain
        Me.barDockControlBottom.Size = New System.Drawing.Size(462, 28)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManagerMain
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 468)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(462, 24)
        Me.barDockControlRight.Manager = Me.BarManagerMain
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 468)
        '
        'BarCheckSearch
        '
        Me.BarCheckSearch.Caption = "Rechercher"
        Me.BarCheckSearch.Id = 1
        Me.BarCheckSearch.Name = "BarCheckSearch"
        '
        'BarButtonPrint
        '
        Me.BarButtonPrint.Caption = "Grille par défaut"
        Me.BarButtonPrint.Id = 6
        Me.BarButtonPrint.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BarButtonPrint.Name = "BarButtonPrint"
        Me.BarButtonPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'BarStaticInfo1
        '
        Me.BarStaticInfo1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticInfo1.Id = 9
        Me.BarStaticInfo1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticInfo1.Name = "BarStaticInfo1"
        Me.BarStaticInfo1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem6.Text = "Information"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Appuyez sur F1 pour plus d'informations"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.BarStaticInfo1.SuperTip = SuperToolTip5
        '
        'BarStaticInfo2
        '
        Me.BarStaticInfo2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticInfo2.Id = 9
        Me.BarStaticInfo2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticInfo2.Name = "BarStaticInfo2"
        Me.BarStaticInfo2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem8.Text = "Information"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Appuyez sur F1 pour plus d'informations"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.BarStaticInfo2.SuperTip = SuperToolTip6
        '
        'BarStaticInfo3
        '
        Me.BarStaticInfo3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticInfo3.Id = 9
        Me.BarStaticInfo3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticInfo3.Name = "BarStaticInfo3"
        Me.BarStaticInfo3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        ToolTipTitleItem10.Text = "Information"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Appuyez sur F1 pour plus d'informations"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.BarStaticInfo3.SuperTip = SuperToolTip7
        '
        'GridControlMain
        '
        Me.GridControlMain.ContextMenuStrip = Me.ContextMenuGrid
        Me.GridControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlMain.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControlMain.Location = New System.Drawing.Point(0, 24)
        Me.GridControlMain.MainView = Me.GridViewMain
        Me.GridControlMain.Name = "GridControlMain"
        Me.GridControlMain.Size = New System.Drawing.Size(462, 468)
        Me.GridControlMain.TabIndex = 4
        Me.GridControlMain.UseEmbeddedNavigator = True
        Me.GridControlMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMain})
        '
        'ContextMenuGrid
        '
        Me.ContextMenuGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItemAddRow, Me.MenuItemDelete, Me.MenuItemSave, Me.MenuSeparator1, Me.MenuItemSelectAll, Me.MenuItemClearSelection, Me.MenuSeparator2, Me.MenuItemAddFromList})
        Me.ContextMenuGrid.Name = "ContextMenuGrid"
        Me.ContextMenuGrid.Size = New System.Drawing.Size(195, 148)
        '
        'MenuItemAddRow
        '
        Me.MenuItemAddRow.Image = ImageResources.GetBitmap303()
        Me.MenuItemAddRow.Name = "MenuItemAddRow"
        Me.MenuItemAddRow.Size = New System.Drawing.Size(194, 22)
        Me.MenuItemAddRow.Text = "Supprimer la ligne sélectionnée"
        '
        'MenuItemDelete
        '
        Me.MenuItemDelete.Image = ImageResources.BitmapResource008()
        Me.MenuItemDelete.Name = "MenuItemDelete"
        Me.MenuItemDelete.Size = New System.Drawing.Size(194, 22)
        Me.MenuItemDelete.Text = "Ajouter Liste"
        '
        'MenuItemSave
        '
        Me.MenuItemSave.Image = ImageResources.LoadBitmap094()
        Me.MenuItemSave.Name = "MenuItemSave"
        Me.MenuItemSave.Size = New System.Drawing.Size(194, 22)
        Me.MenuItemSave.Text = "Ajouter Ligne"
        '
        'MenuSeparator1
        '
        Me.MenuSeparator1.Name = "MenuSeparator1"
        Me.MenuSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'MenuItemSelectAll
        '
        Me.MenuItemSelectAll.Image = ImageResources.GetBitmap085()
        Me.MenuItemSelectAll.Name = "MenuItemSelectAll"
        Me.MenuItemSelectAll.Size = New System.Drawing.Size(194, 22)
        Me.MenuItemSelectAll.Text = "Sélectionner Tout"
        '
        'MenuItemClearSelection
        '
        Me.MenuItemClearSelection.Image = ImageResources.GetBitmap091()
        Me.MenuItemClearSelection.Name = "MenuItemClearSelection"
        Me.MenuItemClearSelection.Size = New System.Drawing.Size(194, 22)
        Me.MenuItemClearSelection.Text = "Désélectionner tous"
        '
        'MenuSeparator2
        '
        Me.MenuSeparator2.Name = "MenuSeparator2"
        Me.MenuSeparator2.Size = New System.Drawing.Size(191, 6)
        '
        'MenuItemAddFromList
        '
        Me.MenuItemAddFromList.Image = ImageResources.GetBitmap410()
        Me.MenuItemAddFromList.Name = "MenuItemAddFromList"
        Me.MenuItemAddFromList.Size = New System.Drawing.Size(194, 22)
        Me.MenuItemAddFromList.Text = "Rafraichir"
        '
        'GridViewMain
        '
        Me.GridViewMain.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridViewMain.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridViewMain.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewMain.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewMain.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridViewMain.ColumnPanelRowHeight = 20
        Me.GridViewMain.GridControl = Me.GridControlMain
        Me.GridViewMain.Name = "GridViewMain"
        Me.GridViewMain.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridViewMain.OptionsSelection.MultiSelect = True
        Me.GridViewMain.OptionsView.EnableAppearanceEvenRow = True
        Me.GridViewMain.OptionsView.EnableAppearanceOddRow = True
        Me.GridViewMain.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridViewMain.OptionsView.RowAutoHeight = True
        Me.GridViewMain.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm18
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.GridControlMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "DataGridForm18"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saisie par lot"
        CType(Me.BarManagerMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuGrid.ResumeLayout(False)
        CType(Me.GridViewMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManagerMain As DevExpress.XtraBars.BarManager
    Friend WithEvents BarMainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarStatus As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckSearch As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckFindPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckAutoFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticInfo1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticInfo2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticInfo3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControlMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuItemSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemAddRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemClearSelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarButtonAddRow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAddFromList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItemAddFromList As System.Windows.Forms.ToolStripMenuItem
End Class
