<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridBrowserForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Do reretare pentru suprascrierea metodei Dispose a formularului pentru curătarea listei elementelor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Cerere, clientă pentru designerul formularelor Windows
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'Se poate modifica utilizand designerul formularelor Windows.  
    'Nu poate fi modificată utilizand editorul de cod.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridBrowserForm2))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ExtrasSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandGroupsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplyFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.OpenChildFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewBar = New DevExpress.XtraBars.Bar()
        Me.ContextSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.LookupItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupByItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.CustomizationItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AutoFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SharedRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ViewBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.CustomizationItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.StatusLabelItem, Me.ApplyLayoutItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.ApplyFilterItem, Me.ViewSubMenu, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ExtrasSubMenu, Me.CollapseGroupsItem, Me.ExpandGroupsItem, Me.ColumnAutoWidthItem, Me.FooterItem, Me.ContextSubMenu, Me.LookupItem, Me.GroupByItem, Me.DeleteItem, Me.OpenChildFormItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 33
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Status bar"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Status bar"
        '
        'ViewSubMenu
        '
        Me.ViewSubMenu.Caption = "Start principal"
        Me.ViewSubMenu.Id = 20
        Me.ViewSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExtrasSubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewSubMenu.Name = "barSubItem3"
        '
        'ExtrasSubMenu
        '
        Me.ExtrasSubMenu.Caption = "Printare"
        Me.ExtrasSubMenu.Id = 23
        Me.ExtrasSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseGroupsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandGroupsItem)})
        Me.ExtrasSubMenu.Name = "barSubItem4"
        '
        'CollapseGroupsItem
        '
        Me.CollapseGroupsItem.Caption = "Anulează printarea immediată"
        Me.CollapseGroupsItem.Id = 24
        Me.CollapseGroupsItem.Name = "barButtonItem8"
        '
        'ExpandGroupsItem
        '
        Me.ExpandGroupsItem.Caption = "Meniu filtrare"
        Me.ExpandGroupsItem.Id = 25
        Me.ExpandGroupsItem.Name = "barButtonItem9"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Coloane"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "barButtonItem5"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenChildFormItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "barShowFilterRow"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboEditItem
        '
        Me.ComboEditItem.Caption = "Coloane"
        Me.ComboEditItem.Edit = Me.ComboBoxEditor
        Me.ComboEditItem.EditWidth = 170
        Me.ComboEditItem.Id = 17
        Me.ComboEditItem.Name = "barCustomization"
        '
        'ComboBoxEditor
        '
        Me.ComboBoxEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditor.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboBoxEditor.ValidateOnEnterKey = True
        '
        'ApplyFilterItem
        '
        Me.ApplyFilterItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.ApplyFilterItem.Id = 18
        Me.ApplyFilterItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ApplyFilterItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.ApplyFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenChildFormItem
        '
        Me.OpenChildFormItem.Caption = "Meniu filtrare"
        Me.OpenChildFormItem.Id = 32
        Me.OpenChildFormItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.OpenChildFormItem.Name = "barButtonItem15"
        Me.OpenChildFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewBar
        '
        Me.ViewBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ViewBar.DockCol = 0
        Me.ViewBar.DockRow = 1
        Me.ViewBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ViewBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ContextSubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyLayoutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.ViewBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ContextSubMenu
        '
        Me.ContextSubMenu.Caption = CallerVerifier.GetString2(-1144333300)
        Me.ContextSubMenu.Id = 28
        Me.ContextSubMenu.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ContextSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LookupItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupByItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.ContextSubMenu.Name = CallerVerifier.GetString2(-1144023530)
        Me.ContextSubMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LookupItem
        '
        Me.LookupItem.Caption = "Grid"
        Me.LookupItem.Id = 29
        Me.LookupItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.LookupItem.Name = "barSubItem5"
        Me.LookupItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupByItem
        '
        Me.GroupByItem.Caption = "Params"
        Me.GroupByItem.Id = 30
        Me.GroupByItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.GroupByItem.Name = "barButtonItem7"
        Me.GroupByItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Meniu filtrare"
        Me.DeleteItem.Id = 31
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "barButtonItem14"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "Filtrare"
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "barCheckItem1"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Single row select"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Afișează rând filtrare"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "barCheckItem2"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Customizează coloane"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "barCheckItem3"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Print preview"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "barButtonItem4"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyLayoutItem
        '
        Me.ApplyLayoutItem.Caption = "Printare"
        Me.ApplyLayoutItem.Id = 12
        Me.ApplyLayoutItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ApplyLayoutItem.Name = "barShowGroupPanel"
        Me.ApplyLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = "Autom. ajustează lățime coloane"
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Name = "barButtonItem10"
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Filtru coloană"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "barButtonItem11"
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
        'CustomizationItem
        '
        Me.CustomizationItem.Caption = "To filter"
        Me.CustomizationItem.Id = 1
        Me.CustomizationItem.Name = "barCheckItem6"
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
        Me.GridControl.Name = "gridControl1"
        Me.GridControl.Size = New System.Drawing.Size(870, 514)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoFilterMenuItem, Me.PrintMenuItem, Me.DeleteMenuItem})
        Me.GridContextMenu.Name = "contextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(141, 70)
        '
        'AutoFilterMenuItem
        '
        Me.AutoFilterMenuItem.Image = ImageResources.GetBitmap303()
        Me.AutoFilterMenuItem.Name = "printPrevToolStripMenuItem"
        Me.AutoFilterMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.AutoFilterMenuItem.Text = "Grid"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.BitmapResource024()
        Me.PrintMenuItem.Name = "advancedOptionsToolStripMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.PrintMenuItem.Text = "Params"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "colorsToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DeleteMenuItem.Text = "Meniu filtrare"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 50
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "gridView1"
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
        'SharedRefreshItem
        '
        Me.SharedRefreshItem.Caption = "Filtrare"
        Me.SharedRefreshItem.Id = 7
        Me.SharedRefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.SharedRefreshItem.Name = "barButtonItem3"
        Me.SharedRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.GridControl
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = "gridSplitContainer1"
        Me.SplitContainer.Panel1.Controls.Add(Me.GridControl)
        Me.SplitContainer.Size = New System.Drawing.Size(870, 514)
        Me.SplitContainer.TabIndex = 9
        '
        'GridBrowserForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(870, 593)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "GridBrowserForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lista (stoc, CR, alte date Magazin)"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents CustomizationItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SharedRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplyFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ExtrasSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandGroupsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AutoFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents LookupItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupByItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenChildFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
