<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataGridForm17
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ItemManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.PrintMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.HelpItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplyFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplySelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeadCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DuplicateRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'ItemManager
        '
        Me.ItemManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolsBar})
        Me.ItemManager.DockControls.Add(Me.TopDock)
        Me.ItemManager.DockControls.Add(Me.BottomDock)
        Me.ItemManager.DockControls.Add(Me.LeftDock)
        Me.ItemManager.DockControls.Add(Me.RightDock)
        Me.ItemManager.Form = Me
        Me.ItemManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.LeadCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.StatusTextItem, Me.ApplySelectionItem, Me.GroupPanelItem, Me.FilterEditorItem,
            Me.SearchEditItem, Me.ApplyFilterItem, Me.ViewMenu, Me.MultiSelectModeItem, Me.MultiSelectToggleItem, Me.PrintMenu, Me.CollapseItem, Me.ExpandItem, Me.AutoWidthItem,
            Me.FooterItem, Me.CloseItem, Me.HelpItem})
        Me.ItemManager.MainMenu = Me.MainMenuBar
        Me.ItemManager.MaxItemId = 30
        Me.ItemManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchEditor})
        Me.ItemManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Export"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggleItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'PrintMenu
        '
        Me.PrintMenu.Caption = "Export"
        Me.PrintMenu.Id = 23
        Me.PrintMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem)})
        Me.PrintMenu.Name = "PrintMenu"
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = "Export Html"
        Me.CollapseItem.Id = 24
        Me.CollapseItem.Name = "CollapseItem"
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = "Export Excel"
        Me.ExpandItem.Id = 25
        Me.ExpandItem.Name = "ExpandItem"
        '
        'MultiSelectToggleItem
        '
        Me.MultiSelectToggleItem.BindableChecked = True
        Me.MultiSelectToggleItem.Caption = "Multi Select"
        Me.MultiSelectToggleItem.Checked = True
        Me.MultiSelectToggleItem.Id = 22
        Me.MultiSelectToggleItem.Name = "MultiSelectToggleItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusTextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'StatusTextItem
        '
        Me.StatusTextItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusTextItem.Id = 9
        Me.StatusTextItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusTextItem.Name = "StatusTextItem"
        Me.StatusTextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HelpItem
        '
        Me.HelpItem.Caption = "Export All"
        Me.HelpItem.Id = 29
        Me.HelpItem.ImageOptions.Image = ImageResources.LoadBitmap057()
        Me.HelpItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HelpItem.ItemAppearance.Normal.Options.UseFont = True
        Me.HelpItem.Name = "HelpItem"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "&Print Preview"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap052()
        Me.PrintPreviewItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrintPreviewItem.ItemAppearance.Normal.Options.UseFont = True
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = "Group by :"
        Me.SearchEditItem.Edit = Me.SearchEditor
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SearchEditItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SearchEditItem.Name = "SearchEditItem"
        '
        'SearchEditor
        '
        Me.SearchEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchEditor.Name = "SearchEditor"
        Me.SearchEditor.ValidateOnEnterKey = True
        '
        'ApplyFilterItem
        '
        Me.ApplyFilterItem.Caption = "Find"
        Me.ApplyFilterItem.Id = 18
        Me.ApplyFilterItem.ImageOptions.Image = ImageResources.BitmapResource042()
        Me.ApplyFilterItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ApplyFilterItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ApplyFilterItem.Name = "ApplyFilterItem"
        Me.ApplyFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "C&losed Preview"
        Me.CloseItem.Id = 28
        Me.CloseItem.ImageOptions.Image = ImageResources.BitmapResource005()
        Me.CloseItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CloseItem.Name = "CloseItem"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = "Tools"
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 1
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplySelectionItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.ToolsBar.Text = "Tools"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "&Export to Excel"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "AutoGroup"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "MultiSelectModeItem"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Find Panel"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Auto Filter Row"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "Filter"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "Group Panel"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplySelectionItem
        '
        Me.ApplySelectionItem.Caption = "Export"
        Me.ApplySelectionItem.Id = 12
        Me.ApplySelectionItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ApplySelectionItem.Name = "ApplySelectionItem"
        Me.ApplySelectionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "AutoWidth Panel"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "AutoWidthItem"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Filter Row"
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
        Me.TopDock.Manager = Me.ItemManager
        Me.TopDock.Size = New System.Drawing.Size(833, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 535)
        Me.BottomDock.Manager = Me.ItemManager
        Me.BottomDock.Size = New System.Drawing.Size(833, 58)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.ItemManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 482)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(833, 53)
        Me.RightDock.Manager = Me.ItemManager
        Me.RightDock.Size = New System.Drawing.Size(0, 482)
        '
        'LeadCheckItem
        '
        Me.LeadCheckItem.Caption = "Fix Window"
        Me.LeadCheckItem.Id = 1
        Me.LeadCheckItem.Name = "LeadCheckItem"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.MainView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(833, 482)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'MainView
        '
        Me.MainView.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MainView.Appearance.FooterPanel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.FooterPanel.Options.UseBackColor = True
        Me.MainView.Appearance.FooterPanel.Options.UseFont = True
        Me.MainView.Appearance.FooterPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.FooterPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainView.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.Row.Options.UseFont = True
        Me.MainView.ColumnPanelRowHeight = 45
        Me.MainView.GridControl = Me.GridControl
        Me.MainView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainView.IndicatorWidth = 45
        Me.MainView.Name = "MainView"
        Me.MainView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainView.OptionsBehavior.Editable = False
        Me.MainView.OptionsBehavior.ReadOnly = True
        Me.MainView.OptionsCustomization.AllowRowSizing = True
        Me.MainView.OptionsFind.AlwaysVisible = True
        Me.MainView.OptionsMenu.EnableGroupRowMenu = True
        Me.MainView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.MainView.OptionsMenu.ShowFooterItem = True
        Me.MainView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.MainView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.ColumnAutoWidth = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        '
        'DuplicateRefreshItem
        '
        Me.DuplicateRefreshItem.Caption = "&Export to Excel"
        Me.DuplicateRefreshItem.Id = 7
        Me.DuplicateRefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.DuplicateRefreshItem.Name = "DuplicateRefreshItem"
        Me.DuplicateRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.SplitContainer.Size = New System.Drawing.Size(833, 482)
        Me.SplitContainer.TabIndex = 9
        '
        'DataGridForm17
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.Name = "DataGridForm17"
        Me.Text = "DataGridForm17"
        CType(Me.ItemManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ItemManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusTextItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeadCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplySelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DuplicateRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplyFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarButtonItem
End Class
