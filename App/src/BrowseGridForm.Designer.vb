<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BrowseGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrowseGridForm))
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem72 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem73 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem74 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem75 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem19 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItemTwo = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.GridCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItemOne = New DevExpress.XtraBars.BarStaticItem()
        Me.InfoItemThree = New DevExpress.XtraBars.BarStaticItem()
        Me.InfoItemFour = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextFindItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPreviewItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDockControl)
        Me.BarManager.DockControls.Add(Me.BottomDockControl)
        Me.BarManager.DockControls.Add(Me.LeftDockControl)
        Me.BarManager.DockControls.Add(Me.RightDockControl)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GridCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.InfoItemTwo, Me.SaveRowsItem, Me.PrintItem, Me.AddRowItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 17
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItemTwo)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Duplica"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Filtri"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Di Ricerca"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Aggiorna"
        Me.PrintItem.Id = 12
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoItemTwo
        '
        Me.InfoItemTwo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItemTwo.Id = 9
        Me.InfoItemTwo.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoItemTwo.Name = "InfoItemTwo"
        Me.InfoItemTwo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem27.Text = "Stampa"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = resources.GetString("ToolTipItem27.Text")
        ToolTipTitleItem29.LeftIndent = 6
        ToolTipTitleItem29.Text = "Clicca qui per stampare il contenuto della tabella."
        SuperToolTip5.Items.Add(ToolTipTitleItem27)
        SuperToolTip5.Items.Add(ToolTipItem27)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip5.Items.Add(ToolTipTitleItem29)
        Me.InfoItemTwo.SuperTip = SuperToolTip5
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Inserisci nuovo"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem28.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip6.Items.Add(ToolTipTitleItem28)
        SuperToolTip6.Items.Add(ToolTipItem28)
        Me.AddRowItem.SuperTip = SuperToolTip6
        '
        'SaveRowsItem
        '
        Me.SaveRowsItem.Caption = "Aggiorna e Chiudi"
        Me.SaveRowsItem.Id = 11
        Me.SaveRowsItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveRowsItem.Name = "SaveRowsItem"
        Me.SaveRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem33.Text = "Aggiorna"
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = "Premi per salvare i dati e chiudere la finestra."
        SuperToolTip7.Items.Add(ToolTipTitleItem33)
        SuperToolTip7.Items.Add(ToolTipItem33)
        Me.SaveRowsItem.SuperTip = SuperToolTip7
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Rimuovi selezionati"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem34.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem72.LeftIndent = 6
        ToolTipItem72.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip8.Items.Add(ToolTipTitleItem34)
        SuperToolTip8.Items.Add(ToolTipItem72)
        Me.DeleteItem.SuperTip = SuperToolTip8
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.BarManager
        Me.TopDockControl.Size = New System.Drawing.Size(559, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 494)
        Me.BottomDockControl.Manager = Me.BarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(559, 26)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Manager = Me.BarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 470)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(559, 24)
        Me.RightDockControl.Manager = Me.BarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 470)
        '
        'GridCheckItem
        '
        Me.GridCheckItem.Caption = "Modifica Variante"
        Me.GridCheckItem.Id = 1
        Me.GridCheckItem.Name = "GridCheckItem"
        '
        'PreviewItem
        '
        Me.PreviewItem.Caption = "Aggiorna"
        Me.PreviewItem.Id = 6
        Me.PreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewItem.Name = "PreviewItem"
        Me.PreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoItemOne
        '
        Me.InfoItemOne.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItemOne.Id = 9
        Me.InfoItemOne.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoItemOne.Name = "InfoItemOne"
        Me.InfoItemOne.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem37.Text = "Filtri Attivi"
        ToolTipItem73.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem73.Appearance.Options.UseImage = True
        ToolTipItem73.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem73.LeftIndent = 6
        ToolTipItem73.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem38.LeftIndent = 6
        ToolTipTitleItem38.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip12.Items.Add(ToolTipTitleItem37)
        SuperToolTip12.Items.Add(ToolTipItem73)
        SuperToolTip12.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip12.Items.Add(ToolTipTitleItem38)
        Me.InfoItemOne.SuperTip = SuperToolTip12
        '
        'InfoItemThree
        '
        Me.InfoItemThree.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItemThree.Id = 9
        Me.InfoItemThree.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoItemThree.Name = "InfoItemThree"
        Me.InfoItemThree.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem39.Text = "Filtri Attivi"
        ToolTipItem74.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem74.Appearance.Options.UseImage = True
        ToolTipItem74.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem74.LeftIndent = 6
        ToolTipItem74.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem40.LeftIndent = 6
        ToolTipTitleItem40.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip13.Items.Add(ToolTipTitleItem39)
        SuperToolTip13.Items.Add(ToolTipItem74)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip13.Items.Add(ToolTipTitleItem40)
        Me.InfoItemThree.SuperTip = SuperToolTip13
        '
        'InfoItemFour
        '
        Me.InfoItemFour.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoItemFour.Id = 9
        Me.InfoItemFour.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoItemFour.Name = "InfoItemFour"
        Me.InfoItemFour.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem41.Text = "Filtri Attivi"
        ToolTipItem75.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem75.Appearance.Options.UseImage = True
        ToolTipItem75.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem75.LeftIndent = 6
        ToolTipItem75.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        ToolTipTitleItem42.LeftIndent = 6
        ToolTipTitleItem42.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip14.Items.Add(ToolTipTitleItem41)
        SuperToolTip14.Items.Add(ToolTipItem75)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem19)
        SuperToolTip14.Items.Add(ToolTipTitleItem42)
        Me.InfoItemFour.SuperTip = SuperToolTip14
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(559, 470)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextFindItem, Me.ContextPreviewItem, Me.ContextSaveItem, Me.ContextSeparator, Me.ContextSelectAllItem, Me.ContextClearItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'ContextFindItem
        '
        Me.ContextFindItem.Image = ImageResources.GetBitmap303()
        Me.ContextFindItem.Name = "ContextFindItem"
        Me.ContextFindItem.Size = New System.Drawing.Size(172, 22)
        Me.ContextFindItem.Text = "Inserisci nuovo"
        '
        'ContextPreviewItem
        '
        Me.ContextPreviewItem.Image = ImageResources.BitmapResource008()
        Me.ContextPreviewItem.Name = "ContextPreviewItem"
        Me.ContextPreviewItem.Size = New System.Drawing.Size(172, 22)
        Me.ContextPreviewItem.Text = "Rimuovi selezionati"
        '
        'ContextSaveItem
        '
        Me.ContextSaveItem.Image = ImageResources.LoadBitmap094()
        Me.ContextSaveItem.Name = "ContextSaveItem"
        Me.ContextSaveItem.Size = New System.Drawing.Size(172, 22)
        Me.ContextSaveItem.Text = "Aggiorna e Chiudi"
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ContextSeparator"
        Me.ContextSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'ContextSelectAllItem
        '
        Me.ContextSelectAllItem.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllItem.Name = "ContextSelectAllItem"
        Me.ContextSelectAllItem.Size = New System.Drawing.Size(172, 22)
        Me.ContextSelectAllItem.Text = "Seleziona tutto"
        '
        'ContextClearItem
        '
        Me.ContextClearItem.Image = ImageResources.GetBitmap091()
        Me.ContextClearItem.Name = "ContextClearItem"
        Me.ContextClearItem.Size = New System.Drawing.Size(172, 22)
        Me.ContextClearItem.Text = "Deseleziona tutto"
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainView.ColumnPanelRowHeight = 45
        Me.MainView.GridControl = Me.DataGrid
        Me.MainView.Name = "MainView"
        Me.MainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'BrowseGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.IconOptions.Icon = CType(resources.GetObject("resource.Icon"), System.Drawing.Icon)
        Me.Name = "BrowseGridForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ImportExcel"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GridCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents InfoItemOne As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoItemTwo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoItemThree As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoItemFour As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextSaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPreviewItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextFindItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSelectAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
End Class
