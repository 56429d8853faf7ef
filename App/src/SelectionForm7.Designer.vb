<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectionForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ViewSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.CopySubItem = New DevExpress.XtraBars.BarSubItem()
        Me.ClearSelectionItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MultiSelectModeItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FilterEditorItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowGroupPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AlternatingRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ColumnAutoWidthItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FooterBar = New DevExpress.XtraBars.Bar()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AppendItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CommandBar = New DevExpress.XtraBars.Bar()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckSelectedItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PinItem = New DevExpress.XtraBars.BarCheckItem()
        Me.MultiSelectModeCombo = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ApplyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AppendMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MultiSelectModeCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.ToolsBar, Me.FooterBar, Me.CommandBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PinItem, Me.FindPanelItem, Me.ExportItem, Me.AutoFilterItem, Me.AlternatingRowsItem, Me.ShowGroupPanelItem, Me.FilterEditorItem, Me.ViewSubItem, Me.MultiSelectModeItem, Me.MultiSelectToggleItem, Me.CopySubItem, Me.ClearSelectionItem, Me.SelectRowsItem, Me.ColumnAutoWidthItem, Me.ApplyItem, Me.CloseItem, Me.InfoItem, Me.RowCountItem, Me.AppendItem, Me.CheckAllItem, Me.UncheckAllItem, Me.CheckSelectedItem, Me.UncheckSelectedItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 37
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.MultiSelectModeCombo})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewSubItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ViewSubItem
        '
        Me.ViewSubItem.Caption = CallerVerifier.GetString2(-1144000099)
        Me.ViewSubItem.Id = 20
        Me.ViewSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CopySubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectToggleItem)})
        Me.ViewSubItem.Name = CallerVerifier.GetString2(-1144292434)
        '
        'CopySubItem
        '
        Me.CopySubItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.CopySubItem.Id = 23
        Me.CopySubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ClearSelectionItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SelectRowsItem)})
        Me.CopySubItem.Name = CallerVerifier.GetString2(-1144292478)
        '
        'ClearSelectionItem
        '
        Me.ClearSelectionItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.ClearSelectionItem.Id = 24
        Me.ClearSelectionItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'SelectRowsItem
        '
        Me.SelectRowsItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.SelectRowsItem.Id = 25
        Me.SelectRowsItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'MultiSelectToggleItem
        '
        Me.MultiSelectToggleItem.Caption = CallerVerifier.GetString2(-1144292152)
        Me.MultiSelectToggleItem.Checked = True
        Me.MultiSelectToggleItem.Id = 22
        Me.MultiSelectToggleItem.Name = CallerVerifier.GetString2(-1144292191)
        '
        'StatusBar
        '
        Me.StatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = CallerVerifier.GetString2(-1144024158)
        Me.StatusBar.Visible = False
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 1
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.MultiSelectModeItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditorItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGroupPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AlternatingRowsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ColumnAutoWidthItem)})
        Me.ToolsBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'ExportItem
        '
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ExportItem.Glyph = ImageResources.GetBitmap083()
        Me.ExportItem.Id = 7
        Me.ExportItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MultiSelectModeItem
        '
        Me.MultiSelectModeItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144292194))
        Me.MultiSelectModeItem.Checked = True
        Me.MultiSelectModeItem.Glyph = ImageResources.GetBitmap021()
        Me.MultiSelectModeItem.Id = 21
        Me.MultiSelectModeItem.Name = CallerVerifier.GetString2(-1144292253)
        Me.MultiSelectModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditorItem
        '
        Me.FilterEditorItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.FilterEditorItem.Glyph = ImageResources.BitmapResource074()
        Me.FilterEditorItem.Id = 16
        Me.FilterEditorItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.FilterEditorItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowGroupPanelItem
        '
        Me.ShowGroupPanelItem.Caption = CallerVerifier.GetString2(-1144233559)
        Me.ShowGroupPanelItem.Glyph = ImageResources.BitmapResource032()
        Me.ShowGroupPanelItem.Id = 14
        Me.ShowGroupPanelItem.Name = CallerVerifier.GetString2(-1144292316)
        Me.ShowGroupPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AlternatingRowsItem
        '
        Me.AlternatingRowsItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.AlternatingRowsItem.Glyph = ImageResources.GetBitmap0682()
        Me.AlternatingRowsItem.Id = 12
        Me.AlternatingRowsItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.AlternatingRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ColumnAutoWidthItem
        '
        Me.ColumnAutoWidthItem.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ColumnAutoWidthItem.Glyph = ImageResources.GetBitmap0702()
        Me.ColumnAutoWidthItem.Id = 26
        Me.ColumnAutoWidthItem.Name = CallerVerifier.GetString2(-1144291889)
        Me.ColumnAutoWidthItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FooterBar
        '
        Me.FooterBar.BarName = CallerVerifier.GetString2(-1144291928)
        Me.FooterBar.DockCol = 0
        Me.FooterBar.DockRow = 3
        Me.FooterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FooterBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.FooterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AppendItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem)})
        Me.FooterBar.OptionsBar.AllowQuickCustomization = False
        Me.FooterBar.Text = CallerVerifier.GetString2(-1144218070)
        '
        'InfoItem
        '
        Me.InfoItem.Caption = CallerVerifier.GetString2(-1144266199)
        Me.InfoItem.Id = 30
        Me.InfoItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.InfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RowCountItem
        '
        Me.RowCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.RowCountItem.Id = 31
        Me.RowCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RowCountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.RowCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RowCountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.RowCountItem.Name = CallerVerifier.GetString2(-1144291986)
        Me.RowCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ApplyItem
        '
        Me.ApplyItem.Caption = CallerVerifier.GetString2(-1144320626)
        Me.ApplyItem.Glyph = ImageResources.GetBitmap42()
        Me.ApplyItem.Id = 27
        Me.ApplyItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ApplyItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ApplyItem.Name = CallerVerifier.GetString2(-1144320659)
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AppendItem
        '
        Me.AppendItem.Caption = CallerVerifier.GetString2(-1144320653)
        Me.AppendItem.Glyph = ImageResources.GetBitmap42()
        Me.AppendItem.Id = 32
        Me.AppendItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.AppendItem.ItemAppearance.Normal.Options.UseFont = True
        Me.AppendItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.AppendItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = CallerVerifier.GetString2(-1144329685)
        Me.CloseItem.Glyph = ImageResources.GetBitmap0142()
        Me.CloseItem.Id = 28
        Me.CloseItem.Name = CallerVerifier.GetString2(-1144320724)
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CommandBar
        '
        Me.CommandBar.BarName = CallerVerifier.GetString2(-1144292039)
        Me.CommandBar.DockCol = 0
        Me.CommandBar.DockRow = 2
        Me.CommandBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.CommandBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.CommandBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckSelectedItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckSelectedItem)})
        Me.CommandBar.Text = CallerVerifier.GetString2(-1144292039)
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = CallerVerifier.GetString2(-1144056960)
        Me.CheckAllItem.Glyph = ImageResources.GetBitmap133()
        Me.CheckAllItem.Id = 33
        Me.CheckAllItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = CallerVerifier.GetString2(-1144057052)
        Me.UncheckAllItem.Glyph = ImageResources.BitmapResource027()
        Me.UncheckAllItem.Id = 34
        Me.UncheckAllItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.UncheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckSelectedItem
        '
        Me.CheckSelectedItem.Caption = CallerVerifier.GetString2(-1144292087)
        Me.CheckSelectedItem.Glyph = ImageResources.GetBitmap1123()
        Me.CheckSelectedItem.Id = 35
        Me.CheckSelectedItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.CheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckSelectedItem
        '
        Me.UncheckSelectedItem.Caption = CallerVerifier.GetString2(-1144291612)
        Me.UncheckSelectedItem.Glyph = ImageResources.BitmapResource027()
        Me.UncheckSelectedItem.Id = 36
        Me.UncheckSelectedItem.Name = CallerVerifier.GetString2(-1144022996)
        Me.UncheckSelectedItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(726, 125)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 659)
        Me.BottomDock.Size = New System.Drawing.Size(726, 23)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 125)
        Me.LeftDock.Size = New System.Drawing.Size(0, 534)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(726, 125)
        Me.RightDock.Size = New System.Drawing.Size(0, 534)
        '
        'PinItem
        '
        Me.PinItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.PinItem.Id = 1
        Me.PinItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'MultiSelectModeCombo
        '
        Me.MultiSelectModeCombo.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.MultiSelectModeCombo.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.MultiSelectModeCombo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MultiSelectModeCombo.Name = CallerVerifier.GetString2(-1144291671)
        Me.MultiSelectModeCombo.ValidateOnEnterKey = True
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApplyMenuItem, Me.CloseMenuItem, Me.AppendMenuItem, Me.MenuSeparatorOne, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.MenuSeparatorTwo, Me.CheckSelectedMenuItem, Me.UncheckSelectedMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(206, 170)
        '
        'ApplyMenuItem
        '
        Me.ApplyMenuItem.Image = ImageResources.GetBitmap42()
        Me.ApplyMenuItem.Name = CallerVerifier.GetString2(-1144320714)
        Me.ApplyMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ApplyMenuItem.Text = CallerVerifier.GetString2(-1144320626)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = ImageResources.GetBitmap0142()
        Me.CloseMenuItem.Name = CallerVerifier.GetString2(-1144291475)
        Me.CloseMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.CloseMenuItem.Text = CallerVerifier.GetString2(-1144024114)
        '
        'AppendMenuItem
        '
        Me.AppendMenuItem.Image = ImageResources.GetBitmap42()
        Me.AppendMenuItem.Name = CallerVerifier.GetString2(-1144291701)
        Me.AppendMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.AppendMenuItem.Text = CallerVerifier.GetString2(-1144320653)
        '
        'MenuSeparatorOne
        '
        Me.MenuSeparatorOne.Name = CallerVerifier.GetString2(-1144057260)
        Me.MenuSeparatorOne.Size = New System.Drawing.Size(202, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap133()
        Me.CheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.CheckAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.UncheckAllMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'MenuSeparatorTwo
        '
        Me.MenuSeparatorTwo.Name = CallerVerifier.GetString2(-1144057722)
        Me.MenuSeparatorTwo.Size = New System.Drawing.Size(202, 6)
        '
        'CheckSelectedMenuItem
        '
        Me.CheckSelectedMenuItem.Image = ImageResources.GetBitmap1123()
        Me.CheckSelectedMenuItem.Name = CallerVerifier.GetString2(-1144291827)
        Me.CheckSelectedMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.CheckSelectedMenuItem.Text = CallerVerifier.GetString2(-1144292087)
        '
        'UncheckSelectedMenuItem
        '
        Me.UncheckSelectedMenuItem.Name = CallerVerifier.GetString2(-1144291368)
        Me.UncheckSelectedMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.UncheckSelectedMenuItem.Text = CallerVerifier.GetString2(-1144291612)
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.SelectAllItem.Glyph = ImageResources.GetBitmap083()
        Me.SelectAllItem.Id = 7
        Me.SelectAllItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.SelectAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.DataGrid.Location = New System.Drawing.Point(0, 125)
        Me.DataGrid.LookAndFeel.SkinName = CallerVerifier.GetString2(-1144291504)
        Me.DataGrid.MainView = Me.GridView
        Me.DataGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGrid.Size = New System.Drawing.Size(726, 534)
        Me.DataGrid.TabIndex = 10
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.DataGrid
        Me.GridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView.IndicatorWidth = 45
        Me.GridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.GridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.GridView.OptionsCustomization.AllowRowSizing = True
        Me.GridView.OptionsFind.AlwaysVisible = True
        Me.GridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView.OptionsView.ColumnAutoWidth = False
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowAutoFilterRow = True
        Me.GridView.OptionsView.ShowFooter = True
        '
        'SelectionForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 682)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1144263027)
        Me.Text = CallerVerifier.GetString2(-1144263000)
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MultiSelectModeCombo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PinItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents AlternatingRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowGroupPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FilterEditorItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectModeCombo As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ViewSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents MultiSelectModeItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CopySubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ClearSelectionItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SelectRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MultiSelectToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ColumnAutoWidthItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ApplyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FooterBar As DevExpress.XtraBars.Bar
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents MenuSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppendMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AppendItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CommandBar As DevExpress.XtraBars.Bar
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckSelectedItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckSelectedItem As DevExpress.XtraBars.BarButtonItem
End Class
