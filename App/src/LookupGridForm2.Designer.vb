<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LookupGridForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Formen overskriver Dispose for å rengjøre komponentlisten.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Kreves av Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LookupGridForm2))
        Dim statusSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim statusTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim statusToolTipItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim statusSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim statusFooterItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim addSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim addTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim addToolTipItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim saveSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim saveTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim saveToolTipItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim deleteSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim deleteTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim deleteToolTipItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim hintSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim hintTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim hintToolTipItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim hintSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim hintFooterItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim selectionSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim selectionTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim selectionToolTipItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim selectionSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim selectionFooterItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim rowCountSuperToolTip As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim rowCountTitleItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim rowCountToolTipItem As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim rowCountSeparatorItem As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim rowCountFooterItem As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManagerControl = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.RefreshButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.OptionsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PreviewButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HintStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SelectionStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextNewItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextRefreshItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextPrintItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManagerControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerControl
        '
        Me.BarManagerControl.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar})
        Me.BarManagerControl.DockControls.Add(Me.TopDockControl)
        Me.BarManagerControl.DockControls.Add(Me.BottomDockControl)
        Me.BarManagerControl.DockControls.Add(Me.LeftDockControl)
        Me.BarManagerControl.DockControls.Add(Me.RightDockControl)
        Me.BarManagerControl.Form = Me
        Me.BarManagerControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionsCheckItem, Me.DeleteButtonItem, Me.FindPanelCheckItem, Me.PreviewButtonItem, Me.RefreshButtonItem, Me.AutoFilterCheckItem, Me.StatusStaticItem, Me.SaveButtonItem, Me.PrintButtonItem, Me.AddButtonItem, Me.CloseButtonItem})
        Me.BarManagerControl.MainMenu = Me.MainMenuBar
        Me.BarManagerControl.MaxItemId = 16
        Me.BarManagerControl.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = ""
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = ""
        '
        'RefreshButtonItem
        '
        Me.RefreshButtonItem.Caption = ""
        Me.RefreshButtonItem.Id = 7
        Me.RefreshButtonItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshButtonItem.Name = ""
        Me.RefreshButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelCheckItem
        '
        Me.FindPanelCheckItem.AllowRightClickInMenu = False
        Me.FindPanelCheckItem.Caption = ""
        Me.FindPanelCheckItem.Id = 5
        Me.FindPanelCheckItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelCheckItem.Name = ""
        Me.FindPanelCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterCheckItem
        '
        Me.AutoFilterCheckItem.Caption = ""
        Me.AutoFilterCheckItem.Id = 8
        Me.AutoFilterCheckItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterCheckItem.Name = ""
        Me.AutoFilterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintButtonItem
        '
        Me.PrintButtonItem.Caption = ""
        Me.PrintButtonItem.Id = 12
        Me.PrintButtonItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintButtonItem.Name = ""
        Me.PrintButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusStaticItem
        '
        Me.StatusStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusStaticItem.Id = 9
        Me.StatusStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusStaticItem.Name = ""
        Me.StatusStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        statusTitleItem.Text = ""
        statusToolTipItem.LeftIndent = 6
        statusToolTipItem.Text = resources.GetString("")
        statusFooterItem.LeftIndent = 6
        statusFooterItem.Text = ""
        statusSuperToolTip.Items.Add(statusTitleItem)
        statusSuperToolTip.Items.Add(statusToolTipItem)
        statusSuperToolTip.Items.Add(statusSeparatorItem)
        statusSuperToolTip.Items.Add(statusFooterItem)
        Me.StatusStaticItem.SuperTip = statusSuperToolTip
        '
        'StatusBar
        '
        Me.StatusBar.BarName = ""
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseButtonItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = ""
        '
        'AddButtonItem
        '
        Me.AddButtonItem.Caption = ""
        Me.AddButtonItem.Id = 14
        Me.AddButtonItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddButtonItem.Name = ""
        Me.AddButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        addTitleItem.Text = ""
        addToolTipItem.LeftIndent = 6
        addToolTipItem.Text = ""
        addSuperToolTip.Items.Add(addTitleItem)
        addSuperToolTip.Items.Add(addToolTipItem)
        Me.AddButtonItem.SuperTip = addSuperToolTip
        '
        'SaveButtonItem
        '
        Me.SaveButtonItem.Caption = ""
        Me.SaveButtonItem.Id = 11
        Me.SaveButtonItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveButtonItem.Name = ""
        Me.SaveButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        saveTitleItem.Text = ""
        saveToolTipItem.LeftIndent = 6
        saveToolTipItem.Text = ""
        saveSuperToolTip.Items.Add(saveTitleItem)
        saveSuperToolTip.Items.Add(saveToolTipItem)
        Me.SaveButtonItem.SuperTip = saveSuperToolTip
        '
        'DeleteButtonItem
        '
        Me.DeleteButtonItem.Caption = ""
        Me.DeleteButtonItem.Id = 4
        Me.DeleteButtonItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteButtonItem.Name = ""
        Me.DeleteButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        deleteTitleItem.Text = ""
        deleteToolTipItem.LeftIndent = 6
        deleteToolTipItem.Text = ""
        deleteSuperToolTip.Items.Add(deleteTitleItem)
        deleteSuperToolTip.Items.Add(deleteToolTipItem)
        Me.DeleteButtonItem.SuperTip = deleteSuperToolTip
        '
        'CloseButtonItem
        '
        Me.CloseButtonItem.Caption = ""
        Me.CloseButtonItem.Id = 15
        Me.CloseButtonItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.CloseButtonItem.Name = ""
        Me.CloseButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.BarManagerControl
        Me.TopDockControl.Size = New System.Drawing.Size(462, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 492)
        Me.BottomDockControl.Manager = Me.BarManagerControl
        Me.BottomDockControl.Size = New System.Drawing.Size(462, 28)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Manager = Me.BarManagerControl
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 468)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(462, 24)
        Me.RightDockControl.Manager = Me.BarManagerControl
        Me.RightDockControl.Size = New System.Drawing.Size(0, 468)
        '
        'OptionsCheckItem
        '
        Me.OptionsCheckItem.Caption = ""
        Me.OptionsCheckItem.Id = 1
        Me.OptionsCheckItem.Name = ""
        '
        'PreviewButtonItem
        '
        Me.PreviewButtonItem.Caption = ""
        Me.PreviewButtonItem.Id = 6
        Me.PreviewButtonItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButtonItem.Name = ""
        Me.PreviewButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintStaticItem
        '
        Me.HintStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintStaticItem.Id = 9
        Me.HintStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HintStaticItem.Name = ""
        Me.HintStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        hintTitleItem.Text = ""
        hintToolTipItem.Appearance.Image = ImageResources.GetBitmap48()
        hintToolTipItem.Appearance.Options.UseImage = True
        hintToolTipItem.ImageOptions.Image = ImageResources.GetBitmap48()
        hintToolTipItem.LeftIndent = 6
        hintToolTipItem.Text = resources.GetString("")
        hintFooterItem.LeftIndent = 6
        hintFooterItem.Text = ""
        hintSuperToolTip.Items.Add(hintTitleItem)
        hintSuperToolTip.Items.Add(hintToolTipItem)
        hintSuperToolTip.Items.Add(hintSeparatorItem)
        hintSuperToolTip.Items.Add(hintFooterItem)
        Me.HintStaticItem.SuperTip = hintSuperToolTip
        '
        'SelectionStaticItem
        '
        Me.SelectionStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SelectionStaticItem.Id = 9
        Me.SelectionStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.SelectionStaticItem.Name = ""
        Me.SelectionStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        selectionTitleItem.Text = ""
        selectionToolTipItem.Appearance.Image = ImageResources.GetBitmap48()
        selectionToolTipItem.Appearance.Options.UseImage = True
        selectionToolTipItem.ImageOptions.Image = ImageResources.GetBitmap48()
        selectionToolTipItem.LeftIndent = 6
        selectionToolTipItem.Text = resources.GetString("")
        selectionFooterItem.LeftIndent = 6
        selectionFooterItem.Text = ""
        selectionSuperToolTip.Items.Add(selectionTitleItem)
        selectionSuperToolTip.Items.Add(selectionToolTipItem)
        selectionSuperToolTip.Items.Add(selectionSeparatorItem)
        selectionSuperToolTip.Items.Add(selectionFooterItem)
        Me.SelectionStaticItem.SuperTip = selectionSuperToolTip
        '
        'RowCountStaticItem
        '
        Me.RowCountStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RowCountStaticItem.Id = 9
        Me.RowCountStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.RowCountStaticItem.Name = ""
        Me.RowCountStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        rowCountTitleItem.Text = ""
        rowCountToolTipItem.Appearance.Image = ImageResources.GetBitmap48()
        rowCountToolTipItem.Appearance.Options.UseImage = True
        rowCountToolTipItem.ImageOptions.Image = ImageResources.GetBitmap48()
        rowCountToolTipItem.LeftIndent = 6
        rowCountToolTipItem.Text = resources.GetString("")
        rowCountFooterItem.LeftIndent = 6
        rowCountFooterItem.Text = ""
        rowCountSuperToolTip.Items.Add(rowCountTitleItem)
        rowCountSuperToolTip.Items.Add(rowCountToolTipItem)
        rowCountSuperToolTip.Items.Add(rowCountSeparatorItem)
        rowCountSuperToolTip.Items.Add(rowCountFooterItem)
        Me.RowCountStaticItem.SuperTip = rowCountSuperToolTip
        '
        'DataGridControl
        '
        Me.DataGridControl.ContextMenuStrip = Me.GridContextMenu
        Me.DataGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGridControl.Location = New System.Drawing.Point(0, 24)
        Me.DataGridControl.MainView = Me.DataGridView
        Me.DataGridControl.Name = ""
        Me.DataGridControl.Size = New System.Drawing.Size(462, 468)
        Me.DataGridControl.TabIndex = 4
        Me.DataGridControl.UseEmbeddedNavigator = True
        Me.DataGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DataGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextNewItem, Me.ContextDeleteItem, Me.ContextSaveItem, Me.ContextSeparatorOne, Me.ContextRefreshItem, Me.ContextPrintItem, Me.ContextSeparatorTwo, Me.AddMenuItem})
        Me.GridContextMenu.Name = ""
        Me.GridContextMenu.Size = New System.Drawing.Size(218, 148)
        '
        'ContextNewItem
        '
        Me.ContextNewItem.Image = ImageResources.GetBitmap303()
        Me.ContextNewItem.Name = ""
        Me.ContextNewItem.Size = New System.Drawing.Size(217, 22)
        Me.ContextNewItem.Text = ""
        '
        'ContextDeleteItem
        '
        Me.ContextDeleteItem.Image = ImageResources.BitmapResource008()
        Me.ContextDeleteItem.Name = ""
        Me.ContextDeleteItem.Size = New System.Drawing.Size(217, 22)
        Me.ContextDeleteItem.Text = ""
        '
        'ContextSaveItem
        '
        Me.ContextSaveItem.Image = ImageResources.LoadBitmap094()
        Me.ContextSaveItem.Name = ""
        Me.ContextSaveItem.Size = New System.Drawing.Size(217, 22)
        Me.ContextSaveItem.Text = ""
        '
        'ContextSeparatorOne
        '
        Me.ContextSeparatorOne.Name = ""
        Me.ContextSeparatorOne.Size = New System.Drawing.Size(214, 6)
        '
        'ContextRefreshItem
        '
        Me.ContextRefreshItem.Image = ImageResources.GetBitmap085()
        Me.ContextRefreshItem.Name = ""
        Me.ContextRefreshItem.Size = New System.Drawing.Size(217, 22)
        Me.ContextRefreshItem.Text = ""
        '
        'ContextPrintItem
        '
        Me.ContextPrintItem.Image = ImageResources.GetBitmap091()
        Me.ContextPrintItem.Name = ""
        Me.ContextPrintItem.Size = New System.Drawing.Size(217, 22)
        Me.ContextPrintItem.Text = ""
        '
        'ContextSeparatorTwo
        '
        Me.ContextSeparatorTwo.Name = ""
        Me.ContextSeparatorTwo.Size = New System.Drawing.Size(214, 6)
        '
        'AddMenuItem
        '
        Me.AddMenuItem.Image = ImageResources.GetBitmap410()
        Me.AddMenuItem.Name = ""
        Me.AddMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.AddMenuItem.Text = ""
        '
        'DataGridView
        '
        Me.DataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DataGridView.ColumnPanelRowHeight = 20
        Me.DataGridView.GridControl = Me.DataGridControl
        Me.DataGridView.Name = ""
        Me.DataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.DataGridView.OptionsSelection.MultiSelect = True
        Me.DataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.DataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.DataGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.DataGridView.OptionsView.RowAutoHeight = True
        Me.DataGridView.OptionsView.ShowGroupPanel = False
        '
        'LookupGridForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.DataGridControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = ""
        Me.Text = ""
        CType(Me.BarManagerControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents BarManagerControl As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PreviewButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HintStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SelectionStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowCountStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents DataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextSaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextNewItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextRefreshItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextPrintItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseButtonItem As DevExpress.XtraBars.BarButtonItem
End Class
