#Region "USINGS"
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports System.ComponentModel
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TableBrowserForm
    Inherits XtraForm

    'Form overrides dispose to clean up the component list.
    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
    <DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(TableBrowserForm))
        DetailView = New GridView()
        DataGrid = New GridControl()
        MainGridView = New GridView()
        MainBarManager = New BarManager(components)
        MainMenuBar = New Bar()
        ViewMenuItem = New BarSubItem()
        GroupMenuItem = New BarSubItem()
        CollapseGroupsItem = New BarButtonItem()
        ShowColumnsItem = New BarButtonItem()
        MultiSelectItem = New BarCheckItem()
        StatusBar = New Bar()
        StatusCaptionItem = New BarStaticItem()
        ExpandAllItem = New BarButtonItem()
        CollapseAllItem = New BarButtonItem()
        PrintPreviewItem = New BarButtonItem()
        ComboEditItem = New BarEditItem()
        CategoryComboBox = New RepositoryItemComboBox()
        SearchItem = New BarButtonItem()
        ToolBar = New Bar()
        ReloadItem = New BarButtonItem()
        MultiSelectModeItem = New BarCheckItem()
        FindPanelItem = New BarCheckItem()
        AutoFilterRowItem = New BarCheckItem()
        ShowFilterEditorItem = New BarButtonItem()
        GroupPanelItem = New BarCheckItem()
        ToggleGridOptionItem = New BarButtonItem()
        AutoWidthItem = New BarCheckItem()
        FooterItem = New BarCheckItem()
        TopDock = New BarDockControl()
        BottomDock = New BarDockControl()
        LeftDock = New BarDockControl()
        RightDock = New BarDockControl()
        OptionCheckItem = New BarCheckItem()
        ExtraItem = New BarButtonItem()
        CType(DetailView, ISupportInitialize).BeginInit()
        CType(DataGrid, ISupportInitialize).BeginInit()
        CType(MainGridView, ISupportInitialize).BeginInit()
        CType(MainBarManager, ISupportInitialize).BeginInit()
        CType(CategoryComboBox, ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' DetailView
        ' 
        DetailView.GridControl = DataGrid
        DetailView.Name = "DetailView"
        ' 
        ' DataGrid
        ' 
        DataGrid.Dock = DockStyle.Fill
        DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        DataGrid.Location = New Point(0, 61)
        DataGrid.LookAndFeel.SkinName = "Sharp"
        DataGrid.MainView = MainGridView
        DataGrid.Name = "DataGrid"
        DataGrid.Size = New Size(833, 505)
        DataGrid.TabIndex = 4
        DataGrid.UseEmbeddedNavigator = True
        DataGrid.ViewCollection.AddRange(New BaseView() {MainGridView, DetailView})
        ' 
        ' MainGridView
        ' 
        MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        MainGridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        MainGridView.ColumnPanelRowHeight = 40
        MainGridView.GridControl = DataGrid
        MainGridView.HorzScrollVisibility = ScrollVisibility.Always
        MainGridView.IndicatorWidth = 45
        MainGridView.Name = "MainGridView"
        MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        MainGridView.OptionsBehavior.Editable = False
        MainGridView.OptionsBehavior.ReadOnly = True
        MainGridView.OptionsCustomization.AllowRowSizing = True
        MainGridView.OptionsFind.AlwaysVisible = True
        MainGridView.OptionsPrint.PrintDetails = True
        MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        MainGridView.OptionsSelection.MultiSelect = True
        MainGridView.OptionsView.ColumnAutoWidth = False
        MainGridView.OptionsView.EnableAppearanceEvenRow = True
        MainGridView.OptionsView.EnableAppearanceOddRow = True
        MainGridView.OptionsView.RowAutoHeight = True
        MainGridView.OptionsView.ShowAutoFilterRow = True
        MainGridView.OptionsView.ShowChildrenInGroupPanel = True
        ' 
        ' MainBarManager
        ' 
        MainBarManager.Bars.AddRange(New Bar() {MainMenuBar, StatusBar, ToolBar})
        MainBarManager.DockControls.Add(TopDock)
        MainBarManager.DockControls.Add(BottomDock)
        MainBarManager.DockControls.Add(LeftDock)
        MainBarManager.DockControls.Add(RightDock)
        MainBarManager.Form = Me
        MainBarManager.Items.AddRange(New BarItem() {OptionCheckItem, FindPanelItem, PrintPreviewItem, ReloadItem, AutoFilterRowItem, StatusCaptionItem, ToggleGridOptionItem, GroupPanelItem, ShowFilterEditorItem, ComboEditItem, SearchItem, ViewMenuItem, MultiSelectModeItem, MultiSelectItem, GroupMenuItem, CollapseGroupsItem, ShowColumnsItem, AutoWidthItem, FooterItem, ExpandAllItem, CollapseAllItem})
        MainBarManager.MainMenu = MainMenuBar
        MainBarManager.MaxItemId = 30
        MainBarManager.RepositoryItems.AddRange(New RepositoryItem() {CategoryComboBox})
        MainBarManager.StatusBar = StatusBar
        ' 
        ' MainMenuBar
        ' 
        MainMenuBar.BarName = "Main menu"
        MainMenuBar.DockCol = 0
        MainMenuBar.DockRow = 0
        MainMenuBar.DockStyle = BarDockStyle.Top
        MainMenuBar.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(ViewMenuItem)})
        MainMenuBar.OptionsBar.AllowQuickCustomization = False
        MainMenuBar.OptionsBar.DrawDragBorder = False
        MainMenuBar.OptionsBar.MultiLine = True
        MainMenuBar.OptionsBar.UseWholeRow = True
        MainMenuBar.Text = "Main menu"
        ' 
        ' ViewMenuItem
        ' 
        ViewMenuItem.Caption = "Görünüm"
        ViewMenuItem.Id = 20
        ViewMenuItem.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(GroupMenuItem), New LinkPersistInfo(MultiSelectItem)})
        ViewMenuItem.Name = "ViewMenuItem"
        ' 
        ' GroupMenuItem
        ' 
        GroupMenuItem.Caption = "Görsel Ayarlar"
        GroupMenuItem.Id = 23
        GroupMenuItem.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(CollapseGroupsItem), New LinkPersistInfo(ShowColumnsItem)})
        GroupMenuItem.Name = "GroupMenuItem"
        ' 
        ' CollapseGroupsItem
        ' 
        CollapseGroupsItem.Caption = "Arkaplan Ayarı"
        CollapseGroupsItem.Id = 24
        CollapseGroupsItem.Name = "CollapseGroupsItem"
        ' 
        ' ShowColumnsItem
        ' 
        ShowColumnsItem.Caption = "Grid Ayarı"
        ShowColumnsItem.Id = 25
        ShowColumnsItem.Name = "ShowColumnsItem"
        ' 
        ' MultiSelectItem
        ' 
        MultiSelectItem.Caption = "Çok Seçimli Seçim"
        MultiSelectItem.Checked = True
        MultiSelectItem.Id = 22
        MultiSelectItem.Name = "MultiSelectItem"
        ' 
        ' StatusBar
        ' 
        StatusBar.BarName = "Status bar"
        StatusBar.CanDockStyle = BarCanDockStyle.Bottom
        StatusBar.DockCol = 0
        StatusBar.DockRow = 0
        StatusBar.DockStyle = BarDockStyle.Bottom
        StatusBar.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(StatusCaptionItem), New LinkPersistInfo(ExpandAllItem), New LinkPersistInfo(CollapseAllItem), New LinkPersistInfo(PrintPreviewItem, True), New LinkPersistInfo(ComboEditItem, True), New LinkPersistInfo(SearchItem)})
        StatusBar.OptionsBar.AllowQuickCustomization = False
        StatusBar.OptionsBar.DrawDragBorder = False
        StatusBar.OptionsBar.UseWholeRow = True
        StatusBar.Text = "Status bar"
        ' 
        ' StatusCaptionItem
        ' 
        StatusCaptionItem.Alignment = BarItemLinkAlignment.Left
        StatusCaptionItem.Glyph = ImageResources.GetBitmap49()
        StatusCaptionItem.Id = 9
        StatusCaptionItem.Name = "StatusCaptionItem"
        StatusCaptionItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        StatusCaptionItem.TextAlignment = StringAlignment.Near
        ' 
        ' ExpandAllItem
        ' 
        ExpandAllItem.Caption = "Genişlet"
        ExpandAllItem.Glyph = ImageResources.GetBitmap673()
        ExpandAllItem.Id = 28
        ExpandAllItem.Name = "ExpandAllItem"
        ExpandAllItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' CollapseAllItem
        ' 
        CollapseAllItem.Caption = "Tümünü Daralt"
        CollapseAllItem.Glyph = ImageResources.GetBitmap422()
        CollapseAllItem.Id = 29
        CollapseAllItem.Name = "CollapseAllItem"
        CollapseAllItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' PrintPreviewItem
        ' 
        PrintPreviewItem.Caption = "Yazdır"
        PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        PrintPreviewItem.Id = 6
        PrintPreviewItem.Name = "PrintPreviewItem"
        PrintPreviewItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' ComboEditItem
        ' 
        ComboEditItem.Caption = "Tarih Aralığı"
        ComboEditItem.Edit = CategoryComboBox
        ComboEditItem.Id = 17
        ComboEditItem.Name = "ComboEditItem"
        ComboEditItem.Width = 170
        ' 
        ' CategoryComboBox
        ' 
        CategoryComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.True
        CategoryComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        CategoryComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        CategoryComboBox.Name = "CategoryComboBox"
        CategoryComboBox.ValidateOnEnterKey = True
        ' 
        ' SearchItem
        ' 
        SearchItem.Caption = "Ara"
        SearchItem.Glyph = ImageResources.BitmapResource038()
        SearchItem.Id = 18
        SearchItem.Name = "SearchItem"
        SearchItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' ToolBar
        ' 
        ToolBar.BarName = "Tools"
        ToolBar.DockCol = 0
        ToolBar.DockRow = 1
        ToolBar.DockStyle = BarDockStyle.Top
        ToolBar.LinksPersistInfo.AddRange(New LinkPersistInfo() {New LinkPersistInfo(ReloadItem), New LinkPersistInfo(MultiSelectModeItem, True), New LinkPersistInfo(FindPanelItem, True), New LinkPersistInfo(AutoFilterRowItem), New LinkPersistInfo(ShowFilterEditorItem), New LinkPersistInfo(GroupPanelItem), New LinkPersistInfo(ToggleGridOptionItem, True), New LinkPersistInfo(AutoWidthItem), New LinkPersistInfo(FooterItem)})
        ToolBar.Text = "Tools"
        ' 
        ' ReloadItem
        ' 
        ReloadItem.Caption = "Excelde Aç"
        ReloadItem.Glyph = ImageResources.GetBitmap083()
        ReloadItem.Id = 7
        ReloadItem.Name = "ReloadItem"
        ReloadItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' MultiSelectModeItem
        ' 
        MultiSelectModeItem.Caption = TranslationModule.Translate("Hücre Seçimi")
        MultiSelectModeItem.Checked = True
        MultiSelectModeItem.Glyph = ImageResources.GetBitmap021()
        MultiSelectModeItem.Id = 21
        MultiSelectModeItem.Name = "MultiSelectModeItem"
        MultiSelectModeItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' FindPanelItem
        ' 
        FindPanelItem.AllowRightClickInMenu = False
        FindPanelItem.Caption = "Arama Paneli"
        FindPanelItem.Glyph = ImageResources.BitmapResource058()
        FindPanelItem.Id = 5
        FindPanelItem.Name = "FindPanelItem"
        FindPanelItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' AutoFilterRowItem
        ' 
        AutoFilterRowItem.Caption = "Filtre Satırı Göster"
        AutoFilterRowItem.Glyph = ImageResources.BitmapResource068()
        AutoFilterRowItem.Id = 8
        AutoFilterRowItem.Name = "AutoFilterRowItem"
        AutoFilterRowItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' ShowFilterEditorItem
        ' 
        ShowFilterEditorItem.Caption = "Sütun Seç"
        ShowFilterEditorItem.Glyph = ImageResources.BitmapResource074()
        ShowFilterEditorItem.Id = 16
        ShowFilterEditorItem.Name = "ShowFilterEditorItem"
        ShowFilterEditorItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' GroupPanelItem
        ' 
        GroupPanelItem.Caption = "Gruplara Ayır"
        GroupPanelItem.Glyph = ImageResources.BitmapResource032()
        GroupPanelItem.Id = 14
        GroupPanelItem.Name = "GroupPanelItem"
        GroupPanelItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' ToggleGridOptionItem
        ' 
        ToggleGridOptionItem.Caption = "Görsel Ayarlar"
        ToggleGridOptionItem.Glyph = ImageResources.GetBitmap0682()
        ToggleGridOptionItem.Id = 12
        ToggleGridOptionItem.Name = "ToggleGridOptionItem"
        ToggleGridOptionItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' AutoWidthItem
        ' 
        AutoWidthItem.Caption = "Otomatik Boyut"
        AutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        AutoWidthItem.Id = 26
        AutoWidthItem.Name = "AutoWidthItem"
        AutoWidthItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' FooterItem
        ' 
        FooterItem.Caption = "Toplam"
        FooterItem.Glyph = ImageResources.GetBitmap0062()
        FooterItem.Id = 27
        FooterItem.Name = "FooterItem"
        FooterItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' TopDock
        ' 
        TopDock.CausesValidation = False
        TopDock.Dock = DockStyle.Top
        TopDock.Location = New Point(0, 0)
        TopDock.Size = New Size(833, 61)
        ' 
        ' BottomDock
        ' 
        BottomDock.CausesValidation = False
        BottomDock.Dock = DockStyle.Bottom
        BottomDock.Location = New Point(0, 566)
        BottomDock.Size = New Size(833, 27)
        ' 
        ' LeftDock
        ' 
        LeftDock.CausesValidation = False
        LeftDock.Dock = DockStyle.Left
        LeftDock.Location = New Point(0, 61)
        LeftDock.Size = New Size(0, 505)
        ' 
        ' RightDock
        ' 
        RightDock.CausesValidation = False
        RightDock.Dock = DockStyle.Right
        RightDock.Location = New Point(833, 61)
        RightDock.Size = New Size(0, 505)
        ' 
        ' OptionCheckItem
        ' 
        OptionCheckItem.Caption = "Büyük Simgeler"
        OptionCheckItem.Id = 1
        OptionCheckItem.Name = "OptionCheckItem"
        ' 
        ' ExtraItem
        ' 
        ExtraItem.Caption = "Excelde Aç"
        ExtraItem.Glyph = ImageResources.GetBitmap083()
        ExtraItem.Id = 7
        ExtraItem.Name = "ExtraItem"
        ExtraItem.PaintStyle = BarItemPaintStyle.CaptionGlyph
        ' 
        ' MiniObvitoUrunleriFrm
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(833, 593)
        Controls.Add(DataGrid)
        Controls.Add(LeftDock)
        Controls.Add(RightDock)
        Controls.Add(BottomDock)
        Controls.Add(TopDock)
        Icon = CType(resources.GetObject("$Icon"), Icon)
        Name = "MiniObvitoUrunleriFrm"
        Text = "MiniObvitoUrunleriFrm"
        CType(DetailView, ISupportInitialize).EndInit()
        CType(DataGrid, ISupportInitialize).EndInit()
        CType(MainGridView, ISupportInitialize).EndInit()
        CType(MainBarManager, ISupportInitialize).EndInit()
        CType(CategoryComboBox, ISupportInitialize).EndInit()
        ResumeLayout(False)
    End Sub

    Friend WithEvents MainBarManager As BarManager
    Friend WithEvents MainMenuBar As Bar
    Friend WithEvents PrintPreviewItem As BarButtonItem
    Friend WithEvents ReloadItem As BarButtonItem
    Friend WithEvents FindPanelItem As BarCheckItem
    Friend WithEvents AutoFilterRowItem As BarCheckItem
    Friend WithEvents StatusCaptionItem As BarStaticItem
    Friend WithEvents StatusBar As Bar
    Friend WithEvents TopDock As BarDockControl
    Friend WithEvents BottomDock As BarDockControl
    Friend WithEvents LeftDock As BarDockControl
    Friend WithEvents RightDock As BarDockControl
    Friend WithEvents OptionCheckItem As BarCheckItem
    Friend WithEvents ToolBar As Bar
    Friend WithEvents ToggleGridOptionItem As BarButtonItem
    Friend WithEvents DataGrid As GridControl
    Friend WithEvents MainGridView As GridView
    Friend WithEvents ExtraItem As BarButtonItem
    Friend WithEvents GroupPanelItem As BarCheckItem
    Friend WithEvents ShowFilterEditorItem As BarButtonItem
    Friend WithEvents ComboEditItem As BarEditItem
    Friend WithEvents CategoryComboBox As RepositoryItemComboBox
    Friend WithEvents SearchItem As BarButtonItem
    Friend WithEvents ViewMenuItem As BarSubItem
    Friend WithEvents MultiSelectModeItem As BarCheckItem
    Friend WithEvents GroupMenuItem As BarSubItem
    Friend WithEvents CollapseGroupsItem As BarButtonItem
    Friend WithEvents ShowColumnsItem As BarButtonItem
    Friend WithEvents MultiSelectItem As BarCheckItem
    Friend WithEvents AutoWidthItem As BarCheckItem
    Friend WithEvents FooterItem As BarCheckItem
    Friend WithEvents DetailView As GridView
    Friend WithEvents ExpandAllItem As BarButtonItem
    Friend WithEvents CollapseAllItem As BarButtonItem
End Class
