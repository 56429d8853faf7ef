<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm53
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
Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm53))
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
Me.RefreshBtn = New DevExpress.XtraBars.BarButtonItem()
Me.CaricaGrigliaCheck = New DevExpress.XtraBars.BarCheckItem()
Me.LockButtonCheck = New DevExpress.XtraBars.BarCheckItem()
Me.PrintPreviewBtn = New DevExpress.XtraBars.BarButtonItem()
Me.GridLastUpdate = New DevExpress.XtraBars.BarStaticItem()
Me.Bar2 = New DevExpress.XtraBars.Bar()
Me.AddNewBtn = New DevExpress.XtraBars.BarButtonItem()
Me.ConfirmBtn = New DevExpress.XtraBars.BarButtonItem()
Me.DeleteBtn = New DevExpress.XtraBars.BarButtonItem()
Me.LiveBar = New DevExpress.XtraBars.Bar()
Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
Me.BarDockControl5 = New DevExpress.XtraBars.BarDockControl()
Me.UpdateStatoGrid = New DevExpress.XtraBars.BarCheckItem()
Me.StampaBtn = New DevExpress.XtraBars.BarButtonItem()
Me.RowCountText = New DevExpress.XtraBars.BarStaticItem()
Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
Me.ErrorsGrid = New DevExpress.XtraGrid.GridControl()
Me.HostingMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
Me.AddRowBtn = New System.Windows.Forms.ToolStripMenuItem()
Me.DeleteRowBtn = New System.Windows.Forms.ToolStripMenuItem()
Me.SaveRowBtn = New System.Windows.Forms.ToolStripMenuItem()
Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
Me.SelectAllBtn = New System.Windows.Forms.ToolStripMenuItem()
Me.ClearSelectionBtn = New System.Windows.Forms.ToolStripMenuItem()
Me.GrigliaGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.ErrorsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
Me.HostingMenuStrip.SuspendLayout()
CType(Me.GrigliaGridView, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'BarManager1
'
Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.LiveBar})
Me.BarManager1.DockControls.Add(Me.BarDockControl1)
Me.BarManager1.DockControls.Add(Me.BarDockControl3)
Me.BarManager1.DockControls.Add(Me.BarDockControl4)
Me.BarManager1.DockControls.Add(Me.BarDockControl5)
Me.BarManager1.Form = Me
Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.UpdateStatoGrid, Me.DeleteBtn, Me.CaricaGrigliaCheck, Me.StampaBtn, Me.RefreshBtn, Me.LockButtonCheck, Me.GridLastUpdate, Me.ConfirmBtn, Me.PrintPreviewBtn, Me.AddNewBtn})
Me.BarManager1.MainMenu = Me.Bar1
Me.BarManager1.MaxItemId = 16
Me.BarManager1.StatusBar = Me.Bar2
'
'Bar1
'
Me.Bar1.BarName = "Main menu"
Me.Bar1.DockCol = 0
Me.Bar1.DockRow = 0
Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.CaricaGrigliaCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.LockButtonCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.GridLastUpdate)})
Me.Bar1.OptionsBar.AllowQuickCustomization = False
Me.Bar1.OptionsBar.DrawDragBorder = False
Me.Bar1.OptionsBar.MultiLine = True
Me.Bar1.OptionsBar.UseWholeRow = True
Me.Bar1.Text = "Main menu"
'
'RefreshBtn
'
Me.RefreshBtn.Caption = "Aggiorna"
Me.RefreshBtn.Glyph = ImageResources.GetBitmap083()
Me.RefreshBtn.Id = 7
Me.RefreshBtn.Name = "RefreshBtn"
Me.RefreshBtn.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
'
'CaricaGrigliaCheck
'
Me.CaricaGrigliaCheck.AllowRightClickInMenu = False
Me.CaricaGrigliaCheck.Caption = "Ricerca"
Me.CaricaGrigliaCheck.Glyph = ImageResources.BitmapResource058()
Me.CaricaGrigliaCheck.Id = 5
Me.CaricaGrigliaCheck.Name = "CaricaGrigliaCheck"
Me.CaricaGrigliaCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
'
'LockButtonCheck
'
Me.LockButtonCheck.Caption = "Mostra Filtri"
Me.LockButtonCheck.Glyph = ImageResources.BitmapResource068()
Me.LockButtonCheck.Id = 8
Me.LockButtonCheck.Name = "LockButtonCheck"
Me.LockButtonCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
'
'PrintPreviewBtn
'
Me.PrintPreviewBtn.Caption = "Stampa"
Me.PrintPreviewBtn.Glyph = ImageResources.LoadBitmap049()
Me.PrintPreviewBtn.Id = 12
Me.PrintPreviewBtn.Name = "PrintPreviewBtn"
Me.PrintPreviewBtn.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
'
'GridLastUpdate
'
Me.GridLastUpdate.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
Me.GridLastUpdate.Glyph = ImageResources.GetBitmap49()
Me.GridLastUpdate.Id = 9
Me.GridLastUpdate.Name = "GridLastUpdate"
Me.GridLastUpdate.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
ToolTipTitleItem1.Text = "Ultimo salvataggio"
ToolTipItem1.LeftIndent = 6
ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
ToolTipTitleItem2.LeftIndent = 6
ToolTipTitleItem2.Text = "GridLastUpdate"
SuperToolTip1.Items.Add(ToolTipTitleItem1)
SuperToolTip1.Items.Add(ToolTipItem1)
SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
SuperToolTip1.Items.Add(ToolTipTitleItem2)
Me.GridLastUpdate.SuperTip = SuperToolTip1
Me.GridLastUpdate.TextAlignment = System.Drawing.StringAlignment.Near
'
'Bar2
'
Me.Bar2.BarName = "Tools"
Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
Me.Bar2.DockCol = 0
Me.Bar2.DockRow = 0
Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddNewBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.ConfirmBtn), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteBtn)})
Me.Bar2.OptionsBar.AllowQuickCustomization = False
Me.Bar2.OptionsBar.DrawDragBorder = False
Me.Bar2.OptionsBar.UseWholeRow = True
Me.Bar2.Text = "Tools"
'
'AddNewBtn
'
Me.AddNewBtn.Caption = "Aggiungi riga"
Me.AddNewBtn.Glyph = ImageResources.GetBitmap303()
Me.AddNewBtn.Id = 14
Me.AddNewBtn.Name = "AddNewBtn"
Me.AddNewBtn.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
ToolTipTitleItem3.Text = "Aggiungi elemento"
ToolTipItem2.LeftIndent = 6
ToolTipItem2.Text = "Aggiunge un nuovo elemento alla griglia"
SuperToolTip2.Items.Add(ToolTipTitleItem3)
SuperToolTip2.Items.Add(ToolTipItem2)
Me.AddNewBtn.SuperTip = SuperToolTip2
'
'ConfirmBtn
'
Me.ConfirmBtn.Caption = TranslationModule.Translate("Salva")
Me.ConfirmBtn.Glyph = ImageResources.LoadBitmap094()
Me.ConfirmBtn.Id = 11
Me.ConfirmBtn.Name = "ConfirmBtn"
Me.ConfirmBtn.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
ToolTipTitleItem4.Text = "Salva modifiche"
ToolTipItem3.LeftIndent = 6
ToolTipItem3.Text = "Salva tutte le modifiche"
SuperToolTip3.Items.Add(ToolTipTitleItem4)
SuperToolTip3.Items.Add(ToolTipItem3)
Me.ConfirmBtn.SuperTip = SuperToolTip3
'
'DeleteBtn
'
Me.DeleteBtn.Caption = "Elimina"
Me.DeleteBtn.Glyph = ImageResources.BitmapResource008()
Me.DeleteBtn.Id = 4
Me.DeleteBtn.Name = "DeleteBtn"
Me.DeleteBtn.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
ToolTipTitleItem5.Text = "Elimina elementi"
ToolTipItem4.LeftIndent = 6
ToolTipItem4.Text = "Elimina gli elementi selezionati dalla griglia"
SuperToolTip4.Items.Add(ToolTipTitleItem5)
SuperToolTip4.Items.Add(ToolTipItem4)
Me.DeleteBtn.SuperTip = SuperToolTip4
'
'LiveBar
'
Me.LiveBar.BarName = "liveBar"
Me.LiveBar.DockCol = 0
Me.LiveBar.DockRow = 1
Me.LiveBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
Me.LiveBar.Text = "liveBar"
Me.LiveBar.Visible = False
'
'BarDockControl1
'
Me.BarDockControl1.CausesValidation = False
Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
Me.BarDockControl1.Size = New System.Drawing.Size(494, 53)
'
'BarDockControl3
'
Me.BarDockControl3.CausesValidation = False
Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Bottom
Me.BarDockControl3.Location = New System.Drawing.Point(0, 493)
Me.BarDockControl3.Size = New System.Drawing.Size(494, 27)
'
'BarDockControl4
'
Me.BarDockControl4.CausesValidation = False
Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Left
Me.BarDockControl4.Location = New System.Drawing.Point(0, 53)
Me.BarDockControl4.Size = New System.Drawing.Size(0, 440)
'
'BarDockControl5
'
Me.BarDockControl5.CausesValidation = False
Me.BarDockControl5.Dock = System.Windows.Forms.DockStyle.Right
Me.BarDockControl5.Location = New System.Drawing.Point(494, 53)
Me.BarDockControl5.Size = New System.Drawing.Size(0, 440)
'
'UpdateStatoGrid
'
Me.UpdateStatoGrid.Caption = "BarCheckItem1"
Me.UpdateStatoGrid.Id = 1
Me.UpdateStatoGrid.Name = "UpdateStatoGrid"
'
'StampaBtn
'
Me.StampaBtn.Caption = "Stampa"
Me.StampaBtn.Glyph = ImageResources.LoadBitmap049()
Me.StampaBtn.Id = 6
Me.StampaBtn.Name = "StampaBtn"
Me.StampaBtn.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
'
'RowCountText
'
Me.RowCountText.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
Me.RowCountText.Glyph = ImageResources.GetBitmap49()
Me.RowCountText.Id = 9
Me.RowCountText.Name = "RowCountText"
Me.RowCountText.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
ToolTipTitleItem6.Text = "Ultimo aggiornamento"
ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
ToolTipItem5.Appearance.Options.UseImage = True
ToolTipItem5.Image = ImageResources.GetBitmap48()
ToolTipItem5.LeftIndent = 6
ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
ToolTipTitleItem7.LeftIndent = 6
ToolTipTitleItem7.Text = "Dettagli"
SuperToolTip5.Items.Add(ToolTipTitleItem6)
SuperToolTip5.Items.Add(ToolTipItem5)
SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
SuperToolTip5.Items.Add(ToolTipTitleItem7)
Me.RowCountText.SuperTip = SuperToolTip5
Me.RowCountText.TextAlignment = System.Drawing.StringAlignment.Near
'
'BarStaticItem1
'
Me.BarStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
Me.BarStaticItem1.Glyph = ImageResources.GetBitmap49()
Me.BarStaticItem1.Id = 9
Me.BarStaticItem1.Name = "BarStaticItem1"
Me.BarStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
ToolTipTitleItem8.Text = "Ultimo aggiornamento"
ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
ToolTipItem6.Appearance.Options.UseImage = True
ToolTipItem6.Image = ImageResources.GetBitmap48()
ToolTipItem6.LeftIndent = 6
ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
ToolTipTitleItem9.LeftIndent = 6
ToolTipTitleItem9.Text = "Dettagli"
SuperToolTip6.Items.Add(ToolTipTitleItem8)
SuperToolTip6.Items.Add(ToolTipItem6)
SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
SuperToolTip6.Items.Add(ToolTipTitleItem9)
Me.BarStaticItem1.SuperTip = SuperToolTip6
Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
'
'BarStaticItem2
'
Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
Me.BarStaticItem2.Glyph = ImageResources.GetBitmap49()
Me.BarStaticItem2.Id = 9
Me.BarStaticItem2.Name = "BarStaticItem2"
Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
ToolTipTitleItem10.Text = "Ultimo aggiornamento"
ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
ToolTipItem7.Appearance.Options.UseImage = True
ToolTipItem7.Image = ImageResources.GetBitmap48()
ToolTipItem7.LeftIndent = 6
ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
ToolTipTitleItem11.LeftIndent = 6
ToolTipTitleItem11.Text = "Dettagli"
SuperToolTip7.Items.Add(ToolTipTitleItem10)
SuperToolTip7.Items.Add(ToolTipItem7)
SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
SuperToolTip7.Items.Add(ToolTipTitleItem11)
Me.BarStaticItem2.SuperTip = SuperToolTip7
Me.BarStaticItem2.TextAlignment = System.Drawing.StringAlignment.Near
'
'ErrorsGrid
'
Me.ErrorsGrid.ContextMenuStrip = Me.HostingMenuStrip
Me.ErrorsGrid.Dock = System.Windows.Forms.DockStyle.Fill
Me.ErrorsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
Me.ErrorsGrid.Location = New System.Drawing.Point(0, 53)
Me.ErrorsGrid.MainView = Me.GrigliaGridView
Me.ErrorsGrid.Name = "ErrorsGrid"
Me.ErrorsGrid.Size = New System.Drawing.Size(494, 440)
Me.ErrorsGrid.TabIndex = 4
Me.ErrorsGrid.UseEmbeddedNavigator = True
Me.ErrorsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrigliaGridView})
'
'HostingMenuStrip
'
Me.HostingMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowBtn, Me.DeleteRowBtn, Me.SaveRowBtn, Me.ToolStripSeparator1, Me.SelectAllBtn, Me.ClearSelectionBtn})
Me.HostingMenuStrip.Name = "HostingMenuStrip"
Me.HostingMenuStrip.Size = New System.Drawing.Size(173, 120)
'
'AddRowBtn
'
Me.AddRowBtn.Image = ImageResources.GetBitmap303()
Me.AddRowBtn.Name = "AddRowBtn"
Me.AddRowBtn.Size = New System.Drawing.Size(172, 22)
Me.AddRowBtn.Text = "Aggiungi riga"
'
'DeleteRowBtn
'
Me.DeleteRowBtn.Image = ImageResources.BitmapResource008()
Me.DeleteRowBtn.Name = "DeleteRowBtn"
Me.DeleteRowBtn.Size = New System.Drawing.Size(172, 22)
Me.DeleteRowBtn.Text = "Elimina"
'
'SaveRowBtn
'
Me.SaveRowBtn.Image = ImageResources.LoadBitmap094()
Me.SaveRowBtn.Name = "SaveRowBtn"
Me.SaveRowBtn.Size = New System.Drawing.Size(172, 22)
Me.SaveRowBtn.Text = TranslationModule.Translate("Salva")
'
'ToolStripSeparator1
'
Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
'
'SelectAllBtn
'
Me.SelectAllBtn.Image = ImageResources.GetBitmap085()
Me.SelectAllBtn.Name = "SelectAllBtn"
Me.SelectAllBtn.Size = New System.Drawing.Size(172, 22)
Me.SelectAllBtn.Text = "Seleziona Tutto"
'
'ClearSelectionBtn
'
Me.ClearSelectionBtn.Image = ImageResources.GetBitmap091()
Me.ClearSelectionBtn.Name = "ClearSelectionBtn"
Me.ClearSelectionBtn.Size = New System.Drawing.Size(172, 22)
Me.ClearSelectionBtn.Text = "Annulla selezione"
'
'GrigliaGridView
'
Me.GrigliaGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
Me.GrigliaGridView.Appearance.HeaderPanel.Options.UseFont = True
Me.GrigliaGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
Me.GrigliaGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
Me.GrigliaGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
Me.GrigliaGridView.ColumnPanelRowHeight = 45
Me.GrigliaGridView.GridControl = Me.ErrorsGrid
Me.GrigliaGridView.Name = "GrigliaGridView"
Me.GrigliaGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True
Me.GrigliaGridView.OptionsSelection.MultiSelect = True
Me.GrigliaGridView.OptionsView.EnableAppearanceEvenRow = True
Me.GrigliaGridView.OptionsView.EnableAppearanceOddRow = True
Me.GrigliaGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
Me.GrigliaGridView.OptionsView.RowAutoHeight = True
Me.GrigliaGridView.OptionsView.ShowGroupPanel = False
'
'RecordGridForm53
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(494, 520)
Me.Controls.Add(Me.ErrorsGrid)
Me.Controls.Add(Me.BarDockControl4)
Me.Controls.Add(Me.BarDockControl5)
Me.Controls.Add(Me.BarDockControl3)
Me.Controls.Add(Me.BarDockControl1)
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Name = "RecordGridForm53"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Tabella"
CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.ErrorsGrid, System.ComponentModel.ISupportInitialize).EndInit()
Me.HostingMenuStrip.ResumeLayout(False)
CType(Me.GrigliaGridView, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents UpdateStatoGrid As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteBtn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CaricaGrigliaCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StampaBtn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshBtn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LockButtonCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RowCountText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridLastUpdate As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ErrorsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrigliaGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ConfirmBtn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewBtn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents HostingMenuStrip As ContextMenuStrip
    Friend WithEvents SaveRowBtn As ToolStripMenuItem
    Friend WithEvents DeleteRowBtn As ToolStripMenuItem
    Friend WithEvents AddRowBtn As ToolStripMenuItem
    Friend WithEvents SelectAllBtn As ToolStripMenuItem
    Friend WithEvents ClearSelectionBtn As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents AddNewBtn As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LiveBar As DevExpress.XtraBars.Bar
End Class
