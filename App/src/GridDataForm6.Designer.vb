<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridDataForm6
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
        Me.Manager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.OptionsSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.ReloadButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.GroupsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SettingsCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Manager
        '
        Me.Manager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ToolBar})
        Me.Manager.DockControls.Add(Me.TopDock)
        Me.Manager.DockControls.Add(Me.BottomDock)
        Me.Manager.DockControls.Add(Me.LeftDock)
        Me.Manager.DockControls.Add(Me.RightDock)
        Me.Manager.Form = Me
        Me.Manager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SettingsCheck, Me.FindPanelCheck, Me.PrintPreviewButton, Me.ReloadButton, Me.AutoFilterRowCheck, Me.StatusItem, Me.GroupsButton, Me.GroupPanelCheck, Me.FilterEditorButton, Me.ComboEditItem, Me.ExportButton, Me.ViewSubMenu, Me.MultiSelectModeCheck, Me.MultiSelectCheck, Me.OptionsSubMenu, Me.CollapseButton, Me.ExpandButton, Me.AutoWidthCheck, Me.FooterCheck})
        Me.Manager.MainMenu = Me.MainMenuBar
        Me.Manager.MaxItemId = 28
        Me.Manager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
        Me.Manager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "主功能表"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubMenu)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "主功能表"
        '
        'ViewSubMenu
        '
        Me.ViewSubMenu.Caption = "系統(&F)"
        Me.ViewSubMenu.Id = 20
        Me.ViewSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OptionsSubMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectCheck)})
        Me.ViewSubMenu.Name = "BarSubItem3"
        '
        'OptionsSubMenu
        '
        Me.OptionsSubMenu.Caption = "檔案"
        Me.OptionsSubMenu.Id = 23
        Me.OptionsSubMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandButton)})
        Me.OptionsSubMenu.Name = "BarSubItem2"
        '
        'CollapseButton
        '
        Me.CollapseButton.Caption = "新增(&G)"
        Me.CollapseButton.Id = 24
        Me.CollapseButton.Name = "BiTb_DataAdd"
        '
        'ExpandButton
        '
        Me.ExpandButton.Caption = "編輯(&E)"
        Me.ExpandButton.Id = 25
        Me.ExpandButton.Name = "BiTb_DataUpdate"
        '
        'MultiSelectCheck
        '
        Me.MultiSelectCheck.Caption = "模糊查詢"
        Me.MultiSelectCheck.Checked = True
        Me.MultiSelectCheck.Id = 22
        Me.MultiSelectCheck.Name = "BtTb_Search"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "狀態列"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "狀態列"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusItem.Id = 9
        Me.StatusItem.Name = "BiX_UserInfo"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Caption = "刪除(&D)"
        Me.PrintPreviewButton.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewButton.Id = 6
        Me.PrintPreviewButton.Name = "BiTb_DataDel"
        Me.PrintPreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboEditItem
        '
        Me.ComboEditItem.Caption = "廠別選擇"
        Me.ComboEditItem.Edit = Me.ComboRepository
        Me.ComboEditItem.Id = 17
        Me.ComboEditItem.Name = "BieFactorySelect"
        Me.ComboEditItem.Width = 170
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = "BiecbIsMainType"
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'ExportButton
        '
        Me.ExportButton.Caption = "離開返回"
        Me.ExportButton.Glyph = ImageResources.BitmapResource038()
        Me.ExportButton.Id = 18
        Me.ExportButton.Name = "BiTb_Exit"
        Me.ExportButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "工具列"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadButton), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeCheck, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelCheck, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorButton), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupsButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterCheck)})
        Me.ToolBar.Text = "工具列"
        '
        'ReloadButton
        '
        Me.ReloadButton.Caption = "匯  出"
        Me.ReloadButton.Glyph = ImageResources.GetBitmap083()
        Me.ReloadButton.Id = 7
        Me.ReloadButton.Name = "sbPrintGrid"
        Me.ReloadButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeCheck
        '
        Me.MultiSelectModeCheck.Caption = TranslationModule.Translate("過濾器開啟")
        Me.MultiSelectModeCheck.Checked = True
        Me.MultiSelectModeCheck.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectModeCheck.Id = 21
        Me.MultiSelectModeCheck.Name = "BiTb_Filter"
        Me.MultiSelectModeCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelCheck
        '
        Me.FindPanelCheck.AllowRightClickInMenu = False
        Me.FindPanelCheck.Caption = "查詢面板"
        Me.FindPanelCheck.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelCheck.Id = 5
        Me.FindPanelCheck.Name = "FindPanelCheck"
        Me.FindPanelCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterRowCheck
        '
        Me.AutoFilterRowCheck.Caption = "過濾列"
        Me.AutoFilterRowCheck.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterRowCheck.Id = 8
        Me.AutoFilterRowCheck.Name = "AutoFilterRowCheck"
        Me.AutoFilterRowCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorButton
        '
        Me.FilterEditorButton.Caption = "過濾編輯"
        Me.FilterEditorButton.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorButton.Id = 16
        Me.FilterEditorButton.Name = "FilterEditorButton"
        Me.FilterEditorButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelCheck
        '
        Me.GroupPanelCheck.Caption = "風格"
        Me.GroupPanelCheck.Glyph = ImageResources.BitmapResource032()
        Me.GroupPanelCheck.Id = 14
        Me.GroupPanelCheck.Name = "BtTb_Color"
        Me.GroupPanelCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupsButton
        '
        Me.GroupsButton.Caption = "檔案"
        Me.GroupsButton.Glyph = ImageResources.GetBitmap0682()
        Me.GroupsButton.Id = 12
        Me.GroupsButton.Name = "BtnTb_FormSet"
        Me.GroupsButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthCheck
        '
        Me.AutoWidthCheck.Caption = "新增"
        Me.AutoWidthCheck.Glyph = ImageResources.GetBitmap0702()
        Me.AutoWidthCheck.Id = 26
        Me.AutoWidthCheck.Name = "BarButtonItem1"
        Me.AutoWidthCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterCheck
        '
        Me.FooterCheck.Caption = "設定系統"
        Me.FooterCheck.Glyph = ImageResources.GetBitmap0062()
        Me.FooterCheck.Id = 27
        Me.FooterCheck.Name = "BarButtonItem2"
        Me.FooterCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(791, 61)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 566)
        Me.BottomDock.Size = New System.Drawing.Size(791, 27)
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
        Me.RightDock.Location = New System.Drawing.Point(791, 61)
        Me.RightDock.Size = New System.Drawing.Size(0, 505)
        '
        'SettingsCheck
        '
        Me.SettingsCheck.Caption = "模糊查詢"
        Me.SettingsCheck.Id = 1
        Me.SettingsCheck.Name = "BarCheckItem1"
        '
        'DataGrid
        '
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 61)
        Me.DataGrid.LookAndFeel.SkinName = "Office 2016 Colorful"
        Me.DataGrid.MainView = Me.MainView
        Me.DataGrid.Name = "GridControl1"
        Me.DataGrid.Size = New System.Drawing.Size(791, 505)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.ColumnPanelRowHeight = 40
        Me.MainView.GridControl = Me.DataGrid
        Me.MainView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainView.IndicatorWidth = 45
        Me.MainView.Name = "AdvBandedGridView1"
        Me.MainView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainView.OptionsBehavior.Editable = False
        Me.MainView.OptionsBehavior.ReadOnly = True
        Me.MainView.OptionsCustomization.AllowRowSizing = True
        Me.MainView.OptionsFind.AlwaysVisible = True
        Me.MainView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.ColumnAutoWidth = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = "匯  出"
        Me.RefreshButton.Glyph = ImageResources.GetBitmap083()
        Me.RefreshButton.Id = 7
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridDataForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(791, 593)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "GridDataForm6"
        Me.Text = "GridDataForm6"
        CType(Me.Manager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Manager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SettingsCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents GroupsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents OptionsSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterCheck As DevExpress.XtraBars.BarCheckItem
End Class
