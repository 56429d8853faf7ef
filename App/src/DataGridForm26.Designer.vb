<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm26
    Inherits DevExpress.XtraEditors.XtraForm

    'The Form overrides Dispose to clean up the component list.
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
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ReportMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RowSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.SearchItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyOptionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.MiscCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExtraItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.MiscCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusStaticItem, Me.ApplyOptionItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.ComboEditItem, Me.SearchItem, Me.ViewMenu, Me.MultiSelectItem, Me.RowSelectItem, Me.ReportMenu, Me.CollapseAllItem, Me.ExpandAllItem, Me.AutoWidthItem, Me.FooterItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 28
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "خطأ  التنزيل"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "خطأ  التنزيل"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "الاقتراح"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReportMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.RowSelectItem)})
        Me.ViewMenu.Name = "ViewMenu"
        '
        'ReportMenu
        '
        Me.ReportMenu.Caption = "ادوات"
        Me.ReportMenu.Id = 23
        Me.ReportMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.ReportMenu.Name = "ReportMenu"
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "معاينة للكل"
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = "CollapseAllItem"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "تصدير اكسل"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "ExpandAllItem"
        '
        'RowSelectItem
        '
        Me.RowSelectItem.Caption = "اظهار شريط الفلتر"
        Me.RowSelectItem.Checked = True
        Me.RowSelectItem.Id = 22
        Me.RowSelectItem.Name = "RowSelectItem"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = ""
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = ""
        '
        'StatusStaticItem
        '
        Me.StatusStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusStaticItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusStaticItem.Id = 9
        Me.StatusStaticItem.Name = "StatusStaticItem"
        Me.StatusStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "اغلاق"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboEditItem
        '
        Me.ComboEditItem.Caption = "معاينة الطباعة"
        Me.ComboEditItem.Edit = Me.ComboRepository
        Me.ComboEditItem.Id = 17
        Me.ComboEditItem.Name = "ComboEditItem"
        Me.ComboEditItem.Width = 170
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = "ComboRepository"
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'SearchItem
        '
        Me.SearchItem.Caption = "اعدادات"
        Me.SearchItem.Glyph = ImageResources.BitmapResource038()
        Me.SearchItem.Id = 18
        Me.SearchItem.Name = "SearchItem"
        Me.SearchItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "اداة"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyOptionItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.SecondaryBar.Text = "اداة"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "معاينة"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.Caption = TranslationModule.Translate("Multi-Select")
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectItem.Id = 21
        Me.MultiSelectItem.Name = "MultiSelectItem"
        Me.MultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "مربع البحث"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "شريط الفلتر"
        Me.AutoFilterRowItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.Name = "AutoFilterRowItem"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = "مسح الفلاتر"
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = "FilterEditorItem"
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = "التجميع بالمجموعات"
        Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.Name = "GroupPanelItem"
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyOptionItem
        '
        Me.ApplyOptionItem.Caption = "ادوات"
        Me.ApplyOptionItem.Glyph = ImageResources.GetBitmap0682()
        Me.ApplyOptionItem.Id = 12
        Me.ApplyOptionItem.Name = "ApplyOptionItem"
        Me.ApplyOptionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "الاقتراحات"
        Me.AutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.Name = "AutoWidthItem"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "SAdasd"
        Me.FooterItem.Glyph = ImageResources.GetBitmap0062()
        Me.FooterItem.Id = 27
        Me.FooterItem.Name = "FooterItem"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(833, 61)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 566)
        Me.BottomDock.Size = New System.Drawing.Size(833, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 61)
        Me.LeftDock.Size = New System.Drawing.Size(0, 505)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(833, 61)
        Me.RightDock.Size = New System.Drawing.Size(0, 505)
        '
        'MiscCheckItem
        '
        Me.MiscCheckItem.Caption = "مربع البحث"
        Me.MiscCheckItem.Id = 1
        Me.MiscCheckItem.Name = "MiscCheckItem"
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
        Me.DataGrid.LookAndFeel.SkinName = "Visual Studio 2013 Blue"
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(833, 505)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintMenuItem, Me.AutoFilterMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(188, 70)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.GetBitmap410()
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.PrintMenuItem.Text = "الاعمدة الافتراضية"
        '
        'AutoFilterMenuItem
        '
        Me.AutoFilterMenuItem.Image = ImageResources.GetBitmap410()
        Me.AutoFilterMenuItem.Name = "AutoFilterMenuItem"
        Me.AutoFilterMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AutoFilterMenuItem.Text = "إطافة الاعمدة المحذوفة"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.DataGrid
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.Editable = False
        Me.GridView.OptionsBehavior.ReadOnly = True
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        '
        'ExtraItem
        '
        Me.ExtraItem.Caption = "معاينة"
        Me.ExtraItem.Glyph = ImageResources.GetBitmap083()
        Me.ExtraItem.Id = 7
        Me.ExtraItem.Name = "ExtraItem"
        Me.ExtraItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DataGridForm26
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm26"
        Me.Text = "DataGridForm26"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents MiscCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyOptionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ExtraItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SearchItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ReportMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RowSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
