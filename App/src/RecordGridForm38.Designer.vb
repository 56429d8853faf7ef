<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm38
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
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm38))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.mainMenuBar = New DevExpress.XtraBars.Bar()
        Me.refreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.findCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.filterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.printButton = New DevExpress.XtraBars.BarButtonItem()
        Me.descriptionStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.statusBar = New DevExpress.XtraBars.Bar()
        Me.newRowButton = New DevExpress.XtraBars.BarButtonItem()
        Me.saveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.markCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.printPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.infoStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.infoStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.infoStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.gridControl = New DevExpress.XtraGrid.GridControl()
        Me.gridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.newRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.saveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.selectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.clearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gridContextMenu.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager
        '
        Me.barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.mainMenuBar, Me.statusBar})
        Me.barManager.DockControls.Add(Me.barDockControlTop)
        Me.barManager.DockControls.Add(Me.barDockControlBottom)
        Me.barManager.DockControls.Add(Me.barDockControlLeft)
        Me.barManager.DockControls.Add(Me.barDockControlRight)
        Me.barManager.Form = Me
        Me.barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.markCheckItem, Me.deleteButton, Me.findCheckItem, Me.printPreviewButton, Me.refreshButton, Me.filterCheckItem, Me.descriptionStaticItem, Me.saveButton, Me.printButton, Me.newRowButton})
        Me.barManager.MainMenu = Me.mainMenuBar
        Me.barManager.MaxItemId = 18
        Me.barManager.StatusBar = Me.statusBar
        '
        'mainMenuBar
        '
        Me.mainMenuBar.BarName = "Menu"
        Me.mainMenuBar.DockCol = 0
        Me.mainMenuBar.DockRow = 0
        Me.mainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.mainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.refreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.findCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.filterCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.printButton), New DevExpress.XtraBars.LinkPersistInfo(Me.descriptionStaticItem)})
        Me.mainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.mainMenuBar.OptionsBar.DrawDragBorder = False
        Me.mainMenuBar.OptionsBar.MultiLine = True
        Me.mainMenuBar.OptionsBar.UseWholeRow = True
        Me.mainMenuBar.Text = "Menu"
        '
        'refreshButton
        '
        Me.refreshButton.Caption = "&Izmeni"
        Me.refreshButton.Id = 7
        Me.refreshButton.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.refreshButton.Name = "refreshButton"
        Me.refreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'findCheckItem
        '
        Me.findCheckItem.AllowRightClickInMenu = False
        Me.findCheckItem.Caption = "Traži"
        Me.findCheckItem.Id = 5
        Me.findCheckItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.findCheckItem.Name = "findCheckItem"
        Me.findCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'filterCheckItem
        '
        Me.filterCheckItem.Caption = "&Filter Panel"
        Me.filterCheckItem.Id = 8
        Me.filterCheckItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.filterCheckItem.Name = "filterCheckItem"
        Me.filterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'printButton
        '
        Me.printButton.Caption = "Novo Q"
        Me.printButton.Id = 12
        Me.printButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printButton.Name = "printButton"
        Me.printButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'descriptionStaticItem
        '
        Me.descriptionStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.descriptionStaticItem.Id = 9
        Me.descriptionStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.descriptionStaticItem.Name = "descriptionStaticItem"
        Me.descriptionStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Opis tabele"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Kliknite za izmenu"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.descriptionStaticItem.SuperTip = SuperToolTip1
        '
        'statusBar
        '
        Me.statusBar.BarName = "Status bar"
        Me.statusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.statusBar.DockCol = 0
        Me.statusBar.DockRow = 0
        Me.statusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.statusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.newRowButton), New DevExpress.XtraBars.LinkPersistInfo(Me.saveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteButton)})
        Me.statusBar.OptionsBar.AllowQuickCustomization = False
        Me.statusBar.OptionsBar.DrawDragBorder = False
        Me.statusBar.OptionsBar.UseWholeRow = True
        Me.statusBar.Text = "Status bar"
        '
        'newRowButton
        '
        Me.newRowButton.Caption = "Osveži"
        Me.newRowButton.Id = 14
        Me.newRowButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.newRowButton.Name = "newRowButton"
        Me.newRowButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Ažuriraj"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Ponovo učitaj podatke i ažuriraj"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.newRowButton.SuperTip = SuperToolTip2
        '
        'saveButton
        '
        Me.saveButton.Caption = "Štampaj"
        Me.saveButton.Id = 11
        Me.saveButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.saveButton.Name = "saveButton"
        Me.saveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Štampaj"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Prikaži pregled proizvoda za štampu"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.saveButton.SuperTip = SuperToolTip3
        '
        'deleteButton
        '
        Me.deleteButton.Caption = "Obeleži"
        Me.deleteButton.Id = 4
        Me.deleteButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.deleteButton.Name = "deleteButton"
        Me.deleteButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Označavanje"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Označi jedan ili više proizvoda"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.deleteButton.SuperTip = SuperToolTip4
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
        'markCheckItem
        '
        Me.markCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.markCheckItem.Id = 1
        Me.markCheckItem.Name = "markCheckItem"
        '
        'printPreviewButton
        '
        Me.printPreviewButton.Caption = "Novo Q"
        Me.printPreviewButton.Id = 6
        Me.printPreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.printPreviewButton.Name = "printPreviewButton"
        Me.printPreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'infoStaticItem1
        '
        Me.infoStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.infoStaticItem1.Id = 9
        Me.infoStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.infoStaticItem1.Name = "infoStaticItem1"
        Me.infoStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Izmeni"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Kliknite za izmenu"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem6)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.infoStaticItem1.SuperTip = SuperToolTip5
        '
        'infoStaticItem2
        '
        Me.infoStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.infoStaticItem2.Id = 9
        Me.infoStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.infoStaticItem2.Name = "infoStaticItem2"
        Me.infoStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Izmeni"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Kliknite za izmenu"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem7)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.infoStaticItem2.SuperTip = SuperToolTip6
        '
        'infoStaticItem3
        '
        Me.infoStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.infoStaticItem3.Id = 9
        Me.infoStaticItem3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.infoStaticItem3.Name = "infoStaticItem3"
        Me.infoStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Izmeni"
        ToolTipItem8.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem8.Appearance.Options.UseImage = True
        ToolTipItem8.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = resources.GetString("ToolTipItem8.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Kliknite za izmenu"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem8)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.infoStaticItem3.SuperTip = SuperToolTip7
        '
        'gridControl
        '
        Me.gridControl.ContextMenuStrip = Me.gridContextMenu
        Me.gridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.gridControl.Location = New System.Drawing.Point(0, 24)
        Me.gridControl.MainView = Me.gridView
        Me.gridControl.Name = "gridControl"
        Me.gridControl.Size = New System.Drawing.Size(525, 470)
        Me.gridControl.TabIndex = 4
        Me.gridControl.UseEmbeddedNavigator = True
        Me.gridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridView})
        '
        'gridContextMenu
        '
        Me.gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.newRowMenuItem, Me.deleteMenuItem, Me.saveMenuItem, Me.menuSeparator, Me.selectAllMenuItem, Me.clearSelectionMenuItem})
        Me.gridContextMenu.Name = "gridContextMenu"
        Me.gridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'newRowMenuItem
        '
        Me.newRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.newRowMenuItem.Name = "newRowMenuItem"
        Me.newRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.newRowMenuItem.Text = "Osveži"
        '
        'deleteMenuItem
        '
        Me.deleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.deleteMenuItem.Name = "deleteMenuItem"
        Me.deleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.deleteMenuItem.Text = "Obeleži"
        '
        'saveMenuItem
        '
        Me.saveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.saveMenuItem.Name = "saveMenuItem"
        Me.saveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.saveMenuItem.Text = "Štampaj"
        '
        'menuSeparator
        '
        Me.menuSeparator.Name = "menuSeparator"
        Me.menuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'selectAllMenuItem
        '
        Me.selectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.selectAllMenuItem.Name = "selectAllMenuItem"
        Me.selectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.selectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'clearSelectionMenuItem
        '
        Me.clearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.clearSelectionMenuItem.Name = "clearSelectionMenuItem"
        Me.clearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.clearSelectionMenuItem.Text = "Osveži cene"
        '
        'gridView
        '
        Me.gridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.gridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.gridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.gridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridView.ColumnPanelRowHeight = 45
        Me.gridView.GridControl = Me.gridControl
        Me.gridView.Name = "gridView"
        Me.gridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.gridView.OptionsSelection.MultiSelect = True
        Me.gridView.OptionsView.EnableAppearanceEvenRow = True
        Me.gridView.OptionsView.EnableAppearanceOddRow = True
        Me.gridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.gridView.OptionsView.RowAutoHeight = True
        Me.gridView.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm38
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.gridControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "RecordGridForm38"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Beleške"
        CType(Me.barManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gridContextMenu.ResumeLayout(False)
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents mainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents markCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents deleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents findCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents printPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents refreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents filterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents infoStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents descriptionStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents infoStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents infoStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents saveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents printButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents saveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents newRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents selectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents clearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents newRowButton As DevExpress.XtraBars.BarButtonItem
End Class
