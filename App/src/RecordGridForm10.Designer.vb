<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm10))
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
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.standardBar = New DevExpress.XtraBars.Bar()
        Me.bbReload = New DevExpress.XtraBars.BarButtonItem()
        Me.bbiSerch = New DevExpress.XtraBars.BarCheckItem()
        Me.bbFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.bbsStampa = New DevExpress.XtraBars.BarButtonItem()
        Me.bbStatus = New DevExpress.XtraBars.BarStaticItem()
        Me.statusMsg = New DevExpress.XtraBars.Bar()
        Me.bbAddNew = New DevExpress.XtraBars.BarButtonItem()
        Me.bbSave = New DevExpress.XtraBars.BarButtonItem()
        Me.bbDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.bciRecInfo = New DevExpress.XtraBars.BarCheckItem()
        Me.bbPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.bsiHeaderInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.bsiCenterInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.bsiStatusInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.griglia = New DevExpress.XtraGrid.GridControl()
        Me.griglia_ContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.selAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.annullaSelAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ApriArticolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvArticoli = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.griglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.griglia_ContextMenuStrip.SuspendLayout()
        CType(Me.gvArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.AllowCustomization = False
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.standardBar, Me.statusMsg})
        Me.barManager.DockControls.Add(Me.barDockControl1)
        Me.barManager.DockControls.Add(Me.barDockControl2)
        Me.barManager.DockControls.Add(Me.barDockControl3)
        Me.barManager.DockControls.Add(Me.barDockControl4)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bciRecInfo, Me.bbDelete, Me.bbiSerch, Me.bbPrint, Me.bbReload, Me.bbFilter, Me.bbStatus, Me.bbSave, Me.bbsStampa, Me.bbAddNew})
        Me.barManager.MainMenu = Me.standardBar
        Me.barManager.MaxItemId = 15
        Me.barManager.StatusBar = Me.statusMsg
        '
        'standardBar
        '
        Me.standardBar.BarName = "Main menu"
        Me.standardBar.DockCol = 0
        Me.standardBar.DockRow = 0
        Me.standardBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.standardBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbReload), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSerch), New DevExpress.XtraBars.LinkPersistInfo(Me.bbFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.bbsStampa), New DevExpress.XtraBars.LinkPersistInfo(Me.bbStatus)})
        Me.standardBar.OptionsBar.AllowQuickCustomization = False
        Me.standardBar.OptionsBar.DrawDragBorder = False
        Me.standardBar.OptionsBar.MultiLine = True
        Me.standardBar.OptionsBar.UseWholeRow = True
        Me.standardBar.Text = "Main menu"
        '
        'bbReload
        '
        Me.bbReload.Caption = "Aggiorna"
        Me.bbReload.Glyph = ImageResources.GetBitmap083()
        Me.bbReload.Id = 7
        Me.bbReload.Name = "bbReload"
        Me.bbReload.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbiSerch
        '
        Me.bbiSerch.AllowRightClickInMenu = False
        Me.bbiSerch.Caption = "Ricerca"
        Me.bbiSerch.Glyph = ImageResources.BitmapResource058()
        Me.bbiSerch.Id = 5
        Me.bbiSerch.Name = "bbiSerch"
        Me.bbiSerch.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbFilter
        '
        Me.bbFilter.Caption = "Filtro"
        Me.bbFilter.Glyph = ImageResources.BitmapResource068()
        Me.bbFilter.Id = 8
        Me.bbFilter.Name = "bbFilter"
        Me.bbFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbsStampa
        '
        Me.bbsStampa.Caption = "Stampa"
        Me.bbsStampa.Glyph = ImageResources.LoadBitmap049()
        Me.bbsStampa.Id = 12
        Me.bbsStampa.Name = "bbsStampa"
        Me.bbsStampa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbStatus
        '
        Me.bbStatus.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bbStatus.Glyph = ImageResources.GetBitmap49()
        Me.bbStatus.Id = 9
        Me.bbStatus.Name = "bbStatus"
        Me.bbStatus.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "I valori contenuti sono visualizzati in <color=Fuchsia>grassetto</color>. I valor" & _
    "i predefiniti hanno il colore di sfondo predefinito."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Fare clic sull'informazione per sfogliare rapidamente gli info prodotto."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bbStatus.SuperTip = SuperToolTip1
        Me.bbStatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'statusMsg
        '
        Me.statusMsg.BarName = "Status bar"
        Me.statusMsg.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusMsg.DockCol = 0
        Me.statusMsg.DockRow = 0
        Me.statusMsg.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusMsg.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbAddNew), New DevExpress.XtraBars.LinkPersistInfo(Me.bbSave), New DevExpress.XtraBars.LinkPersistInfo(Me.bbDelete)})
        Me.statusMsg.OptionsBar.AllowQuickCustomization = False
        Me.statusMsg.OptionsBar.DrawDragBorder = False
        Me.statusMsg.OptionsBar.UseWholeRow = True
        Me.statusMsg.Text = "Status bar"
        '
        'bbAddNew
        '
        Me.bbAddNew.Caption = "Aggiungi Riga"
        Me.bbAddNew.Glyph = ImageResources.GetBitmap303()
        Me.bbAddNew.Id = 14
        Me.bbAddNew.Name = "bbAddNew"
        Me.bbAddNew.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Aggiungi Riga"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Aggiunge una nuova riga alla griglia"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.bbAddNew.SuperTip = SuperToolTip2
        '
        'bbSave
        '
        Me.bbSave.Caption = TranslationModule.Translate("Salva")
        Me.bbSave.Glyph = ImageResources.LoadBitmap094()
        Me.bbSave.Id = 11
        Me.bbSave.Name = "bbSave"
        Me.bbSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Salva"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Salva le modifiche apportate ai dati"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.bbSave.SuperTip = SuperToolTip3
        '
        'bbDelete
        '
        Me.bbDelete.Caption = "Cancella Riga"
        Me.bbDelete.Glyph = ImageResources.BitmapResource008()
        Me.bbDelete.Id = 4
        Me.bbDelete.Name = "bbDelete"
        Me.bbDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Cancella Riga"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Cancella le righe selezionate"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.bbDelete.SuperTip = SuperToolTip4
        '
        'barDockControl1
        '
        Me.barDockControl1.CausesValidation = False
        Me.barDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl1.Size = New System.Drawing.Size(462, 24)
        '
        'barDockControl2
        '
        Me.barDockControl2.CausesValidation = False
        Me.barDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControl2.Location = New System.Drawing.Point(0, 493)
        Me.barDockControl2.Size = New System.Drawing.Size(462, 27)
        '
        'barDockControl3
        '
        Me.barDockControl3.CausesValidation = False
        Me.barDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControl3.Location = New System.Drawing.Point(0, 24)
        Me.barDockControl3.Size = New System.Drawing.Size(0, 469)
        '
        'barDockControl4
        '
        Me.barDockControl4.CausesValidation = False
        Me.barDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControl4.Location = New System.Drawing.Point(462, 24)
        Me.barDockControl4.Size = New System.Drawing.Size(0, 469)
        '
        'bciRecInfo
        '
        Me.bciRecInfo.Caption = "Info Record"
        Me.bciRecInfo.Id = 1
        Me.bciRecInfo.Name = "bciRecInfo"
        '
        'bbPrint
        '
        Me.bbPrint.Caption = "Stampa"
        Me.bbPrint.Glyph = ImageResources.LoadBitmap049()
        Me.bbPrint.Id = 6
        Me.bbPrint.Name = "bbPrint"
        Me.bbPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bsiHeaderInfo
        '
        Me.bsiHeaderInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiHeaderInfo.Glyph = ImageResources.GetBitmap49()
        Me.bsiHeaderInfo.Id = 9
        Me.bsiHeaderInfo.Name = "bsiHeaderInfo"
        Me.bsiHeaderInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "I valori contenuti sono visualizzati in <color=Fuchsia>grassetto</color>. I valor" & _
    "i predefiniti hanno il colore di sfondo predefinito."
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Fare clic sull'informazione per sfogliare rapidamente gli info prodotto."
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.bsiHeaderInfo.SuperTip = SuperToolTip5
        Me.bsiHeaderInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiCenterInfo
        '
        Me.bsiCenterInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiCenterInfo.Glyph = ImageResources.GetBitmap49()
        Me.bsiCenterInfo.Id = 9
        Me.bsiCenterInfo.Name = "bsiCenterInfo"
        Me.bsiCenterInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "I valori contenuti sono visualizzati in <color=Fuchsia>grassetto</color>. I valor" & _
    "i predefiniti hanno il colore di sfondo predefinito."
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Fare clic sull'informazione per sfogliare rapidamente gli info prodotto."
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.bsiCenterInfo.SuperTip = SuperToolTip6
        Me.bsiCenterInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'bsiStatusInfo
        '
        Me.bsiStatusInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsiStatusInfo.Glyph = ImageResources.GetBitmap49()
        Me.bsiStatusInfo.Id = 9
        Me.bsiStatusInfo.Name = "bsiStatusInfo"
        Me.bsiStatusInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "I valori contenuti sono visualizzati in <color=Fuchsia>grassetto</color>. I valor" & _
    "i predefiniti hanno il colore di sfondo predefinito."
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Fare clic sull'informazione per sfogliare rapidamente gli info prodotto."
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.bsiStatusInfo.SuperTip = SuperToolTip7
        Me.bsiStatusInfo.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'griglia
        '
        Me.griglia.ContextMenuStrip = Me.griglia_ContextMenuStrip
        Me.griglia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.griglia.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.griglia.Location = New System.Drawing.Point(0, 24)
        Me.griglia.MainView = Me.gvArticoli
        Me.griglia.Name = "griglia"
        Me.griglia.Size = New System.Drawing.Size(462, 469)
        Me.griglia.TabIndex = 4
        Me.griglia.UseEmbeddedNavigator = True
        Me.griglia.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvArticoli})
        '
        'griglia_ContextMenuStrip
        '
        Me.griglia_ContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.SaveToolStripMenuItem, Me.ToolStripSeparator1, Me.selAll, Me.annullaSelAll, Me.ToolStripSeparator2, Me.ApriArticolo})
        Me.griglia_ContextMenuStrip.Name = "ContextMenuStrip1"
        Me.griglia_ContextMenuStrip.Size = New System.Drawing.Size(195, 170)
        '
        'AddNewToolStripMenuItem
        '
        Me.AddNewToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddNewToolStripMenuItem.Name = "AddNewToolStripMenuItem"
        Me.AddNewToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AddNewToolStripMenuItem.Text = "Aggiungi Riga"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.DeleteToolStripMenuItem.Text = "Cancella Riga"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.SaveToolStripMenuItem.Text = TranslationModule.Translate("Salva")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'selAll
        '
        Me.selAll.Image = ImageResources.GetBitmap085()
        Me.selAll.Name = "selAll"
        Me.selAll.Size = New System.Drawing.Size(194, 22)
        Me.selAll.Text = "Seleziona tutto"
        '
        'annullaSelAll
        '
        Me.annullaSelAll.Image = ImageResources.GetBitmap091()
        Me.annullaSelAll.Name = "annullaSelAll"
        Me.annullaSelAll.Size = New System.Drawing.Size(194, 22)
        Me.annullaSelAll.Text = "Deseleziona tutto"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(191, 6)
        '
        'ApriArticolo
        '
        Me.ApriArticolo.Image = ImageResources.GetBitmap410()
        Me.ApriArticolo.Name = "ApriArticolo"
        Me.ApriArticolo.Size = New System.Drawing.Size(194, 22)
        Me.ApriArticolo.Text = "Apri"
        '
        'gvArticoli
        '
        Me.gvArticoli.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gvArticoli.Appearance.HeaderPanel.Options.UseFont = True
        Me.gvArticoli.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gvArticoli.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gvArticoli.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gvArticoli.ColumnPanelRowHeight = 45
        Me.gvArticoli.GridControl = Me.griglia
        Me.gvArticoli.Name = "gvArticoli"
        Me.gvArticoli.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gvArticoli.OptionsSelection.MultiSelect = True
        Me.gvArticoli.OptionsView.EnableAppearanceEvenRow = True
        Me.gvArticoli.OptionsView.EnableAppearanceOddRow = True
        Me.gvArticoli.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gvArticoli.OptionsView.RowAutoHeight = True
        Me.gvArticoli.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.griglia)
        Me.Controls.Add(Me.barDockControl3)
        Me.Controls.Add(Me.barDockControl4)
        Me.Controls.Add(Me.barDockControl2)
        Me.Controls.Add(Me.barDockControl1)
        Me.Name = "RecordGridForm10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dichiarazione Annuale HACCP"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.griglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.griglia_ContextMenuStrip.ResumeLayout(False)
        CType(Me.gvArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents standardBar As DevExpress.XtraBars.Bar
    Friend WithEvents statusMsg As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bciRecInfo As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiSerch As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiHeaderInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bbStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiCenterInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bsiStatusInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents griglia As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvArticoli As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents bbSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbsStampa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents griglia_ContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents annullaSelAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bbAddNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApriArticolo As System.Windows.Forms.ToolStripMenuItem
End Class
