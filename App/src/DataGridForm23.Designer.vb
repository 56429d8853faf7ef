<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm23
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.EditMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem_grouping = New DevExpress.XtraBars.BarButtonItem()
        Me.FilterBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ExtraCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyCellMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitter = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitter.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitter.Panel1.SuspendLayout()
        CType(Me.GridSplitter.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitter.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.FilterBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ExtraCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.FilterRowItem, Me.StatusLabelItem, Me.ExportItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.BarButtonItem_grouping, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectToggleItem, Me.EditMenu, Me.CollapseAllItem, Me.ExpandAllItem, Me.AutoWidthItem, Me.FooterItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 28
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Hauptmenü"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Hauptmenü"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Print"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggleItem)})
        Me.ViewMenu.Name = "BarSubItem1"
        '
        'EditMenu
        '
        Me.EditMenu.Caption = "Bericht"
        Me.EditMenu.Id = 23
        Me.EditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.EditMenu.Name = "BarSubItem3"
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "Vorschau (BETA)"
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = "BarButtonItem_print_preview"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "ersweiterten Filter"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "BarButtonItem_custom_filter"
        '
        'MultiSelectToggleItem
        '
        Me.MultiSelectToggleItem.BindableChecked = True
        Me.MultiSelectToggleItem.Caption = "multiselect"
        Me.MultiSelectToggleItem.Checked = True
        Me.MultiSelectToggleItem.Id = 22
        Me.MultiSelectToggleItem.Name = "BarCheckItem_multiselect"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Statusleiste"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem_grouping)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Statusleiste"
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "BarDockingInformation3"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Exel Export"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "BarButtonItem_export"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboEditItem
        '
        Me.ComboEditItem.Caption = "Groups:"
        Me.ComboEditItem.Edit = Me.ComboBoxEditor
        Me.ComboEditItem.EditWidth = 170
        Me.ComboEditItem.Id = 17
        Me.ComboEditItem.Name = "BarEditItem_group"
        '
        'ComboBoxEditor
        '
        Me.ComboBoxEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditor.Name = "RepositoryItemComboBox_groups"
        Me.ComboBoxEditor.ValidateOnEnterKey = True
        '
        'BarButtonItem_grouping
        '
        Me.BarButtonItem_grouping.Caption = "Apply Grouping"
        Me.BarButtonItem_grouping.Id = 18
        Me.BarButtonItem_grouping.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.BarButtonItem_grouping.Name = "BarButtonItem_grouping"
        Me.BarButtonItem_grouping.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterBar
        '
        Me.FilterBar.BarName = "Option"
        Me.FilterBar.DockCol = 0
        Me.FilterBar.DockRow = 1
        Me.FilterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FilterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.FilterBar.Text = "Option"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "executable quick print"
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "BarButtonItem_print"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "multiselectmode"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "BarCheckItem_find"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Row indicate "
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "BarCheckItem_rowifndicator"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterRowItem
        '
        Me.FilterRowItem.Caption = "showgroup panel"
        Me.FilterRowItem.Id = 8
        Me.FilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.FilterRowItem.Name = "BarCheckItem_showgrouppanel"
        Me.FilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "collapse all section"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "BarButtonItem_collapsesub"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "expand all sections"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "BarButtonItem_expandsub"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Bericht"
        Me.ExportItem.Id = 12
        Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "autofit column width"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "BarCheckItem_ColumnAutoWidth"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "show the summary footer"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "BarCheckItem_summary_footer"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(833, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(833, 26)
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
        Me.RightDock.Location = New System.Drawing.Point(833, 53)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'ExtraCheckItem
        '
        Me.ExtraCheckItem.Caption = "show/hide filter"
        Me.ExtraCheckItem.Id = 1
        Me.ExtraCheckItem.Name = "BarCheckItem_filter"
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(833, 514)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyCellMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(196, 26)
        '
        'CopyCellMenuItem
        '
        Me.CopyCellMenuItem.Image = ImageResources.BitmapResource008()
        Me.CopyCellMenuItem.Name = "ToolStripMenuItem_Copyvalue"
        Me.CopyCellMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.CopyCellMenuItem.Text = "Wert kopieren"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.DataGrid
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "GdvBestellungReporting"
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
        'RefreshItem
        '
        Me.RefreshItem.Caption = "executable quick print"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "BarButtonItem_print_export"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitter
        '
        Me.GridSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitter.Grid = Me.DataGrid
        Me.GridSplitter.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitter.Name = "GridSplitContainerBestell"
        '
        'GridSplitter.Panel1
        '
        Me.GridSplitter.Panel1.Controls.Add(Me.DataGrid)
        Me.GridSplitter.Size = New System.Drawing.Size(833, 514)
        Me.GridSplitter.TabIndex = 9
        '
        'DataGridForm23
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.GridSplitter)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm23"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Umsatzbericht:"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitter.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitter.Panel1.ResumeLayout(False)
        CType(Me.GridSplitter.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ExtraCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem_grouping As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents EditMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridSplitter As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents CopyCellMenuItem As ToolStripMenuItem
End Class
