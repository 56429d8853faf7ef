<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PickerForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PickerForm))
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NextRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.PreviousRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.KeyboardItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearFindItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.GroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolbarManager
        '
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.ToolBar})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.Form = Me
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FindPanelItem, Me.ReloadItem, Me.AutoFilterRowItem, Me.GroupPanelItem, Me.CloseItem, Me.OpenItem, Me.KeyboardItem, Me.ClearFindItem, Me.NextRowItem, Me.PreviousRowItem, Me.AutoWidthItem})
        Me.ToolbarManager.MainMenu = Me.MainBar
        Me.ToolbarManager.MaxItemId = 44
        Me.ToolbarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor})
        Me.ToolbarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.Visible = False
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NextRowItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviousRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.KeyboardItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearFindItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'OpenItem
        '
        Me.OpenItem.Caption = CallerVerifier.GetString2(-1144011301)
        Me.OpenItem.Glyph = ImageResources.GetBitmap1143()
        Me.OpenItem.Id = 37
        Me.OpenItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpenItem.ItemAppearance.Normal.Options.UseFont = True
        Me.OpenItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = CallerVerifier.GetString2(-1144011280)
        Me.CloseItem.Glyph = ImageResources.BitmapResource005()
        Me.CloseItem.Id = 34
        Me.CloseItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CloseItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'KeyboardItem
        '
        Me.KeyboardItem.Caption = CallerVerifier.GetString2(-1144024516)
        Me.KeyboardItem.Glyph = ImageResources.BitmapResource060()
        Me.KeyboardItem.Id = 38
        Me.KeyboardItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.KeyboardItem.ItemAppearance.Normal.Options.UseFont = True
        Me.KeyboardItem.Name = CallerVerifier.GetString2(-1144264764)
        Me.KeyboardItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'ToolBar
        '
        Me.ToolBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoWidthItem)})
        Me.ToolBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReloadItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        'AutoWidthItem
        '
        Me.AutoWidthItem.Caption = CallerVerifier.GetString2(-1144264821)
        Me.AutoWidthItem.Checked = True
        Me.AutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.AutoWidthItem.Id = 43
        Me.AutoWidthItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AutoWidthItem.ItemAppearance.Normal.Options.UseFont = True
        Me.AutoWidthItem.Name = CallerVerifier.GetString2(-1144217152)
        Me.AutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(829, 55)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 446)
        Me.BottomDock.Size = New System.Drawing.Size(829, 59)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 55)
        Me.LeftDock.Size = New System.Drawing.Size(0, 391)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(829, 55)
        Me.RightDock.Size = New System.Drawing.Size(0, 391)
        '
        'ComboBoxEditor
        '
        Me.ComboBoxEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditor.Name = CallerVerifier.GetString2(-1144291671)
        Me.ComboBoxEditor.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenMenuItem, Me.CloseMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(128, 48)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Image = ImageResources.GetBitmap1123()
        Me.OpenMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.OpenMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.OpenMenuItem.Text = CallerVerifier.GetString2(-1144011301)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.CloseMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144011280)
        '
        'ContextMenuItem
        '
        Me.ContextMenuItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ContextMenuItem.Glyph = ImageResources.GetBitmap083()
        Me.ContextMenuItem.Id = 7
        Me.ContextMenuItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.ContextMenuItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.DataGrid.MainView = Me.MainView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(829, 391)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'MainView
        '
        Me.MainView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainView.Appearance.Row.Options.UseFont = True
        Me.MainView.GridControl = Me.DataGrid
        Me.MainView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainView.IndicatorWidth = 45
        Me.MainView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.MainView.OptionsBehavior.Editable = False
        Me.MainView.OptionsBehavior.ReadOnly = True
        Me.MainView.OptionsCustomization.AllowRowSizing = True
        Me.MainView.OptionsFind.AlwaysVisible = True
        Me.MainView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowAutoFilterRow = True
        Me.MainView.OptionsView.ShowFooter = True
        '
        'PickerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 505)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1144261128)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = CallerVerifier.GetString2(-1144258481)
        CType(Me.ToolbarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ToolbarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents ContextMenuItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents KeyboardItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearFindItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NextRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviousRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoWidthItem As DevExpress.XtraBars.BarCheckItem
End Class
