<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SettingsGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsGridForm))
    Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
    Me.MainMenuBar = New DevExpress.XtraBars.Bar()
    Me.ToolsBar = New DevExpress.XtraBars.Bar()
    Me.ConfirmItem = New DevExpress.XtraBars.BarButtonItem()
    Me.CloseFormItem = New DevExpress.XtraBars.BarButtonItem()
    Me.NextRowItem = New DevExpress.XtraBars.BarButtonItem()
    Me.PreviousRowItem = New DevExpress.XtraBars.BarButtonItem()
    Me.NewFormItem = New DevExpress.XtraBars.BarButtonItem()
    Me.ClearFindItem = New DevExpress.XtraBars.BarButtonItem()
    Me.CommandBar = New DevExpress.XtraBars.Bar()
    Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
    Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
    Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
    Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
    Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
    Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
    Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
    Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
    Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
    Me.ComboRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
    Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.MoveUpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.MoveDownMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
    Me.DataGrid = New DevExpress.XtraGrid.GridControl()
    Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
    CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.GridContextMenu.SuspendLayout()
    CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'MainBarManager
    '
    Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.ToolsBar, Me.CommandBar})
    Me.MainBarManager.DockControls.Add(Me.TopDockControl)
    Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
    Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
    Me.MainBarManager.DockControls.Add(Me.RightDockControl)
    Me.MainBarManager.Form = Me
    Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FindPanelItem, Me.RefreshItem, Me.AutoFilterRowItem, Me.GroupPanelItem, Me.CloseFormItem, Me.ConfirmItem, Me.NewFormItem, Me.ClearFindItem, Me.NextRowItem, Me.PreviousRowItem, Me.ColumnAutoWidthItem})
    Me.MainBarManager.MainMenu = Me.MainMenuBar
    Me.MainBarManager.MaxItemId = 44
    Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboRepository})
    Me.MainBarManager.StatusBar = Me.ToolsBar
    '
    'MainMenuBar
    '
    Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
    Me.MainMenuBar.DockCol = 0
    Me.MainMenuBar.DockRow = 0
    Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
    Me.MainMenuBar.OptionsBar.MultiLine = True
    Me.MainMenuBar.OptionsBar.UseWholeRow = True
    Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
    Me.MainMenuBar.Visible = False
    '
    'ToolsBar
    '
    Me.ToolsBar.BarName = CallerVerifier.GetString2(-1144024158)
    Me.ToolsBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
    Me.ToolsBar.DockCol = 0
    Me.ToolsBar.DockRow = 0
    Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
    Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConfirmItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseFormItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NextRowItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviousRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NewFormItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearFindItem)})
    Me.ToolsBar.OptionsBar.AllowQuickCustomization = False
    Me.ToolsBar.OptionsBar.DrawDragBorder = False
    Me.ToolsBar.OptionsBar.UseWholeRow = True
    Me.ToolsBar.Text = CallerVerifier.GetString2(-1144024158)
    '
    'ConfirmItem
    '
    Me.ConfirmItem.Caption = CallerVerifier.GetString2(-1144011301)
    Me.ConfirmItem.Glyph = ImageResources.GetBitmap1143()
    Me.ConfirmItem.Id = 37
    Me.ConfirmItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.ConfirmItem.ItemAppearance.Normal.Options.UseFont = True
    Me.ConfirmItem.Name = CallerVerifier.GetString2(-1144022548)
    Me.ConfirmItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'CloseFormItem
    '
    Me.CloseFormItem.Caption = CallerVerifier.GetString2(-1144011280)
    Me.CloseFormItem.Glyph = ImageResources.BitmapResource005()
    Me.CloseFormItem.Id = 34
    Me.CloseFormItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.CloseFormItem.ItemAppearance.Normal.Options.UseFont = True
    Me.CloseFormItem.Name = CallerVerifier.GetString2(-1144023365)
    Me.CloseFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'NextRowItem
    '
    Me.NextRowItem.Caption = CallerVerifier.GetString2(-1144265208)
    Me.NextRowItem.Glyph = ImageResources.GetBitmap583()
    Me.NextRowItem.Id = 40
    Me.NextRowItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.NextRowItem.ItemAppearance.Normal.Options.UseFont = True
    Me.NextRowItem.Name = CallerVerifier.GetString2(-1144265191)
    Me.NextRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'PreviousRowItem
    '
    Me.PreviousRowItem.Caption = CallerVerifier.GetString2(-1144264735)
    Me.PreviousRowItem.Glyph = ImageResources.GetBitmap633()
    Me.PreviousRowItem.Id = 42
    Me.PreviousRowItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.PreviousRowItem.ItemAppearance.Normal.Options.UseFont = True
    Me.PreviousRowItem.Name = CallerVerifier.GetString2(-1144264718)
    Me.PreviousRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'NewFormItem
    '
    Me.NewFormItem.Caption = CallerVerifier.GetString2(-1144024516)
    Me.NewFormItem.Glyph = ImageResources.BitmapResource060()
    Me.NewFormItem.Id = 38
    Me.NewFormItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.NewFormItem.ItemAppearance.Normal.Options.UseFont = True
    Me.NewFormItem.Name = CallerVerifier.GetString2(-1144264764)
    Me.NewFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'ClearFindItem
    '
    Me.ClearFindItem.Caption = CallerVerifier.GetString2(-1144191049)
    Me.ClearFindItem.Glyph = ImageResources.GetBitmap1154()
    Me.ClearFindItem.Id = 39
    Me.ClearFindItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.ClearFindItem.ItemAppearance.Normal.Options.UseFont = True
    Me.ClearFindItem.Name = CallerVerifier.GetString2(-1144264788)
    Me.ClearFindItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'CommandBar
    '
    Me.CommandBar.BarName = CallerVerifier.GetString2(-1144292212)
    Me.CommandBar.DockCol = 0
    Me.CommandBar.DockRow = 1
    Me.CommandBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
    Me.CommandBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
    Me.CommandBar.Text = CallerVerifier.GetString2(-1144292212)
    '
    'RefreshItem
    '
    Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
    Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
    Me.RefreshItem.Id = 7
    Me.RefreshItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.RefreshItem.ItemAppearance.Normal.Options.UseFont = True
    Me.RefreshItem.Name = CallerVerifier.GetString2(-1144202443)
    Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'FindPanelItem
    '
    Me.FindPanelItem.AllowRightClickInMenu = False
    Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
    Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
    Me.FindPanelItem.Id = 5
    Me.FindPanelItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.FindPanelItem.ItemAppearance.Normal.Options.UseFont = True
    Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
    Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'AutoFilterRowItem
    '
    Me.AutoFilterRowItem.Caption = CallerVerifier.GetString2(-1144202038)
    Me.AutoFilterRowItem.Glyph = ImageResources.BitmapResource068()
    Me.AutoFilterRowItem.Id = 8
    Me.AutoFilterRowItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.AutoFilterRowItem.ItemAppearance.Normal.Options.UseFont = True
    Me.AutoFilterRowItem.Name = CallerVerifier.GetString2(-1144202017)
    Me.AutoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'GroupPanelItem
    '
    Me.GroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
    Me.GroupPanelItem.Glyph = ImageResources.BitmapResource032()
    Me.GroupPanelItem.Id = 14
    Me.GroupPanelItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.GroupPanelItem.ItemAppearance.Normal.Options.UseFont = True
    Me.GroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
    Me.GroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'ColumnAutoWidthItem
    '
    Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144264821)
    Me.ColumnAutoWidthItem.Checked = True
    Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
    Me.ColumnAutoWidthItem.Id = 43
    Me.ColumnAutoWidthItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.ColumnAutoWidthItem.ItemAppearance.Normal.Options.UseFont = True
    Me.ColumnAutoWidthItem.Name = CallerVerifier.GetString2(-1144217152)
    Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'TopDockControl
    '
    Me.TopDockControl.CausesValidation = False
    Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
    Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
    Me.TopDockControl.Size = New System.Drawing.Size(829, 55)
    '
    'BottomDockControl
    '
    Me.BottomDockControl.CausesValidation = False
    Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.BottomDockControl.Location = New System.Drawing.Point(0, 446)
    Me.BottomDockControl.Size = New System.Drawing.Size(829, 59)
    '
    'LeftDockControl
    '
    Me.LeftDockControl.CausesValidation = False
    Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
    Me.LeftDockControl.Location = New System.Drawing.Point(0, 55)
    Me.LeftDockControl.Size = New System.Drawing.Size(0, 391)
    '
    'RightDockControl
    '
    Me.RightDockControl.CausesValidation = False
    Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
    Me.RightDockControl.Location = New System.Drawing.Point(829, 55)
    Me.RightDockControl.Size = New System.Drawing.Size(0, 391)
    '
    'ComboRepository
    '
    Me.ComboRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
    Me.ComboRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
    Me.ComboRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ComboRepository.Name = CallerVerifier.GetString2(-1144291671)
    Me.ComboRepository.ValidateOnEnterKey = True
    '
    'GridContextMenu
    '
    Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveUpMenuItem, Me.MoveDownMenuItem})
    Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
    Me.GridContextMenu.Size = New System.Drawing.Size(128, 48)
    '
    'MoveUpMenuItem
    '
    Me.MoveUpMenuItem.Image = ImageResources.GetBitmap1123()
    Me.MoveUpMenuItem.Name = CallerVerifier.GetString2(-1144291827)
    Me.MoveUpMenuItem.Size = New System.Drawing.Size(127, 22)
    Me.MoveUpMenuItem.Text = CallerVerifier.GetString2(-1144011301)
    '
    'MoveDownMenuItem
    '
    Me.MoveDownMenuItem.Image = ImageResources.GetBitmap0142()
    Me.MoveDownMenuItem.Name = CallerVerifier.GetString2(-1144291368)
    Me.MoveDownMenuItem.Size = New System.Drawing.Size(127, 22)
    Me.MoveDownMenuItem.Text = CallerVerifier.GetString2(-1144011280)
    '
    'ReloadItem
    '
    Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
    Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
    Me.ReloadItem.Id = 7
    Me.ReloadItem.Name = CallerVerifier.GetString2(-1144024000)
    Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
    '
    'DataGrid
    '
    Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
    Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
    Me.DataGrid.EmbeddedNavigator.Buttons.Append.Visible = False
    Me.DataGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
    Me.DataGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
    Me.DataGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
    Me.DataGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
    Me.DataGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
    Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
    Me.DataGrid.Location = New System.Drawing.Point(0, 55)
    Me.DataGrid.LookAndFeel.SkinName = CallerVerifier.GetString2(-1144291504)
    Me.DataGrid.MainView = Me.MainGridView
    Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
    Me.DataGrid.Size = New System.Drawing.Size(829, 391)
    Me.DataGrid.TabIndex = 10
    Me.DataGrid.UseEmbeddedNavigator = True
    Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
    '
    'MainGridView
    '
    Me.MainGridView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
    Me.MainGridView.Appearance.Row.Options.UseFont = True
    Me.MainGridView.GridControl = Me.DataGrid
    Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
    Me.MainGridView.IndicatorWidth = 45
    Me.MainGridView.Name = CallerVerifier.GetString2(-1144057057)
    Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
    Me.MainGridView.OptionsBehavior.AutoUpdateTotalSummary = False
    Me.MainGridView.OptionsBehavior.Editable = False
    Me.MainGridView.OptionsBehavior.ReadOnly = True
    Me.MainGridView.OptionsCustomization.AllowRowSizing = True
    Me.MainGridView.OptionsFind.AlwaysVisible = True
    Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
    Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
    Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
    Me.MainGridView.OptionsView.RowAutoHeight = True
    Me.MainGridView.OptionsView.ShowAutoFilterRow = True
    Me.MainGridView.OptionsView.ShowFooter = True
    '
    'SettingsGridForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(829, 505)
    Me.Controls.Add(Me.DataGrid)
    Me.Controls.Add(Me.LeftDockControl)
    Me.Controls.Add(Me.RightDockControl)
    Me.Controls.Add(Me.BottomDockControl)
    Me.Controls.Add(Me.TopDockControl)
    Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
    Me.Name = CallerVerifier.GetString2(-1144261496)
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = CallerVerifier.GetString2(-1144258481)
    CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ComboRepository, System.ComponentModel.ISupportInitialize).EndInit()
    Me.GridContextMenu.ResumeLayout(False)
    CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents CommandBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ComboRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MoveUpMenuItem As ToolStripMenuItem
    Friend WithEvents MoveDownMenuItem As ToolStripMenuItem
    Friend WithEvents CloseFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ConfirmItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NewFormItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearFindItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NextRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviousRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
End Class
