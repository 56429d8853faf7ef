<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm24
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm24))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.ActionsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LocateRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ChildFormItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.ExportMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.TopCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextSearchItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDetailItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DuplicateItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.TopCheckItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusLabelItem, Me.ExportItem, Me.GroupPanelItem, Me.FilterEditorItem, Me.SearchEditItem, Me.LocateRowItem, Me.ViewMenuItem, Me.MultiSelectModeItem, Me.MultiSelectItem, Me.ActionsMenuItem, Me.CollapseAllItem, Me.ExpandAllItem, Me.AutoWidthItem, Me.FooterItem, Me.ExportMenuItem, Me.PrintItem, Me.DetailItem, Me.DeleteItem, Me.ChildFormItem})
        Me.BarManager.MainMenu = Me.MainMenuBar
        Me.BarManager.MaxItemId = 33
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Araçlar"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenuItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Araçlar"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Caption = "Menüler"
        Me.ViewMenuItem.Id = 20
        Me.ViewMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ActionsMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem)})
        Me.ViewMenuItem.Name = "bbtnCustomerName"
        '
        'ActionsMenuItem
        '
        Me.ActionsMenuItem.Caption = "Detay Kaydet"
        Me.ActionsMenuItem.Id = 23
        Me.ActionsMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem)})
        Me.ActionsMenuItem.Name = "bbtnSaveDetail"
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "Kaydet"
        Me.CollapseAllItem.Id = 24
        Me.CollapseAllItem.Name = "btnSaveDetail"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "Temizle"
        Me.ExpandAllItem.Id = 25
        Me.ExpandAllItem.Name = "btnResetDetail"
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Filtreleri Gizle"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 22
        Me.MultiSelectItem.Name = "bbtnFilter"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Toplamlar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.LocateRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ChildFormItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Toplamlar"
        '
        'StatusLabelItem
        '
        Me.StatusLabelItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusLabelItem.Id = 9
        Me.StatusLabelItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLabelItem.Name = "barbtnTotals"
        Me.StatusLabelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Filtrele"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "btnFilt"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = "Kanal Kart"
        Me.SearchEditItem.Edit = Me.SearchComboBox
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.Name = "mangoCustomer"
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchComboBox.Name = "slkanakart"
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'LocateRowItem
        '
        Me.LocateRowItem.Caption = "Panoya Kopyala"
        Me.LocateRowItem.Id = 18
        Me.LocateRowItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.LocateRowItem.Name = "bbtnAutofit"
        Me.LocateRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ChildFormItem
        '
        Me.ChildFormItem.Caption = "İfadeler"
        Me.ChildFormItem.Id = 32
        Me.ChildFormItem.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.ChildFormItem.Name = "btnIfade"
        Me.ChildFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "İkincil Menü"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.ToolBar.Text = "İkincil Menü"
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Caption = "Görünüm"
        Me.ExportMenuItem.Id = 28
        Me.ExportMenuItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ExportMenuItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.ExportMenuItem.Name = "bbtnCustomerName"
        Me.ExportMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Detay Panel"
        Me.PrintItem.Id = 29
        Me.PrintItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.PrintItem.Name = "btnCustomerDetail"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DetailItem
        '
        Me.DetailItem.Caption = "Başlık Paneli"
        Me.DetailItem.Id = 30
        Me.DetailItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.DetailItem.Name = "btnSearchCustomer"
        Me.DetailItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Grid İşaretle"
        Me.DeleteItem.Id = 31
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "btnCreateCalendar"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Filtreleri Temizle"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "btnRemove"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.BindableChecked = True
        Me.MultiSelectModeItem.Caption = "Filtreleri_Gizle"
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Name = ""
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = ""
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = ""
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = ""
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = ""
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = ""
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Name = ""
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelItem
        '
        Me.GroupPanelItem.Caption = ""
        Me.GroupPanelItem.Id = 14
        Me.GroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelItem.Name = ""
        Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Detay Kaydet"
        Me.ExportItem.Id = 12
        Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ExportItem.Name = ""
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = ""
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "chckCustomerAvarage"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Seçenekler"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "chckGunlukPaket"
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
        'TopCheckItem
        '
        Me.TopCheckItem.Caption = "Menü"
        Me.TopCheckItem.Id = 1
        Me.TopCheckItem.Name = "barSubItem1"
        '
        'Grid
        '
        Me.Grid.ContextMenuStrip = Me.GridContextMenu
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.Grid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.MainView = Me.GridView
        Me.Grid.Name = "gridControl1"
        Me.Grid.Size = New System.Drawing.Size(870, 514)
        Me.Grid.TabIndex = 4
        Me.Grid.UseEmbeddedNavigator = True
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextSearchItem, Me.ContextDetailItem, Me.ContextDeleteItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(141, 70)
        '
        'ContextSearchItem
        '
        Me.ContextSearchItem.Image = ImageResources.GetBitmap303()
        Me.ContextSearchItem.Name = "AppointmentToolStripMenuItem"
        Me.ContextSearchItem.Size = New System.Drawing.Size(140, 22)
        Me.ContextSearchItem.Text = "Detay Panel"
        '
        'ContextDetailItem
        '
        Me.ContextDetailItem.Image = ImageResources.BitmapResource024()
        Me.ContextDetailItem.Name = "SearchToolStripMenuItem"
        Me.ContextDetailItem.Size = New System.Drawing.Size(140, 22)
        Me.ContextDetailItem.Text = "Başlık Paneli"
        '
        'ContextDeleteItem
        '
        Me.ContextDeleteItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteItem.Name = "CopyCustomerToolStripMenuItem"
        Me.ContextDeleteItem.Size = New System.Drawing.Size(140, 22)
        Me.ContextDeleteItem.Text = "Grid İşaretle"
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 50
        Me.GridView.GridControl = Me.Grid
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
        'DuplicateItem
        '
        Me.DuplicateItem.Caption = "Filtreleri Temizle"
        Me.DuplicateItem.Id = 7
        Me.DuplicateItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.DuplicateItem.Name = "bbtnFilterRemove"
        Me.DuplicateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.Grid
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = "SplitContainerControl1"
        Me.SplitContainer.Panel1.Controls.Add(Me.Grid)
        Me.SplitContainer.Size = New System.Drawing.Size(870, 514)
        Me.SplitContainer.TabIndex = 9
        '
        'DataGridForm24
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
        Me.Name = "DataGridForm24"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Loglar"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents TopCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DuplicateItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents LocateRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ActionsMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextSearchItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDetailItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportMenuItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DetailItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ChildFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
