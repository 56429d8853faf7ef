<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm36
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
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ToolsMenu = New DevExpress.XtraBars.BarSubItem()
        Me.HideColumnsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowColumnsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusStatic = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ComboBoxItem = New DevExpress.XtraBars.BarEditItem()
        Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.ReloadButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterRowCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupPanelCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.ToggleButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoWidthCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToggleCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.SuspendLayout()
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
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleCheck, Me.FindPanelCheck, Me.PrintButton, Me.ReloadButton, Me.FilterRowCheck, Me.StatusStatic, Me.ToggleButton, Me.GroupPanelCheck, Me.FilterEditorButton, Me.ComboBoxItem, Me.ExportButton, Me.ViewMenu, Me.MultiSelectModeCheck, Me.MultiSelectCheck, Me.ToolsMenu, Me.HideColumnsButton, Me.ShowColumnsButton, Me.AutoWidthCheck, Me.FooterCheck})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 28
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Menu Utama"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Menu Utama"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Excel"
        Me.ViewMenu.Id = 20
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolsMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectCheck)})
        Me.ViewMenu.Name = "BarSubItem1"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ToolsMenu.Id = 23
        Me.ToolsMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HideColumnsButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowColumnsButton)})
        Me.ToolsMenu.Name = "BarSubItem2"
        '
        'HideColumnsButton
        '
        Me.HideColumnsButton.Caption = "Open Excel"
        Me.HideColumnsButton.Id = 24
        Me.HideColumnsButton.Name = "BarSubItem6"
        '
        'ShowColumnsButton
        '
        Me.ShowColumnsButton.Caption = "Print"
        Me.ShowColumnsButton.Id = 25
        Me.ShowColumnsButton.Name = "BarSubItem13"
        '
        'MultiSelectCheck
        '
        Me.MultiSelectCheck.BindableChecked = True
        Me.MultiSelectCheck.Caption = "Aktif Baris"
        Me.MultiSelectCheck.Checked = True
        Me.MultiSelectCheck.Id = 22
        Me.MultiSelectCheck.Name = "CheckButtonAktifBaris"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status Bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStatic), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ComboBoxItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status Bar"
        '
        'StatusStatic
        '
        Me.StatusStatic.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusStatic.Id = 9
        Me.StatusStatic.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusStatic.Name = "BarStaticItem1"
        Me.StatusStatic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintButton
        '
        Me.PrintButton.Caption = "Refresh"
        Me.PrintButton.Id = 6
        Me.PrintButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Name = "BarSubItem7"
        Me.PrintButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ComboBoxItem
        '
        Me.ComboBoxItem.Caption = CallerVerifier.GetString2(-1144319879)
        Me.ComboBoxItem.Edit = Me.ComboRepository
        Me.ComboBoxItem.EditWidth = 170
        Me.ComboBoxItem.Id = 17
        Me.ComboBoxItem.Name = "BarEditItem1"
        '
        'ComboRepository
        '
        Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboRepository.Name = "RepositoryItemComboBox1"
        Me.ComboRepository.ValidateOnEnterKey = True
        '
        'ExportButton
        '
        Me.ExportButton.Caption = "Filter Editor"
        Me.ExportButton.Id = 18
        Me.ExportButton.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ExportButton.Name = "BarSubItem15"
        Me.ExportButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "Custom 2"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 1
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadButton), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeCheck, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelCheck, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterRowCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorButton), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleButton, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterCheck)})
        Me.SecondaryBar.Text = "Custom 2"
        '
        'ReloadButton
        '
        Me.ReloadButton.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadButton.Id = 7
        Me.ReloadButton.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.ReloadButton.Name = "BarSubItem11"
        Me.ReloadButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeCheck
        '
        Me.MultiSelectModeCheck.BindableChecked = True
        Me.MultiSelectModeCheck.Caption = "Freeze Column"
        Me.MultiSelectModeCheck.Checked = True
        Me.MultiSelectModeCheck.Id = 21
        Me.MultiSelectModeCheck.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.MultiSelectModeCheck.Name = "BarSubItem10"
        Me.MultiSelectModeCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelCheck
        '
        Me.FindPanelCheck.AllowRightClickInMenu = False
        Me.FindPanelCheck.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelCheck.Id = 5
        Me.FindPanelCheck.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelCheck.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterRowCheck
        '
        Me.FilterRowCheck.Caption = "Group By"
        Me.FilterRowCheck.Id = 8
        Me.FilterRowCheck.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.FilterRowCheck.Name = "BarSubItem8"
        Me.FilterRowCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorButton
        '
        Me.FilterEditorButton.Caption = "Txt"
        Me.FilterEditorButton.Id = 16
        Me.FilterEditorButton.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.FilterEditorButton.Name = "BarSubItem5"
        Me.FilterEditorButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupPanelCheck
        '
        Me.GroupPanelCheck.Caption = "On Filter"
        Me.GroupPanelCheck.Id = 14
        Me.GroupPanelCheck.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.GroupPanelCheck.Name = "BarSubItem12"
        Me.GroupPanelCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToggleButton
        '
        Me.ToggleButton.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ToggleButton.Id = 12
        Me.ToggleButton.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ToggleButton.Name = "BarSubItem14"
        Me.ToggleButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoWidthCheck
        '
        Me.AutoWidthCheck.Caption = "Auto Width"
        Me.AutoWidthCheck.Id = 26
        Me.AutoWidthCheck.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.AutoWidthCheck.Name = "BarSubItem3"
        Me.AutoWidthCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterCheck
        '
        Me.FooterCheck.Caption = "Footer"
        Me.FooterCheck.Id = 27
        Me.FooterCheck.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.FooterCheck.Name = "BarButtonItem4"
        Me.FooterCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(962, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 567)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(962, 26)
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
        Me.RightDock.Location = New System.Drawing.Point(962, 53)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 514)
        '
        'ToggleCheck
        '
        Me.ToggleCheck.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ToggleCheck.Id = 1
        Me.ToggleCheck.Name = "BarSubItem9"
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridControl.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 0)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(962, 514)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 40
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = "GridView1"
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
        'RefreshButton
        '
        Me.RefreshButton.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshButton.Id = 7
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshButton.Name = "BarButtonItem1"
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Grid = Me.GridControl
        Me.SplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer.Name = "GridSplitContainer1"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.GridControl)
        Me.SplitContainer.Size = New System.Drawing.Size(962, 514)
        Me.SplitContainer.TabIndex = 9
        '
        'DataGridForm36
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(962, 593)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "DataGridForm36"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DataGridForm36"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterRowCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusStatic As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToggleCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents ToggleButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ComboBoxItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents HideColumnsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowColumnsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoWidthCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FooterCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SplitContainer As DevExpress.XtraGrid.GridSplitContainer
End Class
