<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridForm6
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
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.MainMenuSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ColumnsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.HideColumnsBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowColumnsBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewToolStripMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RepoTextSearch = New DevExpress.XtraBars.BarEditItem()
        Me.RepoTextSearch1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.RefreshBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.CustomizeColumnsBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFooterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.MeterBar = New DevExpress.XtraBars.Bar()
        Me.StatusCaptionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.ShowFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.GrdMaster = New DevExpress.XtraGrid.GridControl()
        Me.GrdMasterView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshBarItem2 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepoTextSearch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrdMasterView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar3, Me.MeterBar})
        Me.BarManager.DockControls.Add(Me.BarDockControl1)
        Me.BarManager.DockControls.Add(Me.BarDockControl2)
        Me.BarManager.DockControls.Add(Me.BarDockControl3)
        Me.BarManager.DockControls.Add(Me.BarDockControl4)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ShowFilter, Me.FindPanelCheckItem, Me.PrintPreviewToolStripMenuItem, Me.RefreshBarItem, Me.AutoFilterRowCheckItem, Me.BarStaticItem2, Me.CustomizeColumnsBarItem, Me.GroupPanelCheckItem, Me.FilterEditorBarItem, Me.RepoTextSearch, Me.ExportBarItem, Me.MainMenuSubItem, Me.MultiSelectModeCheckItem, Me.MultiSelectCheckItem, Me.ColumnsSubItem, Me.HideColumnsBarItem, Me.ShowColumnsBarItem, Me.AutoWidthCheckItem, Me.ShowFooterCheckItem, Me.StatusCaptionItem})
        Me.BarManager.MainMenu = Me.Bar1
        Me.BarManager.MaxItemId = 29
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepoTextSearch1})
        Me.BarManager.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MainMenuSubItem)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'MainMenuSubItem
        '
        Me.MainMenuSubItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.MainMenuSubItem.Id = 20
        Me.MainMenuSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnsSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectCheckItem)})
        Me.MainMenuSubItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ColumnsSubItem
        '
        Me.ColumnsSubItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ColumnsSubItem.Id = 23
        Me.ColumnsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HideColumnsBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowColumnsBarItem)})
        Me.ColumnsSubItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'HideColumnsBarItem
        '
        Me.HideColumnsBarItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.HideColumnsBarItem.Id = 24
        Me.HideColumnsBarItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'ShowColumnsBarItem
        '
        Me.ShowColumnsBarItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.ShowColumnsBarItem.Id = 25
        Me.ShowColumnsBarItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectCheckItem
        '
        Me.MultiSelectCheckItem.BindableChecked = True
        Me.MultiSelectCheckItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectCheckItem.Checked = True
        Me.MultiSelectCheckItem.Id = 22
        Me.MultiSelectCheckItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 3"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewToolStripMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RepoTextSearch, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportBarItem)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom 3"
        '
        'BarStaticItem2
        '
        Me.BarStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem2.Id = 9
        Me.BarStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.BarStaticItem2.Name = "BarStaticItem2"
        Me.BarStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Caption = "Print Preview"
        Me.PrintPreviewToolStripMenuItem.Id = 6
        Me.PrintPreviewToolStripMenuItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RepoTextSearch
        '
        Me.RepoTextSearch.Caption = "Search here..."
        Me.RepoTextSearch.Edit = Me.RepoTextSearch1
        Me.RepoTextSearch.EditWidth = 170
        Me.RepoTextSearch.Id = 17
        Me.RepoTextSearch.Name = "RepoTextSearch"
        '
        'RepoTextSearch1
        '
        Me.RepoTextSearch1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepoTextSearch1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepoTextSearch1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepoTextSearch1.Name = "RepoTextSearch1"
        Me.RepoTextSearch1.ValidateOnEnterKey = True
        '
        'ExportBarItem
        '
        Me.ExportBarItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.ExportBarItem.Id = 18
        Me.ExportBarItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ExportBarItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.ExportBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar3
        '
        Me.Bar3.BarName = CallerVerifier.GetString2(-1144292212)
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 1
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CustomizeColumnsBarItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFooterCheckItem)})
        Me.Bar3.Text = CallerVerifier.GetString2(-1144292212)
        '
        'RefreshBarItem
        '
        Me.RefreshBarItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshBarItem.Id = 7
        Me.RefreshBarItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshBarItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.RefreshBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeCheckItem
        '
        Me.MultiSelectModeCheckItem.BindableChecked = True
        Me.MultiSelectModeCheckItem.Caption = CallerVerifier.GetString2(-1144292194)
        Me.MultiSelectModeCheckItem.Checked = True
        Me.MultiSelectModeCheckItem.Id = 21
        Me.MultiSelectModeCheckItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeCheckItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelCheckItem
        '
        Me.FindPanelCheckItem.AllowRightClickInMenu = False
        Me.FindPanelCheckItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelCheckItem.Id = 5
        Me.FindPanelCheckItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelCheckItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowCheckItem
        '
        Me.AutoFilterRowCheckItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterRowCheckItem.Id = 8
        Me.AutoFilterRowCheckItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowCheckItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterRowCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorBarItem
        '
        Me.FilterEditorBarItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorBarItem.Id = 16
        Me.FilterEditorBarItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorBarItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelCheckItem
        '
        Me.GroupPanelCheckItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.GroupPanelCheckItem.Id = 14
        Me.GroupPanelCheckItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelCheckItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.GroupPanelCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CustomizeColumnsBarItem
        '
        Me.CustomizeColumnsBarItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.CustomizeColumnsBarItem.Id = 12
        Me.CustomizeColumnsBarItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.CustomizeColumnsBarItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.CustomizeColumnsBarItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthCheckItem
        '
        Me.AutoWidthCheckItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.AutoWidthCheckItem.Id = 26
        Me.AutoWidthCheckItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthCheckItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.AutoWidthCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFooterCheckItem
        '
        Me.ShowFooterCheckItem.Caption = CallerVerifier.GetString2(-1143579198)
        Me.ShowFooterCheckItem.Id = 27
        Me.ShowFooterCheckItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.ShowFooterCheckItem.Name = CallerVerifier.GetString2(-1143579223)
        Me.ShowFooterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MeterBar
        '
        Me.MeterBar.BarName = CallerVerifier.GetString2(-1142448508)
        Me.MeterBar.DockCol = 0
        Me.MeterBar.DockRow = 2
        Me.MeterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MeterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusCaptionItem)})
        Me.MeterBar.Text = CallerVerifier.GetString2(-1142448508)
        '
        'StatusCaptionItem
        '
        Me.StatusCaptionItem.Caption = CallerVerifier.GetString2(-1142448529)
        Me.StatusCaptionItem.Id = 28
        Me.StatusCaptionItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.StatusCaptionItem.Name = CallerVerifier.GetString2(-1142448526)
        Me.StatusCaptionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager
        Me.BarDockControl1.Size = New System.Drawing.Size(1061, 78)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 567)
        Me.BarDockControl2.Manager = Me.BarManager
        Me.BarDockControl2.Size = New System.Drawing.Size(1061, 26)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 78)
        Me.BarDockControl3.Manager = Me.BarManager
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 489)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1061, 78)
        Me.BarDockControl4.Manager = Me.BarManager
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 489)
        '
        'ShowFilter
        '
        Me.ShowFilter.Caption = "Show Filter"
        Me.ShowFilter.Id = 1
        Me.ShowFilter.Name = "ShowFilter"
        '
        'GrdMaster
        '
        Me.GrdMaster.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdMaster.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GrdMaster.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GrdMaster.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GrdMaster.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GrdMaster.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GrdMaster.Location = New System.Drawing.Point(0, 78)
        Me.GrdMaster.MainView = Me.GrdMasterView
        Me.GrdMaster.Name = "GrdMaster"
        Me.GrdMaster.Size = New System.Drawing.Size(1061, 489)
        Me.GrdMaster.TabIndex = 4
        Me.GrdMaster.UseEmbeddedNavigator = True
        Me.GrdMaster.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GrdMasterView})
        '
        'GrdMasterView
        '
        Me.GrdMasterView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GrdMasterView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GrdMasterView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GrdMasterView.ColumnPanelRowHeight = 40
        Me.GrdMasterView.GridControl = Me.GrdMaster
        Me.GrdMasterView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        Me.GrdMasterView.IndicatorWidth = 45
        Me.GrdMasterView.Name = "GrdMasterView"
        Me.GrdMasterView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GrdMasterView.OptionsBehavior.Editable = False
        Me.GrdMasterView.OptionsBehavior.ReadOnly = True
        Me.GrdMasterView.OptionsCustomization.AllowRowSizing = True
        Me.GrdMasterView.OptionsFind.AlwaysVisible = True
        Me.GrdMasterView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GrdMasterView.OptionsSelection.MultiSelect = True
        Me.GrdMasterView.OptionsView.ColumnAutoWidth = False
        Me.GrdMasterView.OptionsView.RowAutoHeight = True
        Me.GrdMasterView.OptionsView.ShowAutoFilterRow = True
        '
        'RefreshBarItem2
        '
        Me.RefreshBarItem2.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshBarItem2.Id = 7
        Me.RefreshBarItem2.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshBarItem2.Name = CallerVerifier.GetString2(-1144024000)
        Me.RefreshBarItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1061, 593)
        Me.Controls.Add(Me.GrdMaster)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = CallerVerifier.GetString2(-1144157835)
        Me.Text = CallerVerifier.GetString2(-1144157835)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepoTextSearch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrdMasterView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewToolStripMenuItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ShowFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents CustomizeColumnsBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GrdMaster As DevExpress.XtraGrid.GridControl
    Friend WithEvents GrdMasterView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshBarItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepoTextSearch As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepoTextSearch1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainMenuSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HideColumnsBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowColumnsBarItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ShowFooterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusCaptionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MeterBar As DevExpress.XtraBars.Bar
End Class
