<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataTreeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataTreeForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.VirtualTreeListView1 = New DevExpress.XtraTreeList.TreeList()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpandMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollapseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList = New DevExpress.Utils.ImageCollection(Me.components)
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExtraItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.AddItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.VirtualTreeListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.ImageList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VirtualTreeListView1
        '
        Me.VirtualTreeListView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VirtualTreeListView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.VirtualTreeListView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.VirtualTreeListView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VirtualTreeListView1.Appearance.Row.Options.UseFont = True
        Me.VirtualTreeListView1.ColumnPanelRowHeight = 60
        Me.VirtualTreeListView1.ContextMenuStrip = Me.GridContextMenu
        Me.VirtualTreeListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VirtualTreeListView1.Location = New System.Drawing.Point(0, 55)
        Me.VirtualTreeListView1.Name = "VirtualTreeListView1"
        Me.VirtualTreeListView1.OptionsBehavior.Editable = False
        Me.VirtualTreeListView1.OptionsBehavior.EnableFiltering = True
        Me.VirtualTreeListView1.OptionsView.AutoWidth = False
        Me.VirtualTreeListView1.OptionsView.EnableAppearanceEvenRow = True
        Me.VirtualTreeListView1.OptionsView.EnableAppearanceOddRow = True
        Me.VirtualTreeListView1.OptionsView.ShowAutoFilterRow = True
        Me.VirtualTreeListView1.OptionsView.ShowRowFooterSummary = True
        Me.VirtualTreeListView1.SelectImageList = Me.ImageList
        Me.VirtualTreeListView1.Size = New System.Drawing.Size(828, 488)
        Me.VirtualTreeListView1.TabIndex = 0
        Me.VirtualTreeListView1.TreeLevelWidth = 20
        Me.VirtualTreeListView1.TreeLineStyle = DevExpress.XtraTreeList.LineStyle.Percent50
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditMenuItem, Me.MenuSeparator, Me.ExpandMenuItem, Me.CollapseMenuItem})
        Me.GridContextMenu.Name = "TreeContextMenuStrip"
        Me.GridContextMenu.Size = New System.Drawing.Size(162, 98)
        '
        'EditMenuItem
        '
        Me.EditMenuItem.Image = ImageResources.GetBitmap42()
        Me.EditMenuItem.Name = "ExpandToolStripMenuItem"
        Me.EditMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.EditMenuItem.Text = "Update"
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "ExpandallToolStripMenuItem"
        Me.MenuSeparator.Size = New System.Drawing.Size(158, 6)
        '
        'ExpandMenuItem
        '
        Me.ExpandMenuItem.Name = "ExpandallToolStripMenuItem1"
        Me.ExpandMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ExpandMenuItem.Text = "Expand All"
        '
        'CollapseMenuItem
        '
        Me.CollapseMenuItem.Name = "CollapseAllToolStripMenuItem"
        Me.CollapseMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CollapseMenuItem.Text = "Collapse All"
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageList.InsertImage(ImageResources.GetBitmap673(), "bom1", GetType(ImageResources), 0)
        Me.ImageList.Images.SetKeyName(0, "bom1")
        Me.ImageList.InsertImage(ImageResources.GetBitmap1052(), "bom2", GetType(ImageResources), 1)
        Me.ImageList.Images.SetKeyName(1, "bom2")
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolBar, Me.MenuBar, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewMenu, Me.ExpandAllItem, Me.CollapseAllItem, Me.OpenItem, Me.ExtraItem, Me.EditItem, Me.AddItem})
        Me.BarManager.MainMenu = Me.MenuBar
        Me.BarManager.MaxItemId = 11
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Tools"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.EditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AddItem)})
        Me.ToolBar.Text = "Tools"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Import"
        Me.ViewMenu.Glyph = ImageResources.GetBitmap410()
        Me.ViewMenu.Id = 1
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExtraItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem)})
        Me.ViewMenu.Name = "StImportBtn"
        Me.ViewMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenItem
        '
        Me.OpenItem.Caption = "Siapkan data"
        Me.OpenItem.Glyph = ImageResources.GetBitmap1123()
        Me.OpenItem.Id = 4
        Me.OpenItem.Name = "SaveBtn"
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExtraItem
        '
        Me.ExtraItem.Caption = "Find"
        Me.ExtraItem.Glyph = ImageResources.BitmapResource027()
        Me.ExtraItem.Id = 5
        Me.ExtraItem.Name = "FindBtn"
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "Expand All"
        Me.ExpandAllItem.Id = 2
        Me.ExpandAllItem.Name = "ImportToDBBtn"
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "Collapse All"
        Me.CollapseAllItem.Id = 3
        Me.CollapseAllItem.Name = "ExportMasterData"
        '
        'EditItem
        '
        Me.EditItem.Caption = "Update"
        Me.EditItem.Glyph = ImageResources.GetBitmap42()
        Me.EditItem.Id = 8
        Me.EditItem.Name = "UpdateMasterData"
        Me.EditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Main menu"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Main menu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        Me.StatusBar.Visible = False
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(828, 55)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 543)
        Me.BottomDock.Size = New System.Drawing.Size(828, 23)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 55)
        Me.LeftDock.Size = New System.Drawing.Size(0, 488)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(828, 55)
        Me.RightDock.Size = New System.Drawing.Size(0, 488)
        '
        'AddItem
        '
        Me.AddItem.Caption = "Update"
        Me.AddItem.Glyph = ImageResources.GetBitmap303()
        Me.AddItem.Id = 10
        Me.AddItem.Name = "deleteBtn"
        Me.AddItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Update"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Update the selected data"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AddItem.SuperTip = SuperToolTip1
        '
        'ServiceBOMForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 566)
        Me.Controls.Add(Me.VirtualTreeListView1)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "ServiceBOMForm"
        Me.Text = "ServiceBOMForm"
        CType(Me.VirtualTreeListView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.ImageList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VirtualTreeListView1 As DevExpress.XtraTreeList.TreeList
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageList As DevExpress.Utils.ImageCollection
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents OpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExtraItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExpandMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollapseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddItem As DevExpress.XtraBars.BarButtonItem
End Class
