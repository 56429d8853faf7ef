<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridForm7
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridForm7))
		Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
		Me.MainBar = New DevExpress.XtraBars.Bar()
		Me.ViewMenuItem = New DevExpress.XtraBars.BarSubItem()
		Me.FiltersSubItem = New DevExpress.XtraBars.BarSubItem()
		Me.ClearGroupingItem = New DevExpress.XtraBars.BarButtonItem()
		Me.ExpandGroupingItem = New DevExpress.XtraBars.BarButtonItem()
		Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
		Me.StatusBar = New DevExpress.XtraBars.Bar()
		Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
		Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
		Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
		Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
		Me.SearchApplyItem = New DevExpress.XtraBars.BarButtonItem()
		Me.PreviewReportItem = New DevExpress.XtraBars.BarButtonItem()
		Me.ChildFormItem = New DevExpress.XtraBars.BarButtonItem()
		Me.SecondaryBar = New DevExpress.XtraBars.Bar()
		Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
		Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
		Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
		Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
		Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
		Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
		Me.FilterOptionsItem = New DevExpress.XtraBars.BarButtonItem()
		Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
		Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
		Me.TopDock = New DevExpress.XtraBars.BarDockControl()
		Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
		Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
		Me.RightDock = New DevExpress.XtraBars.BarDockControl()
		Me.HeaderItem = New DevExpress.XtraBars.BarCheckItem()
		Me.GridControl = New DevExpress.XtraGrid.GridControl()
		Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.PrintPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.ReloadMirrorItem = New DevExpress.XtraBars.BarButtonItem()
		Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
		Me.PreviewDetailReportItem = New DevExpress.XtraBars.BarButtonItem()
		CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GridContextMenu.SuspendLayout()
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GridSplitContainer.Panel1.SuspendLayout()
		CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GridSplitContainer.SuspendLayout()
		Me.SuspendLayout()
		'
		'BarManager
		'
		Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.SecondaryBar})
		Me.BarManager.DockControls.Add(Me.TopDock)
		Me.BarManager.DockControls.Add(Me.BottomDock)
		Me.BarManager.DockControls.Add(Me.LeftDock)
		Me.BarManager.DockControls.Add(Me.RightDock)
		Me.BarManager.Form = Me
		Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.HeaderItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.StatusItem, Me.FilterOptionsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.SearchEditItem, Me.SearchApplyItem, Me.ViewMenuItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.FiltersSubItem, Me.ClearGroupingItem, Me.ExpandGroupingItem, Me.AutoColumnWidthItem, Me.FooterItem, Me.PreviewReportItem, Me.ChildFormItem, Me.PreviewDetailReportItem})
		Me.BarManager.MainMenu = Me.MainBar
		Me.BarManager.MaxItemId = 31
		Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox})
		Me.BarManager.StatusBar = Me.StatusBar
		'
		'MainBar
		'
		Me.MainBar.BarName = "Custom 4"
		Me.MainBar.DockCol = 0
		Me.MainBar.DockRow = 0
		Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenuItem)})
		Me.MainBar.OptionsBar.AllowQuickCustomization = False
		Me.MainBar.OptionsBar.DrawDragBorder = False
		Me.MainBar.OptionsBar.MultiLine = True
		Me.MainBar.OptionsBar.UseWholeRow = True
		Me.MainBar.Text = "Custom 4"
		'
		'ViewMenuItem
		'
		Me.ViewMenuItem.Caption = "Vizualizar"
		Me.ViewMenuItem.Id = 20
		Me.ViewMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FiltersSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
		Me.ViewMenuItem.Name = "BarSubItem1"
		'
		'FiltersSubItem
		'
		Me.FiltersSubItem.Caption = "Exibir"
		Me.FiltersSubItem.Id = 23
		Me.FiltersSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearGroupingItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandGroupingItem)})
		Me.FiltersSubItem.Name = "BarSubItem2"
		'
		'ClearGroupingItem
		'
		Me.ClearGroupingItem.Caption = "Somente linhas pares"
		Me.ClearGroupingItem.Id = 24
		Me.ClearGroupingItem.Name = "BarButtonItem8"
		'
		'ExpandGroupingItem
		'
		Me.ExpandGroupingItem.Caption = "Somente linhas ímpares"
		Me.ExpandGroupingItem.Id = 25
		Me.ExpandGroupingItem.Name = "BarButtonItem9"
		'
		'MultiSelectItem
		'
		Me.MultiSelectItem.BindableChecked = True
		Me.MultiSelectItem.Caption = "Com rodapé"
		Me.MultiSelectItem.Checked = True
		Me.MultiSelectItem.Id = 22
		Me.MultiSelectItem.Name = "BarCheckItem6"
		'
		'StatusBar
		'
		Me.StatusBar.BarName = "Custom 2"
		Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
		Me.StatusBar.DockCol = 0
		Me.StatusBar.DockRow = 0
		Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
		Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewReportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewDetailReportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ChildFormItem)})
		Me.StatusBar.OptionsBar.AllowQuickCustomization = False
		Me.StatusBar.OptionsBar.DrawDragBorder = False
		Me.StatusBar.OptionsBar.UseWholeRow = True
		Me.StatusBar.Text = "Custom 2"
		'
		'StatusItem
		'
		Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
		Me.StatusItem.Id = 9
		Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
		Me.StatusItem.Name = "BarStaticItem1"
		Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'PrintPreviewItem
		'
		Me.PrintPreviewItem.Caption = "Exportar xls"
		Me.PrintPreviewItem.Id = 6
		Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
		Me.PrintPreviewItem.Name = "BarButtonItem10"
		Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'SearchEditItem
		'
		Me.SearchEditItem.Caption = "Exibir coluna filtro"
		Me.SearchEditItem.Edit = Me.SearchComboBox
		Me.SearchEditItem.EditWidth = 170
		Me.SearchEditItem.Id = 17
		Me.SearchEditItem.Name = "BarEditItem1"
		'
		'SearchComboBox
		'
		Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
		Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
		Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.SearchComboBox.Name = "ComboBoxEdit"
		Me.SearchComboBox.ValidateOnEnterKey = True
		'
		'SearchApplyItem
		'
		Me.SearchApplyItem.Caption = "Atualizar"
		Me.SearchApplyItem.Id = 18
		Me.SearchApplyItem.ImageOptions.Image = ImageResources.BitmapResource038()
		Me.SearchApplyItem.Name = "BarButtonItem7"
		Me.SearchApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'PreviewReportItem
		'
		Me.PreviewReportItem.Caption = "Calcular total por filtro"
		Me.PreviewReportItem.Id = 28
		Me.PreviewReportItem.ImageOptions.Image = ImageResources.LoadBitmap058()
		Me.PreviewReportItem.Name = "BarButtonItem4"
		Me.PreviewReportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'ChildFormItem
		'
		Me.ChildFormItem.Caption = "Gerar Lote"
		Me.ChildFormItem.Id = 29
		Me.ChildFormItem.ImageOptions.Image = ImageResources.GetBitmap095()
		Me.ChildFormItem.Name = "BarButtonItem3"
		Me.ChildFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'SecondaryBar
		'
		Me.SecondaryBar.BarName = "Main menu"
		Me.SecondaryBar.DockCol = 0
		Me.SecondaryBar.DockRow = 1
		Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
		Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterOptionsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
		Me.SecondaryBar.Text = "Main menu"
		'
		'ReloadItem
		'
		Me.ReloadItem.Caption = "Configuração"
		Me.ReloadItem.Id = 7
		Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
		Me.ReloadItem.Name = "BarButtonItem1"
		Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'MultiSelectModeItem
		'
		Me.MultiSelectModeItem.BindableChecked = True
		Me.MultiSelectModeItem.Caption = "Autoajustar"
		Me.MultiSelectModeItem.Checked = True
		Me.MultiSelectModeItem.Id = 21
		Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
		Me.MultiSelectModeItem.Name = "BarCheckItem1"
		Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'FindPanelItem
		'
		Me.FindPanelItem.AllowRightClickInMenu = False
		Me.FindPanelItem.Caption = "Filtro"
		Me.FindPanelItem.Id = 5
		Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
		Me.FindPanelItem.Name = "BarCheckItem4"
		Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'AutoFilterRowItem
		'
		Me.AutoFilterRowItem.Caption = "Exportar xls"
		Me.AutoFilterRowItem.Id = 8
		Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
		Me.AutoFilterRowItem.Name = "BarButtonItem5"
		Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'FilterEditorItem
		'
		Me.FilterEditorItem.Caption = "Autoajuste coluna"
		Me.FilterEditorItem.Id = 16
		Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
		Me.FilterEditorItem.Name = "BarCheckItem2"
		Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'GroupPanelItem
		'
		Me.GroupPanelItem.Caption = "Painel de agrupamento"
		Me.GroupPanelItem.Id = 14
		Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
		Me.GroupPanelItem.Name = "GroupPanelItem"
		Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'FilterOptionsItem
		'
		Me.FilterOptionsItem.Caption = "Exibir"
		Me.FilterOptionsItem.Id = 12
		Me.FilterOptionsItem.ImageOptions.Image = ImageResources.GetBitmap0682()
		Me.FilterOptionsItem.Name = "FilterOptionsItem"
		Me.FilterOptionsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'AutoColumnWidthItem
		'
		Me.AutoColumnWidthItem.Caption = "Totalizador coluna"
		Me.AutoColumnWidthItem.Id = 26
		Me.AutoColumnWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
		Me.AutoColumnWidthItem.Name = "BarButtonItem11"
		Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'FooterItem
		'
		Me.FooterItem.Caption = "Arrastar coluna"
		Me.FooterItem.Id = 27
		Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
		Me.FooterItem.Name = "BarCheckItem7"
		Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'TopDock
		'
		Me.TopDock.CausesValidation = False
		Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
		Me.TopDock.Location = New System.Drawing.Point(0, 0)
		Me.TopDock.Manager = Me.BarManager
		Me.TopDock.Size = New System.Drawing.Size(1019, 53)
		'
		'BottomDock
		'
		Me.BottomDock.CausesValidation = False
		Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.BottomDock.Location = New System.Drawing.Point(0, 567)
		Me.BottomDock.Manager = Me.BarManager
		Me.BottomDock.Size = New System.Drawing.Size(1019, 26)
		'
		'LeftDock
		'
		Me.LeftDock.CausesValidation = False
		Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
		Me.LeftDock.Location = New System.Drawing.Point(0, 53)
		Me.LeftDock.Manager = Me.BarManager
		Me.LeftDock.Size = New System.Drawing.Size(0, 514)
		'
		'RightDock
		'
		Me.RightDock.CausesValidation = False
		Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
		Me.RightDock.Location = New System.Drawing.Point(1019, 53)
		Me.RightDock.Manager = Me.BarManager
		Me.RightDock.Size = New System.Drawing.Size(0, 514)
		'
		'HeaderItem
		'
		Me.HeaderItem.Caption = "Renegociação"
		Me.HeaderItem.Id = 1
		Me.HeaderItem.Name = "BarCheckItem5"
		'
		'GridControl
		'
		Me.GridControl.ContextMenuStrip = Me.GridContextMenu
		Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
		Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
		Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
		Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
		Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
		Me.GridControl.Location = New System.Drawing.Point(0, 0)
		Me.GridControl.MainView = Me.GridView
		Me.GridControl.Name = "Grid"
		Me.GridControl.Size = New System.Drawing.Size(1019, 514)
		Me.GridControl.TabIndex = 4
		Me.GridControl.UseEmbeddedNavigator = True
		Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
		'
		'GridContextMenu
		'
		Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintPreviewMenuItem})
		Me.GridContextMenu.Name = "popupMenuDiretorios"
		Me.GridContextMenu.Size = New System.Drawing.Size(175, 26)
		'
		'PrintPreviewMenuItem
		'
		Me.PrintPreviewMenuItem.Image = ImageResources.GetBitmap410()
		Me.PrintPreviewMenuItem.Name = "copyToClipboardContextMenuItem"
		Me.PrintPreviewMenuItem.Size = New System.Drawing.Size(174, 22)
		Me.PrintPreviewMenuItem.Text = "Copiar para a área de transferência"
		'
		'GridView
		'
		Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
		Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
		Me.GridView.ColumnPanelRowHeight = 40
		Me.GridView.GridControl = Me.GridControl
		Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
		Me.GridView.IndicatorWidth = 45
		Me.GridView.Name = "GridView"
		Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
		Me.GridView.OptionsBehavior.Editable = False
		Me.GridView.OptionsBehavior.ReadOnly = True
		Me.GridView.OptionsCustomization.AllowRowSizing = True
		Me.GridView.OptionsFind.AlwaysVisible = True
		Me.GridView.OptionsMenu.EnableGroupRowMenu = True
		Me.GridView.OptionsMenu.ShowConditionalFormattingItem = True
		Me.GridView.OptionsMenu.ShowFooterItem = True
		Me.GridView.OptionsMenu.ShowGroupSummaryEditorItem = True
		Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.GridView.OptionsSelection.MultiSelect = True
		Me.GridView.OptionsView.ColumnAutoWidth = False
		Me.GridView.OptionsView.EnableAppearanceEvenRow = True
		Me.GridView.OptionsView.EnableAppearanceOddRow = True
		Me.GridView.OptionsView.RowAutoHeight = True
		Me.GridView.OptionsView.ShowAutoFilterRow = True
		'
		'ReloadMirrorItem
		'
		Me.ReloadMirrorItem.Caption = "Configuração"
		Me.ReloadMirrorItem.Id = 7
		Me.ReloadMirrorItem.ImageOptions.Image = ImageResources.GetBitmap083()
		Me.ReloadMirrorItem.Name = "BarButtonItem2"
		Me.ReloadMirrorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'GridSplitContainer
		'
		Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
		Me.GridSplitContainer.Grid = Me.GridControl
		Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
		Me.GridSplitContainer.Name = "SplitGrid"
		Me.GridSplitContainer.Panel1.Controls.Add(Me.GridControl)
		Me.GridSplitContainer.Size = New System.Drawing.Size(1019, 514)
		Me.GridSplitContainer.TabIndex = 9
		'
		'PreviewDetailReportItem
		'
		Me.PreviewDetailReportItem.Caption = "Impostos"
		Me.PreviewDetailReportItem.Id = 30
		Me.PreviewDetailReportItem.ImageOptions.Image = ImageResources.LoadBitmap058()
		Me.PreviewDetailReportItem.Name = "BarButtonItem6"
		Me.PreviewDetailReportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
		'
		'GridForm7
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1019, 593)
		Me.Controls.Add(Me.GridSplitContainer)
		Me.Controls.Add(Me.LeftDock)
		Me.Controls.Add(Me.RightDock)
		Me.Controls.Add(Me.BottomDock)
		Me.Controls.Add(Me.TopDock)
		Me.IconOptions.Icon = CType(resources.GetObject("GridForm7.IconOptions.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Name = "GridForm7"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Notas Fiscais"
		CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GridContextMenu.ResumeLayout(False)
		CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridSplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GridSplitContainer.Panel1.ResumeLayout(False)
		CType(Me.GridSplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GridSplitContainer.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
	Friend WithEvents MainBar As DevExpress.XtraBars.Bar
	Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
	Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
	Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
	Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
	Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
	Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
	Friend WithEvents HeaderItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
	Friend WithEvents FilterOptionsItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
	Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents ReloadMirrorItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
	Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
	Friend WithEvents SearchApplyItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ViewMenuItem As DevExpress.XtraBars.BarSubItem
	Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents FiltersSubItem As DevExpress.XtraBars.BarSubItem
	Friend WithEvents ClearGroupingItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ExpandGroupingItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents AutoColumnWidthItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
	Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
	Friend WithEvents PrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents PreviewReportItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents ChildFormItem As DevExpress.XtraBars.BarButtonItem
	Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
	Friend WithEvents PreviewDetailReportItem As DevExpress.XtraBars.BarButtonItem
End Class
