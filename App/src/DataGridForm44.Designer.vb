<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm44
    Inherits DevExpress.XtraEditors.XtraForm

    'Form отменяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ExportMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggleCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.InfoStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboBoxEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboBoxRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplyFilterButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionModeCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SecondaryCommandButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AlternateRefreshButton = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.SecondaryBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarCheckItem, Me.FindPanelCheckItem, Me.PrintPreviewButton, Me.RefreshButton, Me.AutoFilterRowCheckItem, Me.InfoStaticItem, Me.SecondaryCommandButton, Me.GroupPanelCheckItem, Me.FilterEditorButton, Me.ComboBoxEditItem, Me.ApplyFilterButton, Me.ViewMenu, Me.SelectionModeCheckItem, Me.MultiSelectToggleCheckItem, Me.ExportMenu, Me.CollapseAllButton, Me.ExpandAllButton, Me.ColumnAutoWidthCheckItem, Me.FooterCheckItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 28
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxRepository})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Hlavní menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Hlavní menu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Zobrazení"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggleCheckItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'ExportMenu
        '
        Me.ExportMenu.Caption = "Nastavení"
        Me.ExportMenu.Id = 23
        Me.ExportMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllButton)})
        Me.ExportMenu.Name = "ExportMenu"
        '
        'CollapseAllButton
        '
        Me.CollapseAllButton.Caption = "Standardní/Uložená šířka sloupců"
        Me.CollapseAllButton.Id = 24
        Me.CollapseAllButton.Name = "CollapseAllButton"
        '
        'ExpandAllButton
        '
        Me.ExpandAllButton.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ExpandAllButton.Id = 25
        Me.ExpandAllButton.Name = "ExpandAllButton"
        '
        'MultiSelectToggleCheckItem
        '
        Me.MultiSelectToggleCheckItem.Caption = "Seskupení"
        Me.MultiSelectToggleCheckItem.Checked = True
        Me.MultiSelectToggleCheckItem.Id = 22
        Me.MultiSelectToggleCheckItem.Name = "MultiSelectToggleCheckItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Stavový řádek"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InfoStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboBoxEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyFilterButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Stavový řádek"
        '
        'InfoStaticItem
        '
        Me.InfoStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.InfoStaticItem.Glyph = ImageResources.GetBitmap49()
        Me.InfoStaticItem.Id = 9
        Me.InfoStaticItem.Name = "InfoStaticItem"
        Me.InfoStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.InfoStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Caption = "Nastavení auditních sloupců"
        Me.PrintPreviewButton.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewButton.Id = 6
        Me.PrintPreviewButton.Name = "PrintPreviewButton"
        Me.PrintPreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboBoxEditItem
        '
        Me.ComboBoxEditItem.Caption = "Vybrat Sloupec"
        Me.ComboBoxEditItem.Edit = Me.ComboBoxRepository
        Me.ComboBoxEditItem.Id = 17
        Me.ComboBoxEditItem.Name = "ComboBoxEditItem"
        Me.ComboBoxEditItem.Width = 170
        '
        'ComboBoxRepository
        '
        Me.ComboBoxRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxRepository.Name = "ComboBoxRepository"
        Me.ComboBoxRepository.ValidateOnEnterKey = True
        '
        'ApplyFilterButton
        '
        Me.ApplyFilterButton.Caption = "Seskupení podle sloupců"
        Me.ApplyFilterButton.Glyph = ImageResources.BitmapResource038()
        Me.ApplyFilterButton.Id = 18
        Me.ApplyFilterButton.Name = "ApplyFilterButton"
        Me.ApplyFilterButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Vlastní menu"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectionModeCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorButton), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondaryCommandButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterCheckItem)})
        Me.SecondaryBar.Text = "Vlastní menu"
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = "Náhled tisku"
        Me.RefreshButton.Glyph = ImageResources.GetBitmap083()
        Me.RefreshButton.Id = 7
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionModeCheckItem
        '
        Me.SelectionModeCheckItem.Caption = TranslationModule.Translate("Pozadavcky.BiMiGrp_Select_jednoradek")
        Me.SelectionModeCheckItem.Checked = True
        Me.SelectionModeCheckItem.Glyph = ImageResources.GetBitmap021()
        Me.SelectionModeCheckItem.Id = 21
        Me.SelectionModeCheckItem.Name = "SelectionModeCheckItem"
        Me.SelectionModeCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelCheckItem
        '
        Me.FindPanelCheckItem.AllowRightClickInMenu = False
        Me.FindPanelCheckItem.Caption = "Seskupení"
        Me.FindPanelCheckItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelCheckItem.Id = 5
        Me.FindPanelCheckItem.Name = "FindPanelCheckItem"
        Me.FindPanelCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowCheckItem
        '
        Me.AutoFilterRowCheckItem.Caption = "Název okna"
        Me.AutoFilterRowCheckItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterRowCheckItem.Id = 8
        Me.AutoFilterRowCheckItem.Name = "AutoFilterRowCheckItem"
        Me.AutoFilterRowCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorButton
        '
        Me.FilterEditorButton.Caption = "Nastavení filtru"
        Me.FilterEditorButton.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorButton.Id = 16
        Me.FilterEditorButton.Name = "FilterEditorButton"
        Me.FilterEditorButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelCheckItem
        '
        Me.GroupPanelCheckItem.Caption = "Název řádku"
        Me.GroupPanelCheckItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelCheckItem.Id = 14
        Me.GroupPanelCheckItem.Name = "GroupPanelCheckItem"
        Me.GroupPanelCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryCommandButton
        '
        Me.SecondaryCommandButton.Caption = "Nastavení"
        Me.SecondaryCommandButton.Glyph = ImageResources.GetBitmap0682()
        Me.SecondaryCommandButton.Id = 12
        Me.SecondaryCommandButton.Name = "SecondaryCommandButton"
        Me.SecondaryCommandButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthCheckItem
        '
        Me.ColumnAutoWidthCheckItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthCheckItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthCheckItem.Id = 26
        Me.ColumnAutoWidthCheckItem.Name = "ColumnAutoWidthCheckItem"
        Me.ColumnAutoWidthCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterCheckItem
        '
        Me.FooterCheckItem.Caption = CallerVerifier.GetString2(-1143579198)
        Me.FooterCheckItem.Glyph = ImageResources.GetBitmap0062()
        Me.FooterCheckItem.Id = 27
        Me.FooterCheckItem.Name = "FooterCheckItem"
        Me.FooterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Size = New System.Drawing.Size(833, 61)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 566)
        Me.BottomDockControl.Size = New System.Drawing.Size(833, 27)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 61)
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 505)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(833, 61)
        Me.RightDockControl.Size = New System.Drawing.Size(0, 505)
        '
        'ToolbarCheckItem
        '
        Me.ToolbarCheckItem.Caption = "Multi Select Mode"
        Me.ToolbarCheckItem.Id = 1
        Me.ToolbarCheckItem.Name = "ToolbarCheckItem"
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
        Me.DataGrid.Location = New System.Drawing.Point(0, 61)
        Me.DataGrid.LookAndFeel.SkinName = "Money Twins"
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(833, 505)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenRecordMenuItem, Me.RefreshMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(180, 70)
        '
        'OpenRecordMenuItem
        '
        Me.OpenRecordMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenRecordMenuItem.Name = "OpenRecordMenuItem"
        Me.OpenRecordMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.OpenRecordMenuItem.Text = "Otevřít soubor"
        '
        'RefreshMenuItem
        '
        Me.RefreshMenuItem.Image = ImageResources.GetBitmap410()
        Me.RefreshMenuItem.Name = "RefreshMenuItem"
        Me.RefreshMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.RefreshMenuItem.Text = "Otevřít ve společnosti Lorbenia"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainGridView.ColumnPanelRowHeight = 40
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.IndicatorWidth = 45
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.Editable = False
        Me.MainGridView.OptionsBehavior.ReadOnly = True
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        '
        'AlternateRefreshButton
        '
        Me.AlternateRefreshButton.Caption = "Náhled tisku"
        Me.AlternateRefreshButton.Glyph = ImageResources.GetBitmap083()
        Me.AlternateRefreshButton.Id = 7
        Me.AlternateRefreshButton.Name = "AlternateRefreshButton"
        Me.AlternateRefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGridForm44
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = "DataGridForm44"
        Me.Text = "DataGridForm44"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents InfoStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents SecondaryCommandButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AlternateRefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboBoxRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplyFilterButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SelectionModeCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExportMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggleCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
