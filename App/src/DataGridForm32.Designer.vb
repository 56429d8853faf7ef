<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm32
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
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm32))
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditValueItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PositionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StateItem = New DevExpress.XtraBars.BarStaticItem()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextAddMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextNewWindowMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextEditValueMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintItem, Me.ReloadItem, Me.AutoFilterItem, Me.InfoItem, Me.SaveItem, Me.PrintPreviewItem, Me.AddRowItem, Me.EditValueItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 16
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Ξ"
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "barEditItem3"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "BarSubItem1"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "BarSubItem1"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "barSubItem2"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "barSubItem2"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Filter Drop Down"
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "FilterStringEdit1"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoItem
        '
        Me.InfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItem.Id = 9
        Me.InfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoItem.Name = "InfoItem"
        Me.InfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem36.Text = "Inserisci cambiamento codice"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = resources.GetString("ToolTipItem21.Text")
        ToolTipTitleItem37.LeftIndent = 6
        ToolTipTitleItem37.Text = "Premi <b>F5</b> sul codice per rapida ricerca"
        SuperToolTip1.Items.Add(ToolTipTitleItem36)
        SuperToolTip1.Items.Add(ToolTipItem21)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip1.Items.Add(ToolTipTitleItem37)
        Me.InfoItem.SuperTip = SuperToolTip1
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Stato personalizzato"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditValueItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Stato personalizzato"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Ξ"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "barButtonItem1"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem38.Text = "Aggiorna Griglia"
        ToolTipItem22.LeftIndent = 6
        ToolTipItem22.Text = "Clicca qui per aggiornare la Griglia e visualizzare i dati Aggiornati"
        SuperToolTip2.Items.Add(ToolTipTitleItem38)
        SuperToolTip2.Items.Add(ToolTipItem22)
        Me.AddRowItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Aggiorna"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "barButtonItem2"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem46.Text = "Cerca"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = "Fai clic qui per cercare fra le righe del documento, oppure premi <b>Ctrl+F</b>"
        SuperToolTip8.Items.Add(ToolTipTitleItem46)
        SuperToolTip8.Items.Add(ToolTipItem29)
        Me.SaveItem.SuperTip = SuperToolTip8
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Cerca"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "BarButtonItem3"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem47.Text = "Opzioni tabella"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "Permette di modificare il layout della tabella"
        SuperToolTip9.Items.Add(ToolTipTitleItem47)
        SuperToolTip9.Items.Add(ToolTipItem30)
        Me.DeleteItem.SuperTip = SuperToolTip9
        '
        'EditValueItem
        '
        Me.EditValueItem.Caption = "barButtonItem4"
        Me.EditValueItem.Id = 15
        Me.EditValueItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.EditValueItem.Name = "barButtonItem4"
        Me.EditValueItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(484, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 494)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(484, 28)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 470)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(484, 24)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 470)
        '
        'ToggleItem
        '
        Me.ToggleItem.Caption = "Attiva modifica"
        Me.ToggleItem.Id = 1
        Me.ToggleItem.Name = "barCheckItem1"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Filter Drop Down"
        Me.PrintItem.Id = 6
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "BarButtonItem2"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintItem
        '
        Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItem.Id = 9
        Me.HintItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintItem.Name = "barStaticItem1"
        Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem39.Text = "Modifica codice"
        ToolTipItem23.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem23.Appearance.Options.UseImage = True
        ToolTipItem23.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem23.LeftIndent = 6
        ToolTipItem23.Text = resources.GetString("ToolTipItem23.Text")
        ToolTipTitleItem40.LeftIndent = 6
        ToolTipTitleItem40.Text = "Ξ"
        SuperToolTip3.Items.Add(ToolTipTitleItem39)
        SuperToolTip3.Items.Add(ToolTipItem23)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip3.Items.Add(ToolTipTitleItem40)
        Me.HintItem.SuperTip = SuperToolTip3
        '
        'PositionItem
        '
        Me.PositionItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.PositionItem.Id = 9
        Me.PositionItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.PositionItem.Name = "barStaticItem2"
        Me.PositionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem41.Text = "Modifica codice"
        ToolTipItem24.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem24.Appearance.Options.UseImage = True
        ToolTipItem24.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem24.LeftIndent = 6
        ToolTipItem24.Text = resources.GetString("ToolTipItem24.Text")
        ToolTipTitleItem42.LeftIndent = 6
        ToolTipTitleItem42.Text = "Ξ"
        SuperToolTip4.Items.Add(ToolTipTitleItem41)
        SuperToolTip4.Items.Add(ToolTipItem24)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip4.Items.Add(ToolTipTitleItem42)
        Me.PositionItem.SuperTip = SuperToolTip4
        '
        'StateItem
        '
        Me.StateItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StateItem.Id = 9
        Me.StateItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StateItem.Name = "barStaticItem3"
        Me.StateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem43.Text = "Modifica codice"
        ToolTipItem25.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem25.Appearance.Options.UseImage = True
        ToolTipItem25.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = resources.GetString("ToolTipItem25.Text")
        ToolTipTitleItem44.LeftIndent = 6
        ToolTipTitleItem44.Text = "Ξ"
        SuperToolTip5.Items.Add(ToolTipTitleItem43)
        SuperToolTip5.Items.Add(ToolTipItem25)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip5.Items.Add(ToolTipTitleItem44)
        Me.StateItem.SuperTip = SuperToolTip5
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.GridContextMenu
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(0, 24)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "GridControl3"
        Me.Grid.Size = New System.Drawing.Size(484, 470)
        Me.Grid.TabIndex = 4
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextAddMenu, Me.ContextDeleteMenu, Me.ContextSaveMenu, Me.ContextSeparator1, Me.ContextSelectAllMenu, Me.ContextClearMenu, Me.ContextSeparator2, Me.ContextNewWindowMenu, Me.ContextEditValueMenu})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(204, 170)
        '
        'ContextAddMenu
        '
        Me.ContextAddMenu.Image = ImageResources.GetBitmap303()
        Me.ContextAddMenu.Name = "ToolStripMenuItem2"
        Me.ContextAddMenu.Size = New System.Drawing.Size(203, 22)
        Me.ContextAddMenu.Text = "Ξ"
        '
        'ContextDeleteMenu
        '
        Me.ContextDeleteMenu.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteMenu.Name = "ToolStripMenuItem1"
        Me.ContextDeleteMenu.Size = New System.Drawing.Size(203, 22)
        Me.ContextDeleteMenu.Text = "Cerca"
        '
        'ContextSaveMenu
        '
        Me.ContextSaveMenu.Image = ImageResources.LoadBitmap094()
        Me.ContextSaveMenu.Name = "ToolStripMenuItem4"
        Me.ContextSaveMenu.Size = New System.Drawing.Size(203, 22)
        Me.ContextSaveMenu.Text = "Aggiorna"
        '
        'ContextSeparator1
        '
        Me.ContextSeparator1.Name = "ToolStripSeparator1"
        Me.ContextSeparator1.Size = New System.Drawing.Size(200, 6)
        '
        'ContextSelectAllMenu
        '
        Me.ContextSelectAllMenu.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllMenu.Name = "ToolStripMenuItem9"
        Me.ContextSelectAllMenu.Size = New System.Drawing.Size(203, 22)
        Me.ContextSelectAllMenu.Text = "Seleziona tutto"
        '
        'ContextClearMenu
        '
        Me.ContextClearMenu.Image = ImageResources.GetBitmap091()
        Me.ContextClearMenu.Name = "DeselectAll"
        Me.ContextClearMenu.Size = New System.Drawing.Size(203, 22)
        Me.ContextClearMenu.Text = "Deseleziona tutto"
        '
        'ContextSeparator2
        '
        Me.ContextSeparator2.Name = "ToolStripSeparator3"
        Me.ContextSeparator2.Size = New System.Drawing.Size(200, 6)
        '
        'ContextNewWindowMenu
        '
        Me.ContextNewWindowMenu.Image = ImageResources.GetBitmap410()
        Me.ContextNewWindowMenu.Name = "ToolStripMenuItem8"
        Me.ContextNewWindowMenu.Size = New System.Drawing.Size(203, 22)
        Me.ContextNewWindowMenu.Text = "barButtonItem4"
        '
        'ContextEditValueMenu
        '
        Me.ContextEditValueMenu.Image = ImageResources.GetBitmap0992()
        Me.ContextEditValueMenu.Name = "ToolStripMenuItem6"
        Me.ContextEditValueMenu.Size = New System.Drawing.Size(203, 22)
        Me.ContextEditValueMenu.Text = "Rimuovi ricerca"
        Me.ContextEditValueMenu.ToolTipText = "Rimuove ricerca dalle colonne"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 20
        Me.GridView.GridControl = Me.Grid
        Me.GridView.Name = "GridView3"
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm32
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 522)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "MasterCodeLOKdesign"
        Me.Text = "Menu X2LOK"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PositionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StateItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextSaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextAddMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSelectAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextNewWindowMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditValueItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextEditValueMenu As System.Windows.Forms.ToolStripMenuItem
End Class
