<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm6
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm6))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.mainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mainMenuBar = New DevExpress.XtraBars.Bar()
        Me.refreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.findPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.autoFilterRowItem = New DevExpress.XtraBars.BarCheckItem()
        Me.printPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.statusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.addRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.saveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.openDetailsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.openEditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.dockTop = New DevExpress.XtraBars.BarDockControl()
        Me.dockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.dockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.dockRight = New DevExpress.XtraBars.BarDockControl()
        Me.optionCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.reloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.recordCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.rowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.infoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.dataGrid = New DevExpress.XtraGrid.GridControl()
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contextFindMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextRefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextSaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextSeparatorOne = New System.Windows.Forms.ToolStripSeparator()
        Me.contextAutoFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextSeparatorTwo = New System.Windows.Forms.ToolStripSeparator()
        Me.contextAddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextOpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dataGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.mainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenu.SuspendLayout()
        CType(Me.dataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mainBarManager
        '
        Me.mainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainMenuBar, Me.statusBar})
        Me.mainBarManager.DockControls.Add(Me.dockTop)
        Me.mainBarManager.DockControls.Add(Me.dockBottom)
        Me.mainBarManager.DockControls.Add(Me.dockLeft)
        Me.mainBarManager.DockControls.Add(Me.dockRight)
        Me.mainBarManager.Form = Me
        Me.mainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.optionCheckItem, Me.deleteRowsItem, Me.findPanelItem, Me.reloadItem, Me.refreshItem, Me.autoFilterRowItem, Me.statusItem, Me.saveItem, Me.printPreviewItem, Me.addRowItem, Me.openDetailsItem, Me.openEditItem})
        Me.mainBarManager.MainMenu = Me.mainMenuBar
        Me.mainBarManager.MaxItemId = 17
        Me.mainBarManager.StatusBar = Me.statusBar
        '
        'mainMenuBar
        '
        Me.mainMenuBar.BarName = "MainMenu"
        Me.mainMenuBar.DockCol = 0
        Me.mainMenuBar.DockRow = 0
        Me.mainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.refreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.findPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.autoFilterRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.statusItem)})
        Me.mainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.mainMenuBar.OptionsBar.DrawDragBorder = False
        Me.mainMenuBar.OptionsBar.MultiLine = True
        Me.mainMenuBar.OptionsBar.UseWholeRow = True
        Me.mainMenuBar.Text = "MainMenu"
        '
        'refreshItem
        '
        Me.refreshItem.Caption = "Обновить"
        Me.refreshItem.Id = 7
        Me.refreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.refreshItem.Name = "refreshItem"
        Me.refreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'findPanelItem
        '
        Me.findPanelItem.AllowRightClickInMenu = False
        Me.findPanelItem.Caption = "&Поиск"
        Me.findPanelItem.Id = 5
        Me.findPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.findPanelItem.Name = "findPanelItem"
        Me.findPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'autoFilterRowItem
        '
        Me.autoFilterRowItem.Caption = "Фильтр по столбам"
        Me.autoFilterRowItem.Id = 8
        Me.autoFilterRowItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.autoFilterRowItem.Name = "autoFilterRowItem"
        Me.autoFilterRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'printPreviewItem
        '
        Me.printPreviewItem.Caption = "Печать..."
        Me.printPreviewItem.Id = 12
        Me.printPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printPreviewItem.Name = "printPreviewItem"
        Me.printPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'statusItem
        '
        Me.statusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.statusItem.Id = 9
        Me.statusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.statusItem.Name = "statusItem"
        Me.statusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Номер"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Для обновления введенного номера нажмите Enter"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.statusItem.SuperTip = SuperToolTip1
        '
        'statusBar
        '
        Me.statusBar.BarName = "StatusBar"
        Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusBar.DockCol = 0
        Me.statusBar.DockRow = 0
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.addRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.saveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.openDetailsItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.openEditItem)})
        Me.statusBar.OptionsBar.AllowQuickCustomization = False
        Me.statusBar.OptionsBar.DrawDragBorder = False
        Me.statusBar.OptionsBar.UseWholeRow = True
        Me.statusBar.Text = "StatusBar"
        '
        'addRowItem
        '
        Me.addRowItem.Caption = "Добавить"
        Me.addRowItem.Id = 14
        Me.addRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.addRowItem.Name = "addRowItem"
        Me.addRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'saveItem
        '
        Me.saveItem.Caption = ""
        Me.saveItem.Id = 11
        Me.saveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.saveItem.Name = "saveItem"
        Me.saveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'deleteRowsItem
        '
        Me.deleteRowsItem.Caption = ""
        Me.deleteRowsItem.Id = 4
        Me.deleteRowsItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.deleteRowsItem.Name = "deleteRowsItem"
        Me.deleteRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'openDetailsItem
        '
        Me.openDetailsItem.Caption = ""
        Me.openDetailsItem.Id = 15
        Me.openDetailsItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.openDetailsItem.Name = "openDetailsItem"
        Me.openDetailsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'openEditItem
        '
        Me.openEditItem.Caption = ""
        Me.openEditItem.Id = 16
        Me.openEditItem.ImageOptions.Image = ImageResources.GetOpenEditBitmap()
        Me.openEditItem.Name = "openEditItem"
        Me.openEditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'dockTop
        '
        Me.dockTop.CausesValidation = False
        Me.dockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.dockTop.Location = New System.Drawing.Point(0, 0)
        Me.dockTop.Manager = Me.mainBarManager
        Me.dockTop.Size = New System.Drawing.Size(695, 24)
        '
        'dockBottom
        '
        Me.dockBottom.CausesValidation = False
        Me.dockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dockBottom.Location = New System.Drawing.Point(0, 492)
        Me.dockBottom.Manager = Me.mainBarManager
        Me.dockBottom.Size = New System.Drawing.Size(695, 28)
        '
        'dockLeft
        '
        Me.dockLeft.CausesValidation = False
        Me.dockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.dockLeft.Location = New System.Drawing.Point(0, 24)
        Me.dockLeft.Manager = Me.mainBarManager
        Me.dockLeft.Size = New System.Drawing.Size(0, 468)
        '
        'dockRight
        '
        Me.dockRight.CausesValidation = False
        Me.dockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.dockRight.Location = New System.Drawing.Point(695, 24)
        Me.dockRight.Manager = Me.mainBarManager
        Me.dockRight.Size = New System.Drawing.Size(0, 468)
        '
        'optionCheckItem
        '
        Me.optionCheckItem.Caption = "Выделить все"
        Me.optionCheckItem.Id = 1
        Me.optionCheckItem.Name = "optionCheckItem"
        '
        'reloadItem
        '
        Me.reloadItem.Caption = "Печать..."
        Me.reloadItem.Id = 6
        Me.reloadItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.reloadItem.Name = "reloadItem"
        Me.reloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'recordCountItem
        '
        Me.recordCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.recordCountItem.Id = 9
        Me.recordCountItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.recordCountItem.Name = "recordCountItem"
        Me.recordCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Номер"
        ToolTipItem2.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Внесённые изменения не сохранены в базу данных. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Сохраните их на панели инструментов."
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.recordCountItem.SuperTip = SuperToolTip2
        '
        'rowCountItem
        '
        Me.rowCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.rowCountItem.Id = 9
        Me.rowCountItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.rowCountItem.Name = "rowCountItem"
        Me.rowCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Номер"
        ToolTipItem3.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = resources.GetString("ToolTipItem3.Text")
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Внесённые изменения не сохранены в базу данных. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Сохраните их на панели инструментов."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.rowCountItem.SuperTip = SuperToolTip3
        '
        'infoItem
        '
        Me.infoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.infoItem.Id = 9
        Me.infoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.infoItem.Name = "infoItem"
        Me.infoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem7.Text = "Номер"
        ToolTipItem4.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem4.Appearance.Options.UseImage = True
        ToolTipItem4.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString("ToolTipItem4.Text")
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Внесённые изменения не сохранены в базу данных. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Сохраните их на панели инструментов."
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.infoItem.SuperTip = SuperToolTip4
        '
        'dataGrid
        '
        Me.dataGrid.ContextMenuStrip = Me.gridContextMenu
        Me.dataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.dataGrid.Location = New System.Drawing.Point(0, 24)
        Me.dataGrid.MainView = Me.dataGridView
        Me.dataGrid.Name = "dataGrid"
        Me.dataGrid.Size = New System.Drawing.Size(695, 468)
        Me.dataGrid.TabIndex = 4
        Me.dataGrid.UseEmbeddedNavigator = True
        Me.dataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.dataGridView})
        '
        'gridContextMenu
        '
        Me.gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextFindMenuItem, Me.contextRefreshMenuItem, Me.contextSaveMenuItem, Me.contextSeparatorOne, Me.contextAutoFilterMenuItem, Me.contextClearSelectionMenuItem, Me.contextSeparatorTwo, Me.contextAddRowMenuItem, Me.contextOpenMenuItem})
        Me.gridContextMenu.Name = "gridContextMenu"
        Me.gridContextMenu.Size = New System.Drawing.Size(205, 170)
        '
        'contextFindMenuItem
        '
        Me.contextFindMenuItem.Image = ImageResources.GetBitmap303()
        Me.contextFindMenuItem.Name = "contextFindMenuItem"
        Me.contextFindMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.contextFindMenuItem.Text = "Добавить"
        '
        'contextRefreshMenuItem
        '
        Me.contextRefreshMenuItem.Image = ImageResources.BitmapResource008()
        Me.contextRefreshMenuItem.Name = "contextRefreshMenuItem"
        Me.contextRefreshMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.contextRefreshMenuItem.Text = ""
        '
        'contextSaveMenuItem
        '
        Me.contextSaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.contextSaveMenuItem.Name = "contextSaveMenuItem"
        Me.contextSaveMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.contextSaveMenuItem.Text = ""
        '
        'contextSeparatorOne
        '
        Me.contextSeparatorOne.Name = "contextSeparatorOne"
        Me.contextSeparatorOne.Size = New System.Drawing.Size(201, 6)
        '
        'contextAutoFilterMenuItem
        '
        Me.contextAutoFilterMenuItem.Image = ImageResources.GetBitmap085()
        Me.contextAutoFilterMenuItem.Name = "contextAutoFilterMenuItem"
        Me.contextAutoFilterMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.contextAutoFilterMenuItem.Text = "Выделить все"
        '
        'contextClearSelectionMenuItem
        '
        Me.contextClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.contextClearSelectionMenuItem.Name = "contextClearSelectionMenuItem"
        Me.contextClearSelectionMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.contextClearSelectionMenuItem.Text = "Снять выделение"
        '
        'contextSeparatorTwo
        '
        Me.contextSeparatorTwo.Name = "contextSeparatorTwo"
        Me.contextSeparatorTwo.Size = New System.Drawing.Size(201, 6)
        '
        'contextAddRowMenuItem
        '
        Me.contextAddRowMenuItem.Image = ImageResources.GetBitmap410()
        Me.contextAddRowMenuItem.Name = "contextAddRowMenuItem"
        Me.contextAddRowMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.contextAddRowMenuItem.Text = ""
        '
        'contextOpenMenuItem
        '
        Me.contextOpenMenuItem.Image = ImageResources.GetOpenEditBitmap()
        Me.contextOpenMenuItem.Name = "contextOpenMenuItem"
        Me.contextOpenMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.contextOpenMenuItem.Text = ""
        '
        'dataGridView
        '
        Me.dataGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.dataGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.dataGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.dataGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.dataGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.dataGridView.ColumnPanelRowHeight = 40
        Me.dataGridView.GridControl = Me.dataGrid
        Me.dataGridView.Name = "dataGridView"
        Me.dataGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.dataGridView.OptionsSelection.MultiSelect = True
        Me.dataGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.dataGridView.OptionsView.EnableAppearanceOddRow = True
        Me.dataGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.dataGridView.OptionsView.RowAutoHeight = True
        Me.dataGridView.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(695, 520)
        Me.Controls.Add(Me.dataGrid)
        Me.Controls.Add(Me.dockLeft)
        Me.Controls.Add(Me.dockRight)
        Me.Controls.Add(Me.dockBottom)
        Me.Controls.Add(Me.dockTop)
        Me.IconOptions.Icon = CType(resources.GetObject("DataGridForm6.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "DataGridForm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Детали расходной накладной"
        CType(Me.mainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenu.ResumeLayout(False)
        CType(Me.dataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents mainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents dockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents optionCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents deleteRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents findPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents reloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents refreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents autoFilterRowItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents recordCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents statusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents rowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents infoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents dataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents dataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents saveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents printPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents contextSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextFindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextAutoFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents addRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents contextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents openDetailsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents contextAddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents openEditItem As DevExpress.XtraBars.BarButtonItem
End Class
