<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridViewerForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridViewerForm2))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ToolsMenu = New DevExpress.XtraBars.BarSubItem()
        Me.FilterMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.SelectMatchingItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetachViewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ProgressEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressBarEdit = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.PrintMenu = New DevExpress.XtraBars.BarSubItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DetailsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SecondaryActionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarActionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AdditionalActionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextPrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextDetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridPrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        DirectCast(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.ProgressBarEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        DirectCast(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        DirectCast(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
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
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarToggleItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusItem, Me.DetailsItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.SearchEditItem, Me.SelectMatchingItem, Me.ToolsMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.FilterMenu, Me.CollapseGroupsItem, Me.ExpandGroupsItem, Me.ColumnAutoWidthItem, Me.FooterItem, Me.PrintMenu, Me.SecondaryActionItem, Me.ToolbarActionItem, Me.AdditionalActionItem, Me.DetachViewItem, Me.ProgressEditItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 34
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox, Me.ProgressBarEdit})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Menu principal"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolsMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Menu principal"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.Caption = "Affichage"
        Me.ToolsMenu.Id = 20
        Me.ToolsMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FilterMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ToolsMenu.Name = "ToolsMenu"
        '
        'FilterMenu
        '
        Me.FilterMenu.Caption = "Vue"
        Me.FilterMenu.Id = 23
        Me.FilterMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandGroupsItem)})
        Me.FilterMenu.Name = "FilterMenu"
        '
        'CollapseGroupsItem
        '
        Me.CollapseGroupsItem.Caption = "Voir Les Details"
        Me.CollapseGroupsItem.Id = 24
        Me.CollapseGroupsItem.Name = "CollapseGroupsItem"
        '
        'ExpandGroupsItem
        '
        Me.ExpandGroupsItem.Caption = " Voir Sous Forme De Liste"
        Me.ExpandGroupsItem.Id = 25
        Me.ExpandGroupsItem.Name = "ExpandGroupsItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Afficher Le Panel De Descriptions"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Barre d'état"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectMatchingItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetachViewItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ProgressEditItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Barre d'état"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Nouveau"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = "Recherche rapide"
        Me.SearchEditItem.Edit = Me.SearchComboBox
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.Name = "SearchEditItem"
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchComboBox.Name = "SearchComboBox"
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'SelectMatchingItem
        '
        Me.SelectMatchingItem.Caption = "Sauvegarder"
        Me.SelectMatchingItem.Id = 18
        Me.SelectMatchingItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.SelectMatchingItem.Name = "SelectMatchingItem"
        Me.SelectMatchingItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetachViewItem
        '
        Me.DetachViewItem.Caption = "Filtres"
        Me.DetachViewItem.Id = 32
        Me.DetachViewItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.DetachViewItem.Name = "DetachViewItem"
        Me.DetachViewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ProgressEditItem
        '
        Me.ProgressEditItem.Caption = " "
        Me.ProgressEditItem.Edit = Me.ProgressBarEdit
        Me.ProgressEditItem.EditWidth = 150
        Me.ProgressEditItem.Id = 33
        Me.ProgressEditItem.Name = "ProgressEditItem"
        Me.ProgressEditItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'ProgressBarEdit
        '
        Me.ProgressBarEdit.Name = "ProgressBarEdit"
        Me.ProgressBarEdit.ShowTitle = True
        Me.ProgressBarEdit.Step = 1
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Custom 3"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.SecondaryBar.Text = "Custom 3"
        '
        'PrintMenu
        '
        Me.PrintMenu.Caption = "Exporter"
        Me.PrintMenu.Id = 28
        Me.PrintMenu.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.PrintMenu.Name = "PrintMenu"
        Me.PrintMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Exporter Vers Excel"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Selection Multiple"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Recherche"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Afficher Que Les Articles Disponible"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Fiter"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Panel Des Regroupements"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailsItem
        '
        Me.DetailsItem.Caption = "Vue"
        Me.DetailsItem.Id = 12
        Me.DetailsItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.DetailsItem.Name = "DetailsItem"
        Me.DetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Afficher Le Panel D'edition"
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = "ColumnAutoWidthItem"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Afficher Les Totaux"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(870, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(870, 26)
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
        Me.RightDock.Location = New System.Drawing.Point(870, 53)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'ToolbarToggleItem
        '
        Me.ToolbarToggleItem.Caption = "Nouveau"
        Me.ToolbarToggleItem.Id = 1
        Me.ToolbarToggleItem.Name = "ToolbarToggleItem"
        '
        'SecondaryActionItem
        '
        Me.SecondaryActionItem.Caption = "Exporter Vers Excel"
        Me.SecondaryActionItem.Id = 29
        Me.SecondaryActionItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.SecondaryActionItem.Name = "SecondaryActionItem"
        Me.SecondaryActionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolbarActionItem
        '
        Me.ToolbarActionItem.Caption = "Voir Les Details"
        Me.ToolbarActionItem.Id = 30
        Me.ToolbarActionItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ToolbarActionItem.Name = "ToolbarActionItem"
        Me.ToolbarActionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AdditionalActionItem
        '
        Me.AdditionalActionItem.Caption = "Deselectionner Tout"
        Me.AdditionalActionItem.Id = 31
        Me.AdditionalActionItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.AdditionalActionItem.Name = "AdditionalActionItem"
        Me.AdditionalActionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(870, 514)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextPrintMenuItem, Me.ContextClearSelectionMenuItem, Me.ContextSeparator, Me.ContextDetailsMenuItem, Me.ContextOpenMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(200, 98)
        '
        'ContextPrintMenuItem
        '
        Me.ContextPrintMenuItem.Image = ImageResources.GetBitmap085()
        Me.ContextPrintMenuItem.Name = "ContextPrintMenuItem"
        Me.ContextPrintMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ContextPrintMenuItem.Text = "Tout Selectionné"
        '
        'ContextClearSelectionMenuItem
        '
        Me.ContextClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ContextClearSelectionMenuItem.Name = "ContextClearSelectionMenuItem"
        Me.ContextClearSelectionMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ContextClearSelectionMenuItem.Text = "Annuler La Selection"
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = "ContextSeparator"
        Me.ContextSeparator.Size = New System.Drawing.Size(196, 6)
        '
        'ContextDetailsMenuItem
        '
        Me.ContextDetailsMenuItem.Image = ImageResources.GetBitmap410()
        Me.ContextDetailsMenuItem.Name = "ContextDetailsMenuItem"
        Me.ContextDetailsMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ContextDetailsMenuItem.Text = "Afficher Les Totaux"
        '
        'ContextOpenMenuItem
        '
        Me.ContextOpenMenuItem.Image = ImageResources.BitmapResource087()
        Me.ContextOpenMenuItem.Name = "ContextOpenMenuItem"
        Me.ContextOpenMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.ContextOpenMenuItem.Text = "Filtres"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GridView.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView.OptionsMenu.ShowDateTimeGroupIntervalItems = False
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
        'GridPrintItem
        '
        Me.GridPrintItem.Caption = "Exporter Vers Excel"
        Me.GridPrintItem.Id = 7
        Me.GridPrintItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.GridPrintItem.Name = "GridPrintItem"
        Me.GridPrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.GridControl
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = "SplitContainer"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.GridControl)
        Me.SplitContainer.Size = New System.Drawing.Size(870, 514)
        Me.SplitContainer.TabIndex = 9
        '
        'frm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("frm.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Title"
        DirectCast(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.ProgressBarEdit, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        DirectCast(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        DirectCast(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents DetailsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridPrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SelectMatchingItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SecondaryActionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolbarActionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AdditionalActionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetachViewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextDetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProgressEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ProgressBarEdit As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer

End Class
