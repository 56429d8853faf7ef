<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridListForm3
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem42 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem44 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem43 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GridListForm3))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CommitRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockRight = New DevExpress.XtraBars.BarDockControl()
        Me.OptionsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ModifiedStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ValidationStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.InfoStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.AllowCustomization = False
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.BarDockTop)
        Me.MainBarManager.DockControls.Add(Me.BarDockBottom)
        Me.MainBarManager.DockControls.Add(Me.BarDockLeft)
        Me.MainBarManager.DockControls.Add(Me.BarDockRight)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionsCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.SaveStatusItem, Me.CommitRowItem, Me.PrintPreviewButton, Me.AddRowItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 15
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "filterToolbar"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveStatusItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "filterToolbar"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Actualizează"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "btReload"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Bara de căutare rapidă"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "btFind"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Bara de filtrare"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "btShowFilterBar"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Caption = "Previzualizare tipărire"
        Me.PrintPreviewButton.Id = 12
        Me.PrintPreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewButton.Name = "btPrintPreview"
        Me.PrintPreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveStatusItem
        '
        Me.SaveStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SaveStatusItem.Id = 9
        Me.SaveStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.SaveStatusItem.Name = "lbRows"
        Me.SaveStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem26.Text = "Numătul curent de rânduri"
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = resources.GetString("ToolTipItem26.Text")
        ToolTipTitleItem27.LeftIndent = 6
        ToolTipTitleItem27.Text = ""
        SuperToolTip27.Items.Add(ToolTipTitleItem26)
        SuperToolTip27.Items.Add(ToolTipItem26)
        SuperToolTip27.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        Me.SaveStatusItem.SuperTip = SuperToolTip27
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "statusToolbar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CommitRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "statusToolbar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Caută rapid"
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddRowItem.Name = "lbSearch"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem28.Text = "Căutare rapidă"
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = "Lucrează doar dacă tasta barei de spațiu este apăsată"
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipItem27)
        Me.AddRowItem.SuperTip = SuperToolTip28
        '
        'CommitRowItem
        '
        Me.CommitRowItem.Caption = "Total   Tva =   "
        Me.CommitRowItem.Id = 11
        Me.CommitRowItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.CommitRowItem.Name = "lbTotalTva"
        Me.CommitRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem29.Text = "Valoare totală cu TVA"
        ToolTipItem28.LeftIndent = 6
        ToolTipItem28.Text = "ToolTipItem28.Text"
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipItem28)
        Me.CommitRowItem.SuperTip = SuperToolTip29
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Total:"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "lbCounter"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem30.Text = "Numărul total de înregistrări"
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = "ToolTipItem30.Text"
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipItem30)
        Me.DeleteItem.SuperTip = SuperToolTip30
        '
        'BarDockTop
        '
        Me.BarDockTop.CausesValidation = False
        Me.BarDockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockTop.Manager = Me.MainBarManager
        Me.BarDockTop.Size = New System.Drawing.Size(462, 24)
        '
        'BarDockBottom
        '
        Me.BarDockBottom.CausesValidation = False
        Me.BarDockBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockBottom.Location = New System.Drawing.Point(0, 494)
        Me.BarDockBottom.Manager = Me.MainBarManager
        Me.BarDockBottom.Size = New System.Drawing.Size(462, 26)
        '
        'BarDockLeft
        '
        Me.BarDockLeft.CausesValidation = False
        Me.BarDockLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockLeft.Location = New System.Drawing.Point(0, 24)
        Me.BarDockLeft.Manager = Me.MainBarManager
        Me.BarDockLeft.Size = New System.Drawing.Size(0, 470)
        '
        'BarDockRight
        '
        Me.BarDockRight.CausesValidation = False
        Me.BarDockRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockRight.Location = New System.Drawing.Point(462, 24)
        Me.BarDockRight.Manager = Me.MainBarManager
        Me.BarDockRight.Size = New System.Drawing.Size(0, 470)
        '
        'OptionsCheckItem
        '
        Me.OptionsCheckItem.Caption = ""
        Me.OptionsCheckItem.Id = 1
        Me.OptionsCheckItem.Name = "OptionsCheckItem"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Previzualizare tipărire"
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ModifiedStatusItem
        '
        Me.ModifiedStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ModifiedStatusItem.Id = 9
        Me.ModifiedStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ModifiedStatusItem.Name = "ModifiedStatusItem"
        Me.ModifiedStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem32.Text = ""
        ToolTipItem32.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem32.Appearance.Options.UseImage = True
        ToolTipItem32.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = resources.GetString("ToolTipItem32.Text")
        ToolTipTitleItem33.LeftIndent = 6
        ToolTipTitleItem33.Text = ""
        SuperToolTip31.Items.Add(ToolTipTitleItem32)
        SuperToolTip31.Items.Add(ToolTipItem32)
        SuperToolTip31.Items.Add(ToolTipSeparatorItem42)
        SuperToolTip31.Items.Add(ToolTipTitleItem33)
        Me.ModifiedStatusItem.SuperTip = SuperToolTip31
        '
        'ValidationStatusItem
        '
        Me.ValidationStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ValidationStatusItem.Id = 9
        Me.ValidationStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ValidationStatusItem.Name = "ValidationStatusItem"
        Me.ValidationStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem40.Text = ""
        ToolTipItem38.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem38.Appearance.Options.UseImage = True
        ToolTipItem38.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = resources.GetString("ToolTipItem38.Text")
        ToolTipTitleItem41.LeftIndent = 6
        ToolTipTitleItem41.Text = ""
        SuperToolTip39.Items.Add(ToolTipTitleItem40)
        SuperToolTip39.Items.Add(ToolTipItem38)
        SuperToolTip39.Items.Add(ToolTipSeparatorItem44)
        SuperToolTip39.Items.Add(ToolTipTitleItem41)
        Me.ValidationStatusItem.SuperTip = SuperToolTip39
        '
        'InfoStatusItem
        '
        Me.InfoStatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.InfoStatusItem.Id = 9
        Me.InfoStatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.InfoStatusItem.Name = "InfoStatusItem"
        Me.InfoStatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem42.Text = ""
        ToolTipItem42.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem42.Appearance.Options.UseImage = True
        ToolTipItem42.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = resources.GetString("ToolTipItem42.Text")
        ToolTipTitleItem43.LeftIndent = 6
        ToolTipTitleItem43.Text = ""
        SuperToolTip26.Items.Add(ToolTipTitleItem42)
        SuperToolTip26.Items.Add(ToolTipItem42)
        SuperToolTip26.Items.Add(ToolTipSeparatorItem43)
        SuperToolTip26.Items.Add(ToolTipTitleItem43)
        Me.InfoStatusItem.SuperTip = SuperToolTip26
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainGridView
        Me.DataGrid.Name = "Grid"
        Me.DataGrid.Size = New System.Drawing.Size(462, 470)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.CommitMenuItem, Me.ContextMenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "PopUp"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = "ListFind"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddRowMenuItem.Text = "Caută rapid"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "ListFilter"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = "Total:"
        '
        'CommitMenuItem
        '
        Me.CommitMenuItem.Image = ImageResources.LoadBitmap094()
        Me.CommitMenuItem.Name = "ElePrint"
        Me.CommitMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.CommitMenuItem.Text = "Total   Tva =   "
        '
        'ContextMenuSeparator
        '
        Me.ContextMenuSeparator.Name = "ToolStripMenuItem2"
        Me.ContextMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "ListAdd"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = "Rând nou"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ListDelete"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = "Șterge"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainGridView.ColumnPanelRowHeight = 50
        Me.MainGridView.GridControl = Me.DataGrid
        Me.MainGridView.Name = "List"
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'GridListForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.BarDockLeft)
        Me.Controls.Add(Me.BarDockRight)
        Me.Controls.Add(Me.BarDockBottom)
        Me.Controls.Add(Me.BarDockTop)
        Me.IconOptions.Icon = CType(resources.GetObject("GridListForm3.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "GridListForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listă"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ModifiedStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SaveStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ValidationStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CommitRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CommitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
#End Region

End Class
