<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageListForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PageListForm))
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
        Me.GetMainMenuBar = New DevExpress.XtraBars.Bar()
        Me.GetRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetAutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetPrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetCountStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetStatusBar = New DevExpress.XtraBars.Bar()
        Me.GetAddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetDeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLogWindowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetTopDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetBottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetLeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetRightDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetViewCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GetPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetNoteStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetClockStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetHintStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GetPagesGrid = New DevExpress.XtraGrid.GridControl()
        Me.GetGridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetAddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetDeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetSelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetPagesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.GetBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetPagesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGridContextMenu.SuspendLayout()
        CType(Me.GetPagesView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetBarManager
        '
        Me.GetBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.GetMainMenuBar, Me.GetStatusBar})
        Me.GetBarManager.DockControls.Add(Me.GetTopDock)
        Me.GetBarManager.DockControls.Add(Me.GetBottomDock)
        Me.GetBarManager.DockControls.Add(Me.GetLeftDock)
        Me.GetBarManager.DockControls.Add(Me.GetRightDock)
        Me.GetBarManager.Form = Me
        Me.GetBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GetViewCheckItem, Me.GetDeleteItem, Me.GetFindPanelItem, Me.GetPreviewItem, Me.GetRefreshItem, Me.GetAutoFilterItem, Me.GetCountStaticItem, Me.GetSaveItem, Me.GetPrintItem, Me.GetAddRowItem, Me.GetLogWindowItem})
        Me.GetBarManager.MainMenu = Me.GetMainMenuBar
        Me.GetBarManager.MaxItemId = 17
        Me.GetBarManager.StatusBar = Me.GetStatusBar
        '
        'GetMainMenuBar
        '
        Me.GetMainMenuBar.BarName = "Menu"
        Me.GetMainMenuBar.DockCol = 0
        Me.GetMainMenuBar.DockRow = 0
        Me.GetMainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.GetMainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetRefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetFindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetAutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetPrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetCountStaticItem)})
        Me.GetMainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.GetMainMenuBar.OptionsBar.DrawDragBorder = False
        Me.GetMainMenuBar.OptionsBar.MultiLine = True
        Me.GetMainMenuBar.OptionsBar.UseWholeRow = True
        Me.GetMainMenuBar.Text = "Menu"
        '
        'GetRefreshItem
        '
        Me.GetRefreshItem.Caption = "Refresh"
        Me.GetRefreshItem.Id = 7
        Me.GetRefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.GetRefreshItem.Name = "GetRefreshItem"
        Me.GetRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetFindPanelItem
        '
        Me.GetFindPanelItem.AllowRightClickInMenu = False
        Me.GetFindPanelItem.Caption = "Cerca"
        Me.GetFindPanelItem.Id = 5
        Me.GetFindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.GetFindPanelItem.Name = "GetFindPanelItem"
        Me.GetFindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetAutoFilterItem
        '
        Me.GetAutoFilterItem.Caption = "Pannello di ricerca automatico"
        Me.GetAutoFilterItem.Id = 8
        Me.GetAutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.GetAutoFilterItem.Name = "GetAutoFilterItem"
        Me.GetAutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetPrintItem
        '
        Me.GetPrintItem.Caption = "Anteprima di stampa"
        Me.GetPrintItem.Id = 12
        Me.GetPrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.GetPrintItem.Name = "GetPrintItem"
        Me.GetPrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetCountStaticItem
        '
        Me.GetCountStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetCountStaticItem.Id = 9
        Me.GetCountStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetCountStaticItem.Name = "GetCountStaticItem"
        Me.GetCountStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "F1 per chiudere"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ambz.SuperTip.Items2.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Conteggio righe"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.GetCountStaticItem.SuperTip = SuperToolTip1
        '
        'GetStatusBar
        '
        Me.GetStatusBar.BarName = "Barra di stato"
        Me.GetStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.GetStatusBar.DockCol = 0
        Me.GetStatusBar.DockRow = 0
        Me.GetStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.GetStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetAddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetDeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetLogWindowItem, True)})
        Me.GetStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.GetStatusBar.OptionsBar.DrawDragBorder = False
        Me.GetStatusBar.OptionsBar.UseWholeRow = True
        Me.GetStatusBar.Text = "Barra di stato"
        '
        'GetAddRowItem
        '
        Me.GetAddRowItem.Caption = "Inserisci riga"
        Me.GetAddRowItem.Id = 14
        Me.GetAddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.GetAddRowItem.Name = "GetAddRowItem"
        Me.GetAddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Nuova riga"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "F5 per inserire"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.GetAddRowItem.SuperTip = SuperToolTip2
        '
        'GetSaveItem
        '
        Me.GetSaveItem.Caption = "Aggiorna"
        Me.GetSaveItem.Id = 11
        Me.GetSaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.GetSaveItem.Name = "GetSaveItem"
        Me.GetSaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Salva modifiche"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "F6 per salvare"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.GetSaveItem.SuperTip = SuperToolTip3
        '
        'GetDeleteItem
        '
        Me.GetDeleteItem.Caption = "&Elimina"
        Me.GetDeleteItem.Id = 4
        Me.GetDeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.GetDeleteItem.Name = "GetDeleteItem"
        Me.GetDeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Elimina righe"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "F7 per eliminare"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.GetDeleteItem.SuperTip = SuperToolTip4
        '
        'GetLogWindowItem
        '
        Me.GetLogWindowItem.Caption = "Ricerca rapida"
        Me.GetLogWindowItem.Id = 16
        Me.GetLogWindowItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.GetLogWindowItem.Name = "GetLogWindowItem"
        Me.GetLogWindowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetTopDock
        '
        Me.GetTopDock.CausesValidation = False
        Me.GetTopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.GetTopDock.Location = New System.Drawing.Point(0, 0)
        Me.GetTopDock.Manager = Me.GetBarManager
        Me.GetTopDock.Size = New System.Drawing.Size(417, 24)
        '
        'GetBottomDock
        '
        Me.GetBottomDock.CausesValidation = False
        Me.GetBottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GetBottomDock.Location = New System.Drawing.Point(0, 492)
        Me.GetBottomDock.Manager = Me.GetBarManager
        Me.GetBottomDock.Size = New System.Drawing.Size(417, 28)
        '
        'GetLeftDock
        '
        Me.GetLeftDock.CausesValidation = False
        Me.GetLeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.GetLeftDock.Location = New System.Drawing.Point(0, 24)
        Me.GetLeftDock.Manager = Me.GetBarManager
        Me.GetLeftDock.Size = New System.Drawing.Size(0, 468)
        '
        'GetRightDock
        '
        Me.GetRightDock.CausesValidation = False
        Me.GetRightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.GetRightDock.Location = New System.Drawing.Point(417, 24)
        Me.GetRightDock.Manager = Me.GetBarManager
        Me.GetRightDock.Size = New System.Drawing.Size(0, 468)
        '
        'GetViewCheckItem
        '
        Me.GetViewCheckItem.Caption = "Riepilogo"
        Me.GetViewCheckItem.Id = 1
        Me.GetViewCheckItem.Name = "GetViewCheckItem"
        '
        'GetPreviewItem
        '
        Me.GetPreviewItem.Caption = "Anteprima di stampa"
        Me.GetPreviewItem.Id = 6
        Me.GetPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.GetPreviewItem.Name = "GetPreviewItem"
        Me.GetPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetNoteStaticItem
        '
        Me.GetNoteStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetNoteStaticItem.Id = 9
        Me.GetNoteStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetNoteStaticItem.Name = "GetNoteStaticItem"
        Me.GetNoteStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "F1 per chiudere"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("adet.SuperTip.Items2.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Clicca sul nome per modificare"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.GetNoteStaticItem.SuperTip = SuperToolTip5
        '
        'GetClockStaticItem
        '
        Me.GetClockStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetClockStaticItem.Id = 9
        Me.GetClockStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetClockStaticItem.Name = "GetClockStaticItem"
        Me.GetClockStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "F1 per chiudere"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("adeu.SuperTip.Items2.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Clicca sul nome per modificare"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.GetClockStaticItem.SuperTip = SuperToolTip6
        '
        'GetHintStaticItem
        '
        Me.GetHintStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GetHintStaticItem.Id = 9
        Me.GetHintStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.GetHintStaticItem.Name = "GetHintStaticItem"
        Me.GetHintStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "F1 per chiudere"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("adev.SuperTip.Items2.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Clicca sul nome per modificare"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.GetHintStaticItem.SuperTip = SuperToolTip7
        '
        'GetPagesGrid
        '
        Me.GetPagesGrid.ContextMenuStrip = Me.GetGridContextMenu
        Me.GetPagesGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetPagesGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GetPagesGrid.Location = New System.Drawing.Point(0, 24)
        Me.GetPagesGrid.MainView = Me.GetPagesView
        Me.GetPagesGrid.Name = "GetPagesGrid"
        Me.GetPagesGrid.Size = New System.Drawing.Size(417, 468)
        Me.GetPagesGrid.TabIndex = 4
        Me.GetPagesGrid.UseEmbeddedNavigator = True
        Me.GetPagesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GetPagesView})
        '
        'GetGridContextMenu
        '
        Me.GetGridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetAddRowMenuItem, Me.GetDeleteMenuItem, Me.GetSaveMenuItem, Me.GetMenuSeparator, Me.GetSelectAllMenuItem, Me.GetClearSelectionMenuItem})
        Me.GetGridContextMenu.Name = "GetGridContextMenu"
        Me.GetGridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'GetAddRowMenuItem
        '
        Me.GetAddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.GetAddRowMenuItem.Name = "GetAddRowMenuItem"
        Me.GetAddRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GetAddRowMenuItem.Text = "Inserisci riga"
        '
        'GetDeleteMenuItem
        '
        Me.GetDeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.GetDeleteMenuItem.Name = "GetDeleteMenuItem"
        Me.GetDeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GetDeleteMenuItem.Text = "&Elimina"
        '
        'GetSaveMenuItem
        '
        Me.GetSaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.GetSaveMenuItem.Name = "GetSaveMenuItem"
        Me.GetSaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GetSaveMenuItem.Text = "Aggiorna"
        '
        'GetMenuSeparator
        '
        Me.GetMenuSeparator.Name = "GetMenuSeparator"
        Me.GetMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'GetSelectAllMenuItem
        '
        Me.GetSelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.GetSelectAllMenuItem.Name = "GetSelectAllMenuItem"
        Me.GetSelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GetSelectAllMenuItem.Text = "Seleziona tutto"
        '
        'GetClearSelectionMenuItem
        '
        Me.GetClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.GetClearSelectionMenuItem.Name = "GetClearSelectionMenuItem"
        Me.GetClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GetClearSelectionMenuItem.Text = "Deseleziona tutto"
        '
        'GetPagesView
        '
        Me.GetPagesView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GetPagesView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GetPagesView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GetPagesView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GetPagesView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GetPagesView.ColumnPanelRowHeight = 45
        Me.GetPagesView.GridControl = Me.GetPagesGrid
        Me.GetPagesView.Name = "GetPagesView"
        Me.GetPagesView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GetPagesView.OptionsSelection.MultiSelect = True
        Me.GetPagesView.OptionsView.EnableAppearanceEvenRow = True
        Me.GetPagesView.OptionsView.EnableAppearanceOddRow = True
        Me.GetPagesView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GetPagesView.OptionsView.RowAutoHeight = True
        Me.GetPagesView.OptionsView.ShowGroupPanel = False
        '
        'PageListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 520)
        Me.Controls.Add(Me.GetPagesGrid)
        Me.Controls.Add(Me.GetLeftDock)
        Me.Controls.Add(Me.GetRightDock)
        Me.Controls.Add(Me.GetBottomDock)
        Me.Controls.Add(Me.GetTopDock)
        Me.Name = "PageListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aziende"
        CType(Me.GetBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetPagesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGridContextMenu.ResumeLayout(False)
        CType(Me.GetPagesView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GetBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents GetMainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents GetStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents GetTopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetBottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetLeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetRightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetViewCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GetDeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetFindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GetPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetAutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GetNoteStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetCountStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetClockStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetHintStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetPagesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GetPagesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GetSaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetPrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetGridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetAddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetSelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetAddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetLogWindowItem As DevExpress.XtraBars.BarCheckItem
End Class
