<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridReportForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.OptionsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ResetLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SetLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FilterComboItem = New DevExpress.XtraBars.BarEditItem()
        Me.FilterComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RowSelectionItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowAutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoColumnWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.DefaultCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ReportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ReportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ReportSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ViewBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.DefaultCheckItem, Me.ShowFindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.ShowAutoFilterItem, Me.StatusStaticItem, Me.ApplyLayoutItem, Me.ShowGroupPanelItem, Me.FilterEditorItem, Me.FilterComboItem, Me.ExportItem, Me.ViewMenuItem, Me.RowSelectionItem, Me.MultiSelectItem, Me.OptionsMenuItem, Me.ResetLayoutItem, Me.SetLayoutItem, Me.AutoColumnWidthItem, Me.ShowFooterItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 28
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.FilterComboBox})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "MainMenuBar"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenuItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "MainMenuBar"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Caption = ""
        Me.ViewMenuItem.Id = 20
        Me.ViewMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenuItem.Name = "ViewMenuItem"
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Caption = ""
        Me.OptionsMenuItem.Id = 23
        Me.OptionsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ResetLayoutItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SetLayoutItem)})
        Me.OptionsMenuItem.Name = "OptionsMenuItem"
        '
        'ResetLayoutItem
        '
        Me.ResetLayoutItem.Caption = ""
        Me.ResetLayoutItem.Id = 24
        Me.ResetLayoutItem.Name = "ResetLayoutItem"
        '
        'SetLayoutItem
        '
        Me.SetLayoutItem.Caption = ""
        Me.SetLayoutItem.Id = 25
        Me.SetLayoutItem.Name = "SetLayoutItem"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = ""
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "MultiSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterComboItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'StatusStaticItem
        '
        Me.StatusStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusStaticItem.Id = 9
        Me.StatusStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusStaticItem.Name = "StatusStaticItem"
        Me.StatusStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = ""
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterComboItem
        '
        Me.FilterComboItem.Caption = ""
        Me.FilterComboItem.Edit = Me.FilterComboBox
        Me.FilterComboItem.EditWidth = 170
        Me.FilterComboItem.Id = 17
        Me.FilterComboItem.Name = "FilterComboItem"
        '
        'FilterComboBox
        '
        Me.FilterComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.FilterComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterComboBox.Name = "FilterComboBox"
        Me.FilterComboBox.ValidateOnEnterKey = True
        '
        'ExportItem
        '
        Me.ExportItem.Caption = ""
        Me.ExportItem.Id = 18
        Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewBar
        '
        Me.ViewBar.BarName = "ViewBar"
        Me.ViewBar.DockCol = 0
        Me.ViewBar.DockRow = 1
        Me.ViewBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ViewBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowSelectionItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowAutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyLayoutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoColumnWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFooterItem)})
        Me.ViewBar.Text = "ViewBar"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = ""
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RowSelectionItem
        '
        Me.RowSelectionItem.BindableChecked = True
        Me.RowSelectionItem.Caption = "Çoklu Seçim modu"
        Me.RowSelectionItem.Checked = True
        Me.RowSelectionItem.Id = 21
        Me.RowSelectionItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.RowSelectionItem.Name = "RowSelectionItem"
        Me.RowSelectionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFindPanelItem
        '
        Me.ShowFindPanelItem.AllowRightClickInMenu = False
        Me.ShowFindPanelItem.Caption = ""
        Me.ShowFindPanelItem.Id = 5
        Me.ShowFindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.ShowFindPanelItem.Name = "ShowFindPanelItem"
        Me.ShowFindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowAutoFilterItem
        '
        Me.ShowAutoFilterItem.Caption = ""
        Me.ShowAutoFilterItem.Id = 8
        Me.ShowAutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.ShowAutoFilterItem.Name = "ShowAutoFilterItem"
        Me.ShowAutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = ""
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowGroupPanelItem
        '
        Me.ShowGroupPanelItem.Caption = ""
        Me.ShowGroupPanelItem.Id = 14
        Me.ShowGroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.ShowGroupPanelItem.Name = "ShowGroupPanelItem"
        Me.ShowGroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyLayoutItem
        '
        Me.ApplyLayoutItem.Caption = ""
        Me.ApplyLayoutItem.Id = 12
        Me.ApplyLayoutItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ApplyLayoutItem.Name = "ApplyLayoutItem"
        Me.ApplyLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoColumnWidthItem
        '
        Me.AutoColumnWidthItem.Caption = ""
        Me.AutoColumnWidthItem.Id = 26
        Me.AutoColumnWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoColumnWidthItem.Name = "AutoColumnWidthItem"
        Me.AutoColumnWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFooterItem
        '
        Me.ShowFooterItem.Caption = ""
        Me.ShowFooterItem.Id = 27
        Me.ShowFooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.ShowFooterItem.Name = "ShowFooterItem"
        Me.ShowFooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.MainBarManager
        Me.TopDockControl.Size = New System.Drawing.Size(833, 53)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 567)
        Me.BottomDockControl.Manager = Me.MainBarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(833, 26)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 53)
        Me.LeftDockControl.Manager = Me.MainBarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 514)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(833, 53)
        Me.RightDockControl.Manager = Me.MainBarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 514)
        '
        'DefaultCheckItem
        '
        Me.DefaultCheckItem.Caption = ""
        Me.DefaultCheckItem.Id = 1
        Me.DefaultCheckItem.Name = "DefaultCheckItem"
        '
        'ReportGrid
        '
        Me.ReportGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.ReportGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.ReportGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.ReportGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.ReportGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ReportGrid.Location = New System.Drawing.Point(0, 0)
        Me.ReportGrid.MainView = Me.ReportGridView
        Me.ReportGrid.Name = "ReportGrid"
        Me.ReportGrid.Size = New System.Drawing.Size(833, 514)
        Me.ReportGrid.TabIndex = 4
        Me.ReportGrid.UseEmbeddedNavigator = True
        Me.ReportGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ReportGridView})
        '
        'ReportGridView
        '
        Me.ReportGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ReportGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.ReportGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ReportGridView.ColumnPanelRowHeight = 40
        Me.ReportGridView.GridControl = Me.ReportGrid
        Me.ReportGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.ReportGridView.IndicatorWidth = 45
        Me.ReportGridView.Name = "ReportGridView"
        Me.ReportGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.ReportGridView.OptionsBehavior.Editable = False
        Me.ReportGridView.OptionsBehavior.ReadOnly = True
        Me.ReportGridView.OptionsCustomization.AllowRowSizing = True
        Me.ReportGridView.OptionsFind.AlwaysVisible = True
        Me.ReportGridView.OptionsMenu.EnableGroupRowMenu = True
        Me.ReportGridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.ReportGridView.OptionsMenu.ShowFooterItem = True
        Me.ReportGridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.ReportGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ReportGridView.OptionsSelection.MultiSelect = True
        Me.ReportGridView.OptionsView.ColumnAutoWidth = False
        Me.ReportGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.ReportGridView.OptionsView.EnableAppearanceOddRow = True
        Me.ReportGridView.OptionsView.RowAutoHeight = True
        Me.ReportGridView.OptionsView.ShowAutoFilterRow = True
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = ""
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ReportSplitContainer
        '
        Me.ReportSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportSplitContainer.Grid = Me.ReportGrid
        Me.ReportSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.ReportSplitContainer.Name = "ReportSplitContainer"
        Me.ReportSplitContainer.Panel1.Controls.Add(Me.ReportGrid)
        Me.ReportSplitContainer.Size = New System.Drawing.Size(833, 514)
        Me.ReportSplitContainer.TabIndex = 9
        '
        'GridReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.ReportSplitContainer)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = "GridReportForm"
        Me.Text = "GridReportForm"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ShowAutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DefaultCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ViewBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReportGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ReportGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FilterComboItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents FilterComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RowSelectionItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents OptionsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ResetLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SetLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoColumnWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ShowFooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ReportSplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
