<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridForm8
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
        Me.GridBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.MainSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.SecondarySubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FilterEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.FilterComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ResetLayoutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PanelToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshLinkItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.GridBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridBarManager
        '
        Me.GridBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MenuBar, Me.StatusBar, Me.ToolBar})
        Me.GridBarManager.DockControls.Add(Me.TopDock)
        Me.GridBarManager.DockControls.Add(Me.BottomDock)
        Me.GridBarManager.DockControls.Add(Me.LeftDock)
        Me.GridBarManager.DockControls.Add(Me.RightDock)
        Me.GridBarManager.Form = Me
        Me.GridBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PanelToggleItem, Me.FindPanelItem, Me.PrintItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.StatusItem, Me.ResetLayoutItem, Me.ShowGroupPanelItem, Me.ShowFilterEditorItem, Me.FilterEditItem, Me.ExportItem, Me.MainSubMenu, Me.MultiSelectItem, Me.MultiSelectToggleItem, Me.SecondarySubMenu, Me.CollapseItem, Me.ExpandItem, Me.AutoWidthItem, Me.FooterItem})
        Me.GridBarManager.MainMenu = Me.MenuBar
        Me.GridBarManager.MaxItemId = 28
        Me.GridBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.FilterComboBox})
        Me.GridBarManager.StatusBar = Me.StatusBar
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Araçlar"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MainSubMenu)})
        Me.MenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MenuBar.OptionsBar.DrawDragBorder = False
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Araçlar"
        '
        'MainSubMenu
        '
        Me.MainSubMenu.Caption = "Müşteri Grupları"
        Me.MainSubMenu.Id = 20
        Me.MainSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SecondarySubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggleItem)})
        Me.MainSubMenu.Name = "bbmuggroup"
        '
        'SecondarySubMenu
        '
        Me.SecondarySubMenu.Caption = "Seçim Değiştir"
        Me.SecondarySubMenu.Id = 23
        Me.SecondarySubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem)})
        Me.SecondarySubMenu.Name = "bbmuggroupcslbybyuz"
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = "Seçimi Kaldır"
        Me.CollapseItem.Id = 24
        Me.CollapseItem.Name = "barbtnmuggroupcslbybyuz"
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = "Tümünü Seç"
        Me.ExpandItem.Id = 25
        Me.ExpandItem.Name = "barbtnmuggroupcbybyuz"
        '
        'MultiSelectToggleItem
        '
        Me.MultiSelectToggleItem.BindableChecked = True
        Me.MultiSelectToggleItem.Caption = "Seçim Yapılabilir"
        Me.MultiSelectToggleItem.Checked = True
        Me.MultiSelectToggleItem.Id = 22
        Me.MultiSelectToggleItem.Name = "bbckmutlisecim"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Durum Çubuğu"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Durum Çubuğu"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = "baradidurum"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Güncelle"
        Me.PrintItem.Id = 6
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "barbtnguncelle"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditItem
        '
        Me.FilterEditItem.Caption = "Yinelenenler"
        Me.FilterEditItem.Edit = Me.FilterComboBox
        Me.FilterEditItem.EditWidth = 170
        Me.FilterEditItem.Id = 17
        Me.FilterEditItem.Name = "barediteditem1"
        '
        'FilterComboBox
        '
        Me.FilterComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.FilterComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterComboBox.Name = "buttonedit5"
        Me.FilterComboBox.ValidateOnEnterKey = True
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Yinelenenler"
        Me.ExportItem.Id = 18
        Me.ExportItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ExportItem.Name = "baryinelenenimg"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Main menu"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetLayoutItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterItem)})
        Me.ToolBar.Text = "Main menu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Güncelle"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "barbtnguncelle"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectItem
        '
        Me.MultiSelectItem.BindableChecked = True
        Me.MultiSelectItem.Caption = "Çoklu Seçim Yap"
        Me.MultiSelectItem.Checked = True
        Me.MultiSelectItem.Id = 21
        Me.MultiSelectItem.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectItem.Name = "bbckmultiselect"
        Me.MultiSelectItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Bul (Sorgulama)"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "aramabar"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowItem
        '
        Me.AutoFilterRowItem.Caption = "Arama Satırı"
        Me.AutoFilterRowItem.Id = 8
        Me.AutoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterRowItem.Name = "gorunumbararamasatir"
        Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFilterEditorItem
        '
        Me.ShowFilterEditorItem.Caption = "Filtre Formu"
        Me.ShowFilterEditorItem.Id = 16
        Me.ShowFilterEditorItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.ShowFilterEditorItem.Name = "barbtnfilterfrm"
        Me.ShowFilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowGroupPanelItem
        '
        Me.ShowGroupPanelItem.Caption = "Grup Kutusu"
        Me.ShowGroupPanelItem.Id = 14
        Me.ShowGroupPanelItem.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.ShowGroupPanelItem.Name = "gorunumbargrupkutusu"
        Me.ShowGroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ResetLayoutItem
        '
        Me.ResetLayoutItem.Caption = "Seçim Değiştir"
        Me.ResetLayoutItem.Id = 12
        Me.ResetLayoutItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ResetLayoutItem.Name = "barbtngridselect"
        Me.ResetLayoutItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = "Genişlik Ayarı"
        Me.AutoWidthItem.Id = 26
        Me.AutoWidthItem.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Name = "bckbestfitcolautowidth"
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterItem
        '
        Me.FooterItem.Caption = "Toplamları Göster"
        Me.FooterItem.Id = 27
        Me.FooterItem.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterItem.Name = "ckbtnfooter"
        Me.FooterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.GridBarManager
        Me.TopDock.Size = New System.Drawing.Size(833, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.GridBarManager
        Me.BottomDock.Size = New System.Drawing.Size(833, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.GridBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 514)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(833, 53)
        Me.RightDock.Manager = Me.GridBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'PanelToggleItem
        '
        Me.PanelToggleItem.Caption = "Başlımı Sırala"
        Me.PanelToggleItem.Id = 1
        Me.PanelToggleItem.Name = "bbt1"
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
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(833, 514)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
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
        'RefreshLinkItem
        '
        Me.RefreshLinkItem.Caption = "Güncelle"
        Me.RefreshLinkItem.Id = 7
        Me.RefreshLinkItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshLinkItem.Name = "barbtnyenile"
        Me.RefreshLinkItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.GridControl
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer.Name = "GridSplitContainer"
        Me.GridSplitContainer.Panel1.Controls.Add(Me.GridControl)
        Me.GridSplitContainer.Size = New System.Drawing.Size(833, 514)
        Me.GridSplitContainer.TabIndex = 9
        '
        'GridForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 593)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "Kullanıcı Kontrolü"
        Me.Text = "Kullanıcı Kontrolü"
        CType(Me.GridBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PanelToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents ResetLayoutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshLinkItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ShowFilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FilterEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents FilterComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondarySubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridSplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
