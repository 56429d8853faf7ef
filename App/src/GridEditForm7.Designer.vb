<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GridEditForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridEditForm7))
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMainMenu = New DevExpress.XtraBars.Bar()
        Me.barButtonReload = New DevExpress.XtraBars.BarButtonItem()
        Me.barCheckFindPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.barCheckAutoFilter = New DevExpress.XtraBars.BarCheckItem()
        Me.barButtonPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticInfo = New DevExpress.XtraBars.BarStaticItem()
        Me.barStatus = New DevExpress.XtraBars.Bar()
        Me.barButtonAddRow = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonSave = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.barCheckEdit = New DevExpress.XtraBars.BarCheckItem()
        Me.barButtonPrintPreview = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticInfo2 = New DevExpress.XtraBars.BarStaticItem()
        Me.barStaticInfo3 = New DevExpress.XtraBars.BarStaticItem()
        Me.barStaticInfo4 = New DevExpress.XtraBars.BarStaticItem()
        Me.mainGrid = New DevExpress.XtraGrid.GridControl()
        Me.contextMenuGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuItemAddRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItemSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItemClearSelection = New System.Windows.Forms.ToolStripMenuItem()
        Me.mainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contextMenuGrid.SuspendLayout()
        CType(Me.mainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMainMenu, Me.barStatus})
        Me.barManager.DockControls.Add(Me.barDockControlTop)
        Me.barManager.DockControls.Add(Me.barDockControlBottom)
        Me.barManager.DockControls.Add(Me.barDockControlLeft)
        Me.barManager.DockControls.Add(Me.barDockControlRight)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barCheckEdit, Me.barButtonDelete, Me.barCheckFindPanel, Me.barButtonPrintPreview, Me.barButtonReload, Me.barCheckAutoFilter, Me.barStaticInfo, Me.barButtonSave, Me.barButtonPrint, Me.barButtonAddRow})
        Me.barManager.MainMenu = Me.barMainMenu
        Me.barManager.MaxItemId = 18
        Me.barManager.StatusBar = Me.barStatus
        '
        'barMainMenu
        '
        Me.barMainMenu.BarName = "Main menu" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barMainMenu.DockCol = 0
        Me.barMainMenu.DockRow = 0
        Me.barMainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonReload), New DevExpress.XtraBars.LinkPersistInfo(Me.barCheckFindPanel), New DevExpress.XtraBars.LinkPersistInfo(Me.barCheckAutoFilter), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.barStaticInfo)})
        Me.barMainMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMainMenu.OptionsBar.DrawDragBorder = False
        Me.barMainMenu.OptionsBar.MultiLine = True
        Me.barMainMenu.OptionsBar.UseWholeRow = True
        Me.barMainMenu.Text = "Main menu" & Global.Microsoft.VisualBasic.ChrW(0)
        '
        'barButtonReload
        '
        Me.barButtonReload.Caption = "Print" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barButtonReload.Id = 7
        Me.barButtonReload.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.barButtonReload.Name = "barButtonReload"
        Me.barButtonReload.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barCheckFindPanel
        '
        Me.barCheckFindPanel.AllowRightClickInMenu = False
        Me.barCheckFindPanel.Caption = "View Field Search" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barCheckFindPanel.Id = 5
        Me.barCheckFindPanel.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.barCheckFindPanel.Name = "barCheckFindPanel"
        Me.barCheckFindPanel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barCheckAutoFilter
        '
        Me.barCheckAutoFilter.Caption = "View Auto-Filter" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barCheckAutoFilter.Id = 8
        Me.barCheckAutoFilter.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.barCheckAutoFilter.Name = "barCheckAutoFilter"
        Me.barCheckAutoFilter.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barButtonPrint
        '
        Me.barButtonPrint.Caption = "Save" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barButtonPrint.Id = 12
        Me.barButtonPrint.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.barButtonPrint.Name = "barButtonPrint"
        Me.barButtonPrint.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticInfo
        '
        Me.barStaticInfo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticInfo.Id = 9
        Me.barStaticInfo.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticInfo.Name = "barStaticInfo"
        Me.barStaticInfo.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem1.Text = "Info" & Global.Microsoft.VisualBasic.ChrW(0)
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = resources.GetString("toolTipItem1.Text")
        toolTipTitleItem2.LeftIndent = 6
        toolTipTitleItem2.Text = "Press button for info"
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        superToolTip1.Items.Add(toolTipSeparatorItem1)
        superToolTip1.Items.Add(toolTipTitleItem2)
        Me.barStaticInfo.SuperTip = superToolTip1
        '
        'barStatus
        '
        Me.barStatus.BarName = "Custom 3" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.barStatus.DockCol = 0
        Me.barStatus.DockRow = 0
        Me.barStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.barStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonAddRow), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonSave), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonDelete)})
        Me.barStatus.OptionsBar.AllowQuickCustomization = False
        Me.barStatus.OptionsBar.DrawDragBorder = False
        Me.barStatus.OptionsBar.UseWholeRow = True
        Me.barStatus.Text = "Custom 3" & Global.Microsoft.VisualBasic.ChrW(0)
        '
        'barButtonAddRow
        '
        Me.barButtonAddRow.Caption = "Reload" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barButtonAddRow.Id = 14
        Me.barButtonAddRow.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.barButtonAddRow.Name = "barButtonAddRow"
        Me.barButtonAddRow.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem3.Text = "Refresh" & Global.Microsoft.VisualBasic.ChrW(0)
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = "Deletes changes and reloads."
        superToolTip2.Items.Add(toolTipTitleItem3)
        superToolTip2.Items.Add(toolTipItem2)
        Me.barButtonAddRow.SuperTip = superToolTip2
        '
        'barButtonSave
        '
        Me.barButtonSave.Caption = "Save" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barButtonSave.Id = 11
        Me.barButtonSave.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.barButtonSave.Name = "barButtonSave"
        Me.barButtonSave.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem4.Text = "Save"
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = "Saves changes."
        superToolTip3.Items.Add(toolTipTitleItem4)
        superToolTip3.Items.Add(toolTipItem3)
        Me.barButtonSave.SuperTip = superToolTip3
        '
        'barButtonDelete
        '
        Me.barButtonDelete.Caption = "View Auto-Filters"
        Me.barButtonDelete.Id = 4
        Me.barButtonDelete.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.barButtonDelete.Name = "barButtonDelete"
        Me.barButtonDelete.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        toolTipItem4.LeftIndent = 6
        toolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        superToolTip4.Items.Add(toolTipTitleItem5)
        superToolTip4.Items.Add(toolTipItem4)
        Me.barButtonDelete.SuperTip = superToolTip4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.barManager
        Me.barDockControlTop.Size = New System.Drawing.Size(525, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 494)
        Me.barDockControlBottom.Manager = Me.barManager
        Me.barDockControlBottom.Size = New System.Drawing.Size(525, 26)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.barManager
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 470)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(525, 24)
        Me.barDockControlRight.Manager = Me.barManager
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 470)
        '
        'barCheckEdit
        '
        Me.barCheckEdit.Caption = "Edit" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barCheckEdit.Id = 1
        Me.barCheckEdit.Name = "barCheckEdit"
        '
        'barButtonPrintPreview
        '
        Me.barButtonPrintPreview.Caption = "Save" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.barButtonPrintPreview.Id = 6
        Me.barButtonPrintPreview.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.barButtonPrintPreview.Name = "barButtonPrintPreview"
        Me.barButtonPrintPreview.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticInfo2
        '
        Me.barStaticInfo2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticInfo2.Id = 9
        Me.barStaticInfo2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticInfo2.Name = "barStaticInfo2"
        Me.barStaticInfo2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem6.Text = "Info" & Global.Microsoft.VisualBasic.ChrW(0)
        toolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem5.Appearance.Options.UseImage = True
        toolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem5.LeftIndent = 6
        toolTipItem5.Text = resources.GetString("toolTipItem4.Text")
        toolTipTitleItem7.LeftIndent = 6
        toolTipTitleItem7.Text = "Press button for info"
        superToolTip5.Items.Add(toolTipTitleItem6)
        superToolTip5.Items.Add(toolTipItem5)
        superToolTip5.Items.Add(toolTipSeparatorItem2)
        superToolTip5.Items.Add(toolTipTitleItem7)
        Me.barStaticInfo2.SuperTip = superToolTip5
        '
        'barStaticInfo3
        '
        Me.barStaticInfo3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticInfo3.Id = 9
        Me.barStaticInfo3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticInfo3.Name = "barStaticInfo3"
        Me.barStaticInfo3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem8.Text = "Info" & Global.Microsoft.VisualBasic.ChrW(0)
        toolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem6.Appearance.Options.UseImage = True
        toolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = resources.GetString("toolTipItem5.Text")
        toolTipTitleItem9.LeftIndent = 6
        toolTipTitleItem9.Text = "Press button for info"
        superToolTip6.Items.Add(toolTipTitleItem8)
        superToolTip6.Items.Add(toolTipItem6)
        superToolTip6.Items.Add(toolTipSeparatorItem3)
        superToolTip6.Items.Add(toolTipTitleItem9)
        Me.barStaticInfo3.SuperTip = superToolTip6
        '
        'barStaticInfo4
        '
        Me.barStaticInfo4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticInfo4.Id = 9
        Me.barStaticInfo4.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticInfo4.Name = "barStaticInfo4"
        Me.barStaticInfo4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem10.Text = "Info" & Global.Microsoft.VisualBasic.ChrW(0)
        toolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem7.Appearance.Options.UseImage = True
        toolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = resources.GetString("toolTipItem6.Text")
        toolTipTitleItem11.LeftIndent = 6
        toolTipTitleItem11.Text = "Press button for info"
        superToolTip7.Items.Add(toolTipTitleItem10)
        superToolTip7.Items.Add(toolTipItem7)
        superToolTip7.Items.Add(toolTipSeparatorItem4)
        superToolTip7.Items.Add(toolTipTitleItem11)
        Me.barStaticInfo4.SuperTip = superToolTip7
        '
        'mainGrid
        '
        Me.mainGrid.ContextMenuStrip = Me.contextMenuGrid
        Me.mainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.mainGrid.Location = New System.Drawing.Point(0, 24)
        Me.mainGrid.MainView = Me.mainGridView
        Me.mainGrid.Name = "mainGrid"
        Me.mainGrid.Size = New System.Drawing.Size(525, 470)
        Me.mainGrid.TabIndex = 4
        Me.mainGrid.UseEmbeddedNavigator = True
        Me.mainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.mainGridView})
        '
        'contextMenuGrid
        '
        Me.contextMenuGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItemAddRow, Me.menuItemDelete, Me.menuItemSave, Me.menuSeparator, Me.menuItemSelectAll, Me.menuItemClearSelection})
        Me.contextMenuGrid.Name = "contextMenuGrid"
        Me.contextMenuGrid.Size = New System.Drawing.Size(173, 120)
        '
        'menuItemAddRow
        '
        Me.menuItemAddRow.Image = ImageResources.GetBitmap303()
        Me.menuItemAddRow.Name = "menuItemAddRow"
        Me.menuItemAddRow.Size = New System.Drawing.Size(172, 22)
        Me.menuItemAddRow.Text = "Reload" & Global.Microsoft.VisualBasic.ChrW(0)
        '
        'menuItemDelete
        '
        Me.menuItemDelete.Image = ImageResources.BitmapResource008()
        Me.menuItemDelete.Name = "menuItemDelete"
        Me.menuItemDelete.Size = New System.Drawing.Size(172, 22)
        Me.menuItemDelete.Text = "View Auto-Filters"
        '
        'menuItemSave
        '
        Me.menuItemSave.Image = ImageResources.LoadBitmap094()
        Me.menuItemSave.Name = "menuItemSave"
        Me.menuItemSave.Size = New System.Drawing.Size(172, 22)
        Me.menuItemSave.Text = "Save" & Global.Microsoft.VisualBasic.ChrW(0)
        '
        'menuSeparator
        '
        Me.menuSeparator.Name = "menuSeparator"
        Me.menuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'menuItemSelectAll
        '
        Me.menuItemSelectAll.Image = ImageResources.GetBitmap085()
        Me.menuItemSelectAll.Name = "menuItemSelectAll"
        Me.menuItemSelectAll.Size = New System.Drawing.Size(172, 22)
        Me.menuItemSelectAll.Text = "Print" & Global.Microsoft.VisualBasic.ChrW(0)
        '
        'menuItemClearSelection
        '
        Me.menuItemClearSelection.Image = ImageResources.GetBitmap091()
        Me.menuItemClearSelection.Name = "menuItemClearSelection"
        Me.menuItemClearSelection.Size = New System.Drawing.Size(172, 22)
        Me.menuItemClearSelection.Text = "Delete"
        '
        'mainGridView
        '
        Me.mainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.mainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.mainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.mainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.mainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.mainGridView.ColumnPanelRowHeight = 45
        Me.mainGridView.GridControl = Me.mainGrid
        Me.mainGridView.Name = "mainGridView"
        Me.mainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.mainGridView.OptionsSelection.MultiSelect = True
        Me.mainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.mainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.mainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.mainGridView.OptionsView.RowAutoHeight = True
        Me.mainGridView.OptionsView.ShowGroupPanel = False
        '
        'GridEditForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.mainGrid)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject("zw.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridEditForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Text"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contextMenuGrid.ResumeLayout(False)
        CType(Me.mainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents barMainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents barStatus As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barCheckEdit As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barButtonDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barCheckFindPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barButtonPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonReload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barCheckAutoFilter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barStaticInfo2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticInfo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticInfo3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticInfo4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents mainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents mainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents barButtonSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents contextMenuGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuItemSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemAddRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuItemClearSelection As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents barButtonAddRow As DevExpress.XtraBars.BarButtonItem
End Class
