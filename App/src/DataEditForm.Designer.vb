<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEditForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemAggiorna = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemValori = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItemFiltri = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemStampa = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem7 = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemSalva = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemVisualizzaConti = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.BarButtonItemApplica = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStripGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItemSelziona = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItemSeleazionaTutto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemDeSelezionaTutto = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ToolStripMenuItemVisualizzaMovimenti = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripGrid.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager.DockControls.Add(Me.BarDockControl1)
        Me.BarManager.DockControls.Add(Me.BarDockControl2)
        Me.BarManager.DockControls.Add(Me.BarDockControl3)
        Me.BarManager.DockControls.Add(Me.BarDockControl4)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem1, Me.BarCheckItemValori, Me.BarButtonItem1, Me.BarButtonItemAggiorna, Me.BarCheckItemFiltri, Me.BarStaticItem7, Me.BarButtonItemSalva, Me.BarButtonItemStampa, Me.BarEditItemVisualizzaConti, Me.BarButtonItemApplica})
        Me.BarManager.MainMenu = Me.Bar1
        Me.BarManager.MaxItemId = 17
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEdit2})
        Me.BarManager.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAggiorna), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemValori), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemFiltri), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStampa), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem7)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'BarButtonItemAggiorna
        '
        Me.BarButtonItemAggiorna.Caption = "Aggiorna"
        Me.BarButtonItemAggiorna.Glyph = ImageResources.GetBitmap083()
        Me.BarButtonItemAggiorna.Id = 7
        Me.BarButtonItemAggiorna.Name = "BarButtonItemAggiorna"
        Me.BarButtonItemAggiorna.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItemValori
        '
        Me.BarCheckItemValori.AllowRightClickInMenu = False
        Me.BarCheckItemValori.Caption = "Cerca"
        Me.BarCheckItemValori.Glyph = ImageResources.BitmapResource058()
        Me.BarCheckItemValori.Id = 5
        Me.BarCheckItemValori.Name = "BarCheckItemValori"
        Me.BarCheckItemValori.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItemFiltri
        '
        Me.BarCheckItemFiltri.Caption = "Filtri"
        Me.BarCheckItemFiltri.Glyph = ImageResources.BitmapResource068()
        Me.BarCheckItemFiltri.Id = 8
        Me.BarCheckItemFiltri.Name = "BarCheckItemFiltri"
        Me.BarCheckItemFiltri.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemStampa
        '
        Me.BarButtonItemStampa.Caption = "Stampa"
        Me.BarButtonItemStampa.Glyph = ImageResources.LoadBitmap049()
        Me.BarButtonItemStampa.Id = 12
        Me.BarButtonItemStampa.Name = "BarButtonItemStampa"
        Me.BarButtonItemStampa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem7
        '
        Me.BarStaticItem7.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem7.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem7.Id = 9
        Me.BarStaticItem7.Name = "BarStaticItem7"
        Me.BarStaticItem7.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Messaggio"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Oppure F6"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.BarStaticItem7.SuperTip = SuperToolTip1
        Me.BarStaticItem7.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Bar2
        '
        Me.Bar2.BarName = "Barra di stato"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSalva), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemVisualizzaConti, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemApplica)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Barra di stato"
        '
        'BarButtonItemSalva
        '
        Me.BarButtonItemSalva.Caption = TranslationModule.Translate("Salva")
        Me.BarButtonItemSalva.Glyph = ImageResources.LoadBitmap094()
        Me.BarButtonItemSalva.Id = 11
        Me.BarButtonItemSalva.Name = "BarButtonItemSalva"
        Me.BarButtonItemSalva.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Salva"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Salva le modifiche apportate alla griglia"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.BarButtonItemSalva.SuperTip = SuperToolTip2
        '
        'BarEditItemVisualizzaConti
        '
        Me.BarEditItemVisualizzaConti.Caption = "Data"
        Me.BarEditItemVisualizzaConti.Edit = Me.RepositoryItemDateEdit2
        Me.BarEditItemVisualizzaConti.Id = 15
        Me.BarEditItemVisualizzaConti.Name = "BarEditItemVisualizzaConti"
        Me.BarEditItemVisualizzaConti.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.BarEditItemVisualizzaConti.Width = 80
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'BarButtonItemApplica
        '
        Me.BarButtonItemApplica.Caption = "Applica"
        Me.BarButtonItemApplica.Glyph = ImageResources.GetBitmap0082()
        Me.BarButtonItemApplica.Id = 16
        Me.BarButtonItemApplica.Name = "BarButtonItemApplica"
        Me.BarButtonItemApplica.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(462, 24)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 493)
        Me.BarDockControl2.Size = New System.Drawing.Size(462, 27)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 469)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(462, 24)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 469)
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "BarCheckItem1"
        Me.BarCheckItem1.Id = 1
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Stampa"
        Me.BarButtonItem1.Glyph = ImageResources.LoadBitmap049()
        Me.BarButtonItem1.Id = 6
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem1.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem1.Id = 9
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Info"
        ToolTipItem3.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.Image = ImageResources.GetBitmap48()
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipTitleItem5.LeftIndent = 6
        ToolTipTitleItem5.Text = "Strumenti per la gestione dei beni speciali"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        Me.BarStaticItem1.SuperTip = SuperToolTip3
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Info"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Strumenti per la gestione dei beni speciali"
        SuperToolTip4.Items.Add(ToolTipTitleItem6)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        Me.BarStaticItem2.SuperTip = SuperToolTip4
        Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem4.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem4.Id = 9
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Info"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Strumenti per la gestione dei beni speciali"
        SuperToolTip5.Items.Add(ToolTipTitleItem8)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        Me.BarStaticItem4.SuperTip = SuperToolTip5
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.ContextMenuStripGrid
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(462, 469)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStripGrid
        '
        Me.ContextMenuStripGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemSelziona, Me.ToolStripSeparator1, Me.ToolStripMenuItemSeleazionaTutto, Me.ToolStripMenuItemDeSelezionaTutto, Me.ToolStripSeparator3, Me.ToolStripMenuItemVisualizzaMovimenti})
        Me.ContextMenuStripGrid.Name = "ContextMenuStripGrid"
        Me.ContextMenuStripGrid.Size = New System.Drawing.Size(171, 104)
        '
        'ToolStripMenuItemSelziona
        '
        Me.ToolStripMenuItemSelziona.Image = ImageResources.LoadBitmap094()
        Me.ToolStripMenuItemSelziona.Name = "ToolStripMenuItemSelziona"
        Me.ToolStripMenuItemSelziona.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItemSelziona.Text = TranslationModule.Translate("Salva")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'ToolStripMenuItemSeleazionaTutto
        '
        Me.ToolStripMenuItemSeleazionaTutto.Image = ImageResources.GetBitmap085()
        Me.ToolStripMenuItemSeleazionaTutto.Name = "ToolStripMenuItemSeleazionaTutto"
        Me.ToolStripMenuItemSeleazionaTutto.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItemSeleazionaTutto.Text = "Seleziona tutto"
        '
        'ToolStripMenuItemDeSelezionaTutto
        '
        Me.ToolStripMenuItemDeSelezionaTutto.Image = ImageResources.GetBitmap091()
        Me.ToolStripMenuItemDeSelezionaTutto.Name = "ToolStripMenuItemDeSelezionaTutto"
        Me.ToolStripMenuItemDeSelezionaTutto.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItemDeSelezionaTutto.Text = "Deseleziona tutto"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 45
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'ToolStripMenuItemVisualizzaMovimenti
        '
        Me.ToolStripMenuItemVisualizzaMovimenti.Image = ImageResources.GetBitmap410()
        Me.ToolStripMenuItemVisualizzaMovimenti.Name = "ToolStripMenuItemVisualizzaMovimenti"
        Me.ToolStripMenuItemVisualizzaMovimenti.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItemVisualizzaMovimenti.Text = "Visualizza movimento"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(167, 6)
        '
        'DataEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "DataEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Visualizza prima nota"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripGrid.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemValori As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAggiorna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemFiltri As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem7 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItemSalva As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemStampa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStripGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItemSelziona As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemSeleazionaTutto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemDeSelezionaTutto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarEditItemVisualizzaConti As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents BarButtonItemApplica As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItemVisualizzaMovimenti As System.Windows.Forms.ToolStripMenuItem
End Class
