<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridEditForm6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEditForm6))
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.bbtnReloadData = New DevExpress.XtraBars.BarButtonItem()
        Me.BarShowFindPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.barShowGridSimboli = New DevExpress.XtraBars.BarCheckItem()
        Me.btnStampaOrdine = New DevExpress.XtraBars.BarButtonItem()
        Me.barErrori = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.barAddNewRow = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonSalva = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonElimina = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.barShowGroupBox = New DevExpress.XtraBars.BarCheckItem()
        Me.btnStampaGriglia = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.obj_ScadenzeGrid = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStripObj = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AggiungiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRiepilogoSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AggiungiRigaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminaStoricoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.obj_ScadenzeView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.obj_ScadenzeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripObj.SuspendLayout()
        CType(Me.obj_ScadenzeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barShowGroupBox, Me.BarButtonElimina, Me.BarShowFindPanel, Me.btnStampaGriglia, Me.bbtnReloadData, Me.barShowGridSimboli, Me.barErrori, Me.BarButtonSalva, Me.btnStampaOrdine, Me.barAddNewRow})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 18
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbtnReloadData), New DevExpress.XtraBars.LinkPersistInfo(Me.BarShowFindPanel), New DevExpress.XtraBars.LinkPersistInfo(Me.barShowGridSimboli), New DevExpress.XtraBars.LinkPersistInfo(Me.btnStampaOrdine), New DevExpress.XtraBars.LinkPersistInfo(Me.barErrori)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Menu"
        '
        'bbtnReloadData
        '
        Me.bbtnReloadData.Caption = "Ricarica dati"
        Me.bbtnReloadData.Id = 7
        Me.bbtnReloadData.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.bbtnReloadData.Name = "bbtnReloadData"
        Me.bbtnReloadData.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarShowFindPanel
        '
        Me.BarShowFindPanel.AllowRightClickInMenu = False
        Me.BarShowFindPanel.Caption = "Trova"
        Me.BarShowFindPanel.Id = 5
        Me.BarShowFindPanel.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.BarShowFindPanel.Name = "BarShowFindPanel"
        Me.BarShowFindPanel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barShowGridSimboli
        '
        Me.barShowGridSimboli.Caption = "Filter Panel"
        Me.barShowGridSimboli.Id = 8
        Me.barShowGridSimboli.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.barShowGridSimboli.Name = "barShowGridSimboli"
        Me.barShowGridSimboli.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnStampaOrdine
        '
        Me.btnStampaOrdine.Caption = "Stampa"
        Me.btnStampaOrdine.Id = 12
        Me.btnStampaOrdine.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.btnStampaOrdine.Name = "btnStampaOrdine"
        Me.btnStampaOrdine.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barErrori
        '
        Me.barErrori.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barErrori.Id = 9
        Me.barErrori.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barErrori.Name = "barErrori"
        Me.barErrori.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Errori nei dati"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Clicca per visualizzare il dettaglio grafico"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.barErrori.SuperTip = SuperToolTip1
        '
        'Bar2
        '
        Me.Bar2.BarName = "Stato"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barAddNewRow), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonElimina)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Stato"
        '
        'barAddNewRow
        '
        Me.barAddNewRow.Caption = "Aggiungi"
        Me.barAddNewRow.Id = 14
        Me.barAddNewRow.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.barAddNewRow.Name = "barAddNewRow"
        Me.barAddNewRow.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Nuova riga"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Clicca per aggiungere una nuova riga"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.barAddNewRow.SuperTip = SuperToolTip2
        '
        'BarButtonSalva
        '
        Me.BarButtonSalva.Caption = "Salva"
        Me.BarButtonSalva.Id = 11
        Me.BarButtonSalva.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.BarButtonSalva.Name = "BarButtonSalva"
        Me.BarButtonSalva.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Salva le modifiche"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Clicca per salvare le modifiche"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.BarButtonSalva.SuperTip = SuperToolTip3
        '
        'BarButtonElimina
        '
        Me.BarButtonElimina.Caption = "Elimina"
        Me.BarButtonElimina.Id = 4
        Me.BarButtonElimina.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.BarButtonElimina.Name = "BarButtonElimina"
        Me.BarButtonElimina.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Elimina righe"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Clicca per eliminare le righe selezionate"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.BarButtonElimina.SuperTip = SuperToolTip4
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(525, 24)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 494)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(525, 26)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 470)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(525, 24)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 470)
        '
        'barShowGroupBox
        '
        Me.barShowGroupBox.Caption = "Group Box"
        Me.barShowGroupBox.Id = 1
        Me.barShowGroupBox.Name = "barShowGroupBox"
        '
        'btnStampaGriglia
        '
        Me.btnStampaGriglia.Caption = "Stampa"
        Me.btnStampaGriglia.Id = 6
        Me.btnStampaGriglia.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.btnStampaGriglia.Name = "btnStampaGriglia"
        Me.btnStampaGriglia.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Ripristina la griglia"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Clicca per ripristinare le impostazioni della griglia."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.BarStaticItem1.SuperTip = SuperToolTip5
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Ripristina la griglia"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Clicca per ripristinare le impostazioni della griglia."
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.BarStaticItem2.SuperTip = SuperToolTip6
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem3.Id = 9
        Me.BarStaticItem3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Ripristina la griglia"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Clicca per ripristinare le impostazioni della griglia."
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.BarStaticItem3.SuperTip = SuperToolTip7
        '
        'obj_ScadenzeGrid
        '
        Me.obj_ScadenzeGrid.ContextMenuStrip = Me.ContextMenuStripObj
        Me.obj_ScadenzeGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.obj_ScadenzeGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.obj_ScadenzeGrid.Location = New System.Drawing.Point(0, 24)
        Me.obj_ScadenzeGrid.MainView = Me.obj_ScadenzeView
        Me.obj_ScadenzeGrid.Name = "obj_ScadenzeGrid"
        Me.obj_ScadenzeGrid.Size = New System.Drawing.Size(525, 470)
        Me.obj_ScadenzeGrid.TabIndex = 4
        Me.obj_ScadenzeGrid.UseEmbeddedNavigator = True
        Me.obj_ScadenzeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.obj_ScadenzeView})
        '
        'ContextMenuStripObj
        '
        Me.ContextMenuStripObj.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AggiungiToolStripMenuItem, Me.EliminaToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.mnuRiepilogoSelectAll, Me.ClearAllToolStripMenuItem, Me.ToolStripSeparator2, Me.AggiungiRigaToolStripMenuItem, Me.EliminaStoricoToolStripMenuItem})
        Me.ContextMenuStripObj.Name = "ContextMenuStripObj"
        Me.ContextMenuStripObj.Size = New System.Drawing.Size(173, 170)
        '
        'AggiungiToolStripMenuItem
        '
        Me.AggiungiToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.AggiungiToolStripMenuItem.Name = "AggiungiToolStripMenuItem"
        Me.AggiungiToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AggiungiToolStripMenuItem.Text = "Aggiungi"
        '
        'EliminaToolStripMenuItem
        '
        Me.EliminaToolStripMenuItem.Image = ImageResources.BitmapResource008()
        Me.EliminaToolStripMenuItem.Name = "EliminaToolStripMenuItem"
        Me.EliminaToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EliminaToolStripMenuItem.Text = "Elimina"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveToolStripMenuItem.Text = "Salva"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'mnuRiepilogoSelectAll
        '
        Me.mnuRiepilogoSelectAll.Image = ImageResources.GetBitmap085()
        Me.mnuRiepilogoSelectAll.Name = "mnuRiepilogoSelectAll"
        Me.mnuRiepilogoSelectAll.Size = New System.Drawing.Size(172, 22)
        Me.mnuRiepilogoSelectAll.Text = "Seleziona tutto"
        '
        'ClearAllToolStripMenuItem
        '
        Me.ClearAllToolStripMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearAllToolStripMenuItem.Name = "ClearAllToolStripMenuItem"
        Me.ClearAllToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearAllToolStripMenuItem.Text = "Deseleziona tutto"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'AggiungiRigaToolStripMenuItem
        '
        Me.AggiungiRigaToolStripMenuItem.Image = ImageResources.GetBitmap1164()
        Me.AggiungiRigaToolStripMenuItem.Name = "AggiungiRigaToolStripMenuItem"
        Me.AggiungiRigaToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AggiungiRigaToolStripMenuItem.Text = "Aggiungi Riga"
        '
        'EliminaStoricoToolStripMenuItem
        '
        Me.EliminaStoricoToolStripMenuItem.Image = ImageResources.GetBitmap1214()
        Me.EliminaStoricoToolStripMenuItem.Name = "EliminaStoricoToolStripMenuItem"
        Me.EliminaStoricoToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EliminaStoricoToolStripMenuItem.Text = "Elimina Riga"
        '
        'obj_ScadenzeView
        '
        Me.obj_ScadenzeView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.obj_ScadenzeView.Appearance.HeaderPanel.Options.UseFont = True
        Me.obj_ScadenzeView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.obj_ScadenzeView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.obj_ScadenzeView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.obj_ScadenzeView.ColumnPanelRowHeight = 45
        Me.obj_ScadenzeView.GridControl = Me.obj_ScadenzeGrid
        Me.obj_ScadenzeView.Name = "obj_ScadenzeView"
        Me.obj_ScadenzeView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.obj_ScadenzeView.OptionsSelection.MultiSelect = True
        Me.obj_ScadenzeView.OptionsView.EnableAppearanceEvenRow = True
        Me.obj_ScadenzeView.OptionsView.EnableAppearanceOddRow = True
        Me.obj_ScadenzeView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.obj_ScadenzeView.OptionsView.RowAutoHeight = True
        Me.obj_ScadenzeView.OptionsView.ShowGroupPanel = False
        '
        'GridEditForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.obj_ScadenzeGrid)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "GridEditForm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica Scadenze"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.obj_ScadenzeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripObj.ResumeLayout(False)
        CType(Me.obj_ScadenzeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barShowGroupBox As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonElimina As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarShowFindPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnStampaGriglia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbtnReloadData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barShowGridSimboli As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barErrori As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents obj_ScadenzeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents obj_ScadenzeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonSalva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStampaOrdine As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStripObj As ContextMenuStrip
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EliminaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AggiungiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuRiepilogoSelectAll As ToolStripMenuItem
    Friend WithEvents ClearAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents barAddNewRow As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AggiungiRigaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents EliminaStoricoToolStripMenuItem As ToolStripMenuItem
End Class
