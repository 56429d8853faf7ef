<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm45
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
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.LayoutMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LayoutEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.LayoutComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ApplyLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.EditableItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DockTop = New DevExpress.XtraBars.BarDockControl()
        Me.DockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.DockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.DockRight = New DevExpress.XtraBars.BarDockControl()
        Me.HiddenCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExtraRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitter = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitter.SuspendLayout()
        Me.SuspendLayout()
        '
        'DetailView
        '
        Me.DetailView.GridControl = Me.MainGrid
        Me.DetailView.Name = "GridView2"
        '
        'MainGrid
        '
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(0, 0)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "DataGrid"
        Me.MainGrid.Size = New System.Drawing.Size(833, 514)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView, Me.DetailView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 40
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.IndicatorWidth = 45
        Me.MainGridView.Name = "GridView1"
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.Editable = False
        Me.MainGridView.OptionsBehavior.ReadOnly = True
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsMenu.EnableGroupRowMenu = True
        Me.MainGridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.MainGridView.OptionsMenu.ShowFooterItem = True
        Me.MainGridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.MainGridView.OptionsPrint.PrintDetails = True
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        Me.MainGridView.OptionsView.ShowChildrenInGroupPanel = True
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.FindBar})
        Me.BarManager1.DockControls.Add(Me.DockTop)
        Me.BarManager1.DockControls.Add(Me.DockBottom)
        Me.BarManager1.DockControls.Add(Me.DockLeft)
        Me.BarManager1.DockControls.Add(Me.DockRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.HiddenCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusStaticItem, Me.EditableItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.LayoutEditItem, Me.ApplyLayoutItem, Me.ViewMenuItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.LayoutMenuItem, Me.CollapseAllItem, Me.ExpandAllItem, Me.AutoWidthItem, Me.FooterItem})
        Me.BarManager1.MainMenu = Me.MainMenuBar
        Me.BarManager1.MaxItemId = 28
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.LayoutComboBox})
        Me.BarManager1.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenuItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Caption = "دیدار"
        Me.ViewMenuItem.Id = 20
        Me.ViewMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.LayoutMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenuItem.Name = "BarSubItem1"
        '
        'LayoutMenuItem
        '
        Me.LayoutMenuItem.Caption = "گروه بندی"
        Me.LayoutMenuItem.Id = 23
        Me.LayoutMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.LayoutMenuItem.Name = "BarSubItem2"
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "تعریف"
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = "BarButtonItem1"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "حذف"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "BarButtonItem2"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "پیشنمایش چاپ"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "BarCheckItem1"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 2"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.LayoutEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyLayoutItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 2"
        '
        'StatusStaticItem
        '
        Me.StatusStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusStaticItem.Id = 9
        Me.StatusStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusStaticItem.Name = "BarStaticItem2"
        Me.StatusStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "تعداد"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "BarButtonItem3"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'LayoutEditItem
        '
        Me.LayoutEditItem.Caption = "نمایش"
        Me.LayoutEditItem.Edit = Me.LayoutComboBox
        Me.LayoutEditItem.EditWidth = 170
        Me.LayoutEditItem.Id = 17
        Me.LayoutEditItem.Name = "BarEditItem1"
        '
        'LayoutComboBox
        '
        Me.LayoutComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LayoutComboBox.Name = "RepositoryItemComboBox1"
        Me.LayoutComboBox.ValidateOnEnterKey = True
        '
        'ApplyLayoutItem
        '
        Me.ApplyLayoutItem.Caption = "ارسال"
        Me.ApplyLayoutItem.Id = 18
        Me.ApplyLayoutItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ApplyLayoutItem.Name = "BarButtonItem4"
        Me.ApplyLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindBar
        '
        Me.FindBar.BarName = "Custom 1"
        Me.FindBar.DockCol = 0
        Me.FindBar.DockRow = 1
        Me.FindBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FindBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EditableItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.FindBar.Text = "Custom 1"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "پرینت"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "BarButtonItem5"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "فیلتر گروهی"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = "BarCheckItem4"
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "جستجو"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "BarCheckItem5"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "گروه بندی"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "BarCheckItem2"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "بازنشانی"
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = "BarButtonItem6"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "ستون خودکار"
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = "BarCheckItem6"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditableItem
        '
        Me.EditableItem.Caption = "گروه بندی"
        Me.EditableItem.Id = 12
        Me.EditableItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.EditableItem.Name = "BarButtonItem7"
        Me.EditableItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "فیلتر چند گانه"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "BarCheckItem3"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "زیروس"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "BarCheckItem7"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DockTop
        '
        Me.DockTop.CausesValidation = False
        Me.DockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.DockTop.Location = New System.Drawing.Point(0, 0)
        Me.DockTop.Manager = Me.BarManager1
        Me.DockTop.Size = New System.Drawing.Size(833, 53)
        '
        'DockBottom
        '
        Me.DockBottom.CausesValidation = False
        Me.DockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DockBottom.Location = New System.Drawing.Point(0, 567)
        Me.DockBottom.Manager = Me.BarManager1
        Me.DockBottom.Size = New System.Drawing.Size(833, 26)
        '
        'DockLeft
        '
        Me.DockLeft.CausesValidation = False
        Me.DockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.DockLeft.Location = New System.Drawing.Point(0, 53)
        Me.DockLeft.Manager = Me.BarManager1
        Me.DockLeft.Size = New System.Drawing.Size(0, 514)
        '
        'DockRight
        '
        Me.DockRight.CausesValidation = False
        Me.DockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.DockRight.Location = New System.Drawing.Point(833, 53)
        Me.DockRight.Manager = Me.BarManager1
        Me.DockRight.Size = New System.Drawing.Size(0, 514)
        '
        'HiddenCheckItem
        '
        Me.HiddenCheckItem.Caption = "چاپ"
        Me.HiddenCheckItem.Id = 1
        Me.HiddenCheckItem.Name = "BarCheckItem8"
        '
        'ExtraRefreshItem
        '
        Me.ExtraRefreshItem.Caption = "پرینت"
        Me.ExtraRefreshItem.Id = 7
        Me.ExtraRefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ExtraRefreshItem.Name = "BarButtonItem8"
        Me.ExtraRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitter
        '
        Me.GridSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitter.Grid = Me.MainGrid
        Me.GridSplitter.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitter.Name = "SplitGridControl1"
        Me.GridSplitter.Panel1.Controls.Add(Me.MainGrid)
        Me.GridSplitter.Size = New System.Drawing.Size(833, 514)
        Me.GridSplitter.TabIndex = 9
        '
        'DataGridForm45
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.GridSplitter)
        Me.Controls.Add(Me.DockLeft)
        Me.Controls.Add(Me.DockRight)
        Me.Controls.Add(Me.DockBottom)
        Me.Controls.Add(Me.DockTop)
        Me.Name = "CrudView"
        Me.Text = "CrudView"
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents DockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents HiddenCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FindBar As DevExpress.XtraBars.Bar
    Friend WithEvents EditableItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtraRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents LayoutComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ApplyLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents LayoutMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridSplitter As DevExpress.XtraGrid.GridSplitContainer
End Class
