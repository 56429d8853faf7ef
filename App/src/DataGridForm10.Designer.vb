<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm10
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ClearFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RowSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.SearchItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.FirstCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.SecondBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstCheckItem, Me.BarCheckItem1, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusItem, Me.ApplyItem, Me.BarCheckItem3, Me.BarButtonItem4, Me.SearchEditItem, Me.SearchItem, Me.ViewMenu, Me.MultiSelectItem, Me.RowSelectItem, Me.SubMenu, Me.ClearFilterItem, Me.ShowFilterItem, Me.AutoWidthItem, Me.FooterItem})
        Me.BarManager1.MainMenu = Me.MainMenuBar
        Me.BarManager1.MaxItemId = 28
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SearchComboBox})
        Me.BarManager1.StatusBar = Me.StatusBar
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
        Me.ViewMenu.Caption = "View"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.RowSelectItem)})
        Me.ViewMenu.Name = "BarSubItem1"
        '
        'SubMenu
        '
        Me.SubMenu.Caption = "View"
        Me.SubMenu.Id = 23
        Me.SubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFilterItem)})
        Me.SubMenu.Name = "BarSubItem6"
        '
        'ClearFilterItem
        '
        Me.ClearFilterItem.Caption = "Group By Box"
        Me.ClearFilterItem.Id = 24
        Me.ClearFilterItem.Name = "BarButtonItem5"
        '
        'ShowFilterItem
        '
        Me.ShowFilterItem.Caption = "Column Chooser"
        Me.ShowFilterItem.Id = 25
        Me.ShowFilterItem.Name = "BarButtonItem6"
        '
        'RowSelectItem
        '
        Me.RowSelectItem.BindableChecked = True
        Me.RowSelectItem.Caption = "Object Mode"
        Me.RowSelectItem.Checked = True
        Me.RowSelectItem.Id = 22
        Me.RowSelectItem.Name = "BarCheckItem6"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status Bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status Bar"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "BarStaticItem1"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Gönder"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "BarButtonItem2"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = "Durum Filtresi"
        Me.SearchEditItem.Edit = Me.SearchComboBox
        Me.SearchEditItem.EditWidth = 170
        Me.SearchEditItem.Id = 17
        Me.SearchEditItem.Name = "BarEditItem1"
        '
        'SearchComboBox
        '
        Me.SearchComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.SearchComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SearchComboBox.Name = "RepositoryItemComboBox1"
        Me.SearchComboBox.ValidateOnEnterKey = True
        '
        'SearchItem
        '
        Me.SearchItem.Caption = "Qr Baskı"
        Me.SearchItem.Id = 18
        Me.SearchItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.SearchItem.Name = "BarButtonItem3"
        Me.SearchItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondBar
        '
        Me.SecondBar.BarName = "Genel Bir Panel"
        Me.SecondBar.DockCol = 0
        Me.SecondBar.DockRow = 1
        Me.SecondBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.SecondBar.Text = "Genel Bir Panel"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Baskı"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "BarButtonItem1"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Bul Paneli"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 21
        Me.MultiSelectItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectItem.Name = "BarCheckItem8"
        Me.MultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.AllowRightClickInMenu = False
        Me.BarCheckItem1.Caption = "Satır Gruplaştırma"
        Me.BarCheckItem1.Id = 5
        Me.BarCheckItem1.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Oto Filtreleme"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "BarCheckItem5"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Sağ Tık Filtreleme"
        Me.BarButtonItem4.Id = 16
        Me.BarButtonItem4.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem3
        '
        Me.BarCheckItem3.Caption = "Sütun Toplam"
        Me.BarCheckItem3.Id = 14
        Me.BarCheckItem3.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.BarCheckItem3.Name = "BarCheckItem3"
        Me.BarCheckItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ApplyItem
        '
        Me.ApplyItem.Caption = "View"
        Me.ApplyItem.Id = 12
        Me.ApplyItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ApplyItem.Name = "BarCheckItem7"
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "Otomoatik Sütun Genişliği"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "BarCheckItem4"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Sitilleri Toplam"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "BarCheckItem2"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Size = New System.Drawing.Size(833, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Size = New System.Drawing.Size(833, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Size = New System.Drawing.Size(0, 514)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(833, 53)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 514)
        '
        'FirstCheckItem
        '
        Me.FirstCheckItem.Caption = "Detaylar"
        Me.FirstCheckItem.Id = 1
        Me.FirstCheckItem.Name = "bar4"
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
        Me.MainGrid.MainView = Me.GridView1
        Me.MainGrid.Name = "GridControl1"
        Me.MainGrid.Size = New System.Drawing.Size(833, 514)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.GridControl = Me.MainGrid
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView1.OptionsMenu.ShowFooterItem = True
        Me.GridView1.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'OptionsItem
        '
        Me.OptionsItem.Caption = "Baskı"
        Me.OptionsItem.Id = 7
        Me.OptionsItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.OptionsItem.Name = "BarButtonItem7"
        Me.OptionsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.MainGrid
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = "GridSplitContainer1"
        Me.SplitContainer.Panel1.Controls.Add(Me.MainGrid)
        Me.SplitContainer.Size = New System.Drawing.Size(833, 514)
        Me.SplitContainer.TabIndex = 9
        '
        'DataGridForm10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm10"
        Me.Text = "DataGridForm10"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondBar As DevExpress.XtraBars.Bar
    Friend WithEvents ApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OptionsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents SearchComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SearchItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RowSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
