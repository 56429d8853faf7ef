<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordsForm9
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordsForm9))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.OptionsMenu = New DevExpress.XtraBars.BarSubItem()
        Me.EditMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ClearFimItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CategoryEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.CategoryComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.CategoryApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenWindowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.SaveLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ExtraCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RecordGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SearchMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSelectedRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearFimMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SaveLayoutContextItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RecordSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecordSplitContainer.Panel1.SuspendLayout()
        CType(Me.RecordSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecordSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolsBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ExtraCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.SaveLayoutItem, Me.AutoFilterRowItem, Me.StatusLabelItem, Me.DeleteItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.CategoryEditItem, Me.CategoryApplyItem, Me.OptionsMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.EditMenu, Me.ClearFimItem, Me.ExpandAllItem, Me.ColumnAutoWidthItem, Me.ShowFooterItem, Me.OpenWindowItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 29
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CategoryComboBox})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "MainMenu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "MainMenu"
        '
        'OptionsMenu
        '
        Me.OptionsMenu.Caption = "Menu"
        Me.OptionsMenu.Id = 20
        Me.OptionsMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.OptionsMenu.Name = "brmSottoMenu"
        '
        'EditMenu
        '
        Me.EditMenu.Caption = "Esporta"
        Me.EditMenu.Id = 23
        Me.EditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearFimItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.EditMenu.Name = "brmExport"
        '
        'ClearFimItem
        '
        Me.ClearFimItem.Caption = "Esporta Excel..."
        Me.ClearFimItem.Id = 24
        Me.ClearFimItem.Name = "BarBtnExportExcel"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "Copia negli appunti (Excel)"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "BarBtnClipBoard"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Selezione multipla"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "brmMultiselect"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CategoryEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CategoryApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenWindowItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "lblFormTitle"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Preview stampa"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "brmPrintPreview"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CategoryEditItem
        '
        Me.CategoryEditItem.Caption = "Descrizione"
        Me.CategoryEditItem.Edit = Me.CategoryComboBox
        Me.CategoryEditItem.EditWidth = 170
        Me.CategoryEditItem.Id = 17
        Me.CategoryEditItem.Name = "RItemDescrizione"
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.CategoryComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CategoryComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CategoryComboBox.Name = "RepoTextButtonEditEx1"
        Me.CategoryComboBox.ValidateOnEnterKey = True
        '
        'CategoryApplyItem
        '
        Me.CategoryApplyItem.Caption = "Ricerca"
        Me.CategoryApplyItem.Id = 18
        Me.CategoryApplyItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.CategoryApplyItem.Name = "BarCheckItemFilter"
        Me.CategoryApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenWindowItem
        '
        Me.OpenWindowItem.Caption = "Crea Fattura"
        Me.OpenWindowItem.Id = 28
        Me.OpenWindowItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.OpenWindowItem.Name = "BarBtFattura"
        Me.OpenWindowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = "CustomMainMenu"
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 1
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SaveLayoutItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFooterItem)})
        Me.ToolsBar.Text = "CustomMainMenu"
        '
        'SaveLayoutItem
        '
        Me.SaveLayoutItem.Caption = "Filtro riga"
        Me.SaveLayoutItem.Id = 7
        Me.SaveLayoutItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.SaveLayoutItem.Name = "BarCheckItemFilterAuto"
        Me.SaveLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Selezione righe"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "brmToggleSelection"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Cerca"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "brmFindPanel"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Filtro"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "brmFiltro"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Aggiungi record"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "BarButtonItemNewRecord"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Mostra Barra degli Strumenti"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "brmNascondi"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Esporta"
        Me.DeleteItem.Id = 12
        Me.DeleteItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.DeleteItem.Name = "brmColumnSetting"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Adatta Colonne"
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = "barButtonItemBestFit"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFooterItem
        '
        Me.ShowFooterItem.Caption = "Carica impostazioni layout"
        Me.ShowFooterItem.Id = 27
        Me.ShowFooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.ShowFooterItem.Name = "brmCaricaImposLayout"
        Me.ShowFooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Size = New System.Drawing.Size(1030, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 604)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Size = New System.Drawing.Size(1030, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 551)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1030, 53)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 551)
        '
        'ExtraCheckItem
        '
        Me.ExtraCheckItem.Caption = "Griglia su Colonne"
        Me.ExtraCheckItem.Id = 1
        Me.ExtraCheckItem.Name = "BarCheckSottoMenuSuColonna"
        '
        'RecordGrid
        '
        Me.RecordGrid.ContextMenuStrip = Me.GridContextMenu
        Me.RecordGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.RecordGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordGrid.Location = New System.Drawing.Point(0, 0)
        Me.RecordGrid.MainView = Me.RecordView
        Me.RecordGrid.Name = "BarManager"
        Me.RecordGrid.Size = New System.Drawing.Size(1030, 551)
        Me.RecordGrid.TabIndex = 4
        Me.RecordGrid.UseEmbeddedNavigator = True
        Me.RecordGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SearchMenuItem, Me.OpenSelectedRecordMenuItem, Me.DeleteMenuItem, Me.ContextSeparator, Me.ClearFimMenuItem, Me.OpenRecordMenuItem, Me.DetailsMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu1"
        Me.GridContextMenu.Size = New System.Drawing.Size(261, 164)
        '
        'SearchMenuItem
        '
        Me.SearchMenuItem.Image = ImageResources.GetBitmap303()
        Me.SearchMenuItem.Name = "ToolStripMenuItemSalva"
        Me.SearchMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.SearchMenuItem.Text = "Salva layout"
        '
        'OpenSelectedRecordMenuItem
        '
        Me.OpenSelectedRecordMenuItem.Image = ImageResources.BitmapResource024()
        Me.OpenSelectedRecordMenuItem.Name = "ToolStripMenuItemCarica"
        Me.OpenSelectedRecordMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.OpenSelectedRecordMenuItem.Text = "Carica layout"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "ToolStripMenuItemReset"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.DeleteMenuItem.Text = "Reset griglia"
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ToolStripSeparator1"
        Me.ContextSeparator.Size = New System.Drawing.Size(257, 6)
        '
        'ClearFimMenuItem
        '
        Me.ClearFimMenuItem.Image = ImageResources.GetBitmap0992()
        Me.ClearFimMenuItem.Name = "ToolStripMenuItemloadDefSize"
        Me.ClearFimMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.ClearFimMenuItem.Text = "Carica colonne di default"
        '
        'OpenRecordMenuItem
        '
        Me.OpenRecordMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenRecordMenuItem.Name = "ToolStripMenuItemOpenDetail"
        Me.OpenRecordMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.OpenRecordMenuItem.Text = "Espandi dettaglio"
        '
        'DetailsMenuItem
        '
        Me.DetailsMenuItem.Image = ImageResources.GetBitmap410()
        Me.DetailsMenuItem.Name = "ToolStripMenuItemOpenDetail2"
        Me.DetailsMenuItem.Size = New System.Drawing.Size(260, 22)
        Me.DetailsMenuItem.Text = "Espandi dettaglio Interna"
        '
        'RecordView
        '
        Me.RecordView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.RecordView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordView.ColumnPanelRowHeight = 40
        Me.RecordView.GridControl = Me.RecordGrid
        Me.RecordView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.RecordView.IndicatorWidth = 45
        Me.RecordView.Name = "BarView"
        Me.RecordView.OptionsBehavior.AllowIncrementalSearch = True
        Me.RecordView.OptionsBehavior.Editable = False
        Me.RecordView.OptionsBehavior.ReadOnly = True
        Me.RecordView.OptionsCustomization.AllowRowSizing = True
        Me.RecordView.OptionsFind.AlwaysVisible = True
        Me.RecordView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.RecordView.OptionsMenu.EnableGroupRowMenu = True
        Me.RecordView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.RecordView.OptionsMenu.ShowFooterItem = True
        Me.RecordView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.RecordView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RecordView.OptionsSelection.MultiSelect = True
        Me.RecordView.OptionsView.ColumnAutoWidth = False
        Me.RecordView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordView.OptionsView.RowAutoHeight = True
        Me.RecordView.OptionsView.ShowAutoFilterRow = True
        '
        'SaveLayoutContextItem
        '
        Me.SaveLayoutContextItem.Caption = "Filtro riga"
        Me.SaveLayoutContextItem.Id = 7
        Me.SaveLayoutContextItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.SaveLayoutContextItem.Name = "brmSalvaImposLayout"
        Me.SaveLayoutContextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordSplitContainer
        '
        Me.RecordSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordSplitContainer.Grid = Me.RecordGrid
        Me.RecordSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.RecordSplitContainer.Name = "SplitContainerGrid"
        '
        'RecordSplitContainer.Panel1
        '
        Me.RecordSplitContainer.Panel1.Controls.Add(Me.RecordGrid)
        Me.RecordSplitContainer.Size = New System.Drawing.Size(1030, 551)
        Me.RecordSplitContainer.TabIndex = 9
        '
        'RecordsForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1030, 630)
        Me.Controls.Add(Me.RecordSplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("RecordsForm9.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "RecordsForm9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MIX"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.RecordView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecordSplitContainer.Panel1.ResumeLayout(False)
        CType(Me.RecordSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecordSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ExtraCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RecordGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveLayoutContextItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CategoryEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents CategoryComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents CategoryApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OptionsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents EditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearFimItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ShowFooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenWindowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSelectedRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RecordSplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents SearchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearFimMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
