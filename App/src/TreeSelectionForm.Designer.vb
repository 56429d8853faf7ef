#Region "Developer Express Code"
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TreeSelectionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TreeSelectionForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.DataTree = New DevExpress.XtraTreeList.TreeList()
        Me.TreeContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpandAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollapseAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.IconImages = New DevExpress.Utils.ImageCollection(Me.components)
        Me.MenuBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TitleItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        CType(Me.DataTree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TreeContextMenu.SuspendLayout()
        CType(Me.IconImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataTree
        '
        Me.DataTree.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DataTree.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.DataTree.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.DataTree.ColumnPanelRowHeight = 35
        Me.DataTree.ContextMenuStrip = Me.TreeContextMenu
        Me.DataTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataTree.Location = New System.Drawing.Point(0, 47)
        Me.DataTree.Name = "DataTree"
        Me.DataTree.OptionsBehavior.Editable = False
        Me.DataTree.OptionsView.AutoWidth = False
        Me.DataTree.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.DataTree.OptionsView.EnableAppearanceEvenRow = True
        Me.DataTree.OptionsView.EnableAppearanceOddRow = True
        Me.DataTree.OptionsView.ShowAutoFilterRow = True
        Me.DataTree.OptionsView.TreeLineStyle = CType(23, DevExpress.XtraTreeList.LineStyle)
        Me.DataTree.SelectImageList = Me.IconImages
        Me.DataTree.Size = New System.Drawing.Size(971, 499)
        Me.DataTree.TabIndex = 0
        Me.DataTree.TreeLevelWidth = 30
        '
        'TreeContextMenu
        '
        Me.TreeContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveMenu, Me.SecondMenuSeparator, Me.CheckAllMenu, Me.UncheckAllMenu, Me.FirstMenuSeparator, Me.ExpandAllMenu, Me.CollapseAllMenu})
        Me.TreeContextMenu.Name = "TreeContextMenu"
        Me.TreeContextMenu.Size = New System.Drawing.Size(173, 126)
        '
        'SaveMenu
        '
        Me.SaveMenu.Image = ImageResources.GetBitmap42()
        Me.SaveMenu.Name = "SaveMenu"
        Me.SaveMenu.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenu.Text = "Refresh"
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = "SecondMenuSeparator"
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'CheckAllMenu
        '
        Me.CheckAllMenu.Image = ImageResources.GetBitmap1123()
        Me.CheckAllMenu.Name = "CheckAllMenu"
        Me.CheckAllMenu.Size = New System.Drawing.Size(172, 22)
        Me.CheckAllMenu.Text = "Check All"
        '
        'UncheckAllMenu
        '
        Me.UncheckAllMenu.Image = ImageResources.BitmapResource026()
        Me.UncheckAllMenu.Name = "UncheckAllMenu"
        Me.UncheckAllMenu.Size = New System.Drawing.Size(172, 22)
        Me.UncheckAllMenu.Text = "Uncheck All"
        '
        'FirstMenuSeparator
        '
        Me.FirstMenuSeparator.Name = "FirstMenuSeparator"
        Me.FirstMenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'ExpandAllMenu
        '
        Me.ExpandAllMenu.Name = "ExpandAllMenu"
        Me.ExpandAllMenu.Size = New System.Drawing.Size(172, 22)
        Me.ExpandAllMenu.Text = "Expand"
        '
        'CollapseAllMenu
        '
        Me.CollapseAllMenu.Name = "CollapseAllMenu"
        Me.CollapseAllMenu.Size = New System.Drawing.Size(172, 22)
        Me.CollapseAllMenu.Text = "Collapse"
        '
        'IconImages
        '
        Me.IconImages.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.IconImages.InsertImage(ImageResources.BitmapResource087(), "layers_3", GetType(ImageResources), 0)
        Me.IconImages.Images.SetKeyName(0, "layers_3")
        Me.IconImages.InsertImage(ImageResources.LoadBitmap072(), "list_1", GetType(ImageResources), 1)
        Me.IconImages.Images.SetKeyName(1, "list_1")
        '
        'MenuBarManager
        '
        Me.MenuBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.MainMenuBar, Me.StatusBar})
        Me.MenuBarManager.DockControls.Add(Me.TopDock)
        Me.MenuBarManager.DockControls.Add(Me.BottomDock)
        Me.MenuBarManager.DockControls.Add(Me.LeftDock)
        Me.MenuBarManager.DockControls.Add(Me.RightDock)
        Me.MenuBarManager.Form = Me
        Me.MenuBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewMenu, Me.ExpandItem, Me.CollapseItem, Me.CheckAllItem, Me.UncheckAllItem, Me.TitleItem, Me.CountItem, Me.SaveItem})
        Me.MenuBarManager.MainMenu = Me.MainMenuBar
        Me.MenuBarManager.MaxItemId = 10
        Me.MenuBarManager.StatusBar = Me.StatusBar
        '
        'TopBar
        '
        Me.TopBar.BarName = "Custom 3"
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 1
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.FloatLocation = New System.Drawing.Point(1018, 134)
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.TitleItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem)})
        Me.TopBar.Offset = 3
        Me.TopBar.Text = "Custom 3"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Actions"
        Me.ViewMenu.Id = 1
        Me.ViewMenu.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem)})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = "Check All"
        Me.CheckAllItem.Id = 4
        Me.CheckAllItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.CheckAllItem.Name = "CheckAllItem"
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = "Uncheck All"
        Me.UncheckAllItem.Id = 5
        Me.UncheckAllItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckAllItem.Name = "UncheckAllItem"
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = "Expand"
        Me.ExpandItem.Id = 2
        Me.ExpandItem.Name = "ExpandItem"
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = "Collapse"
        Me.CollapseItem.Id = 3
        Me.CollapseItem.Name = "CollapseItem"
        '
        'TitleItem
        '
        Me.TitleItem.Caption = "BarStaticItem1"
        Me.TitleItem.Id = 6
        Me.TitleItem.Name = "TitleItem"
        '
        'CountItem
        '
        Me.CountItem.Caption = "Laden"
        Me.CountItem.Id = 7
        Me.CountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CountItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountItem.Name = "CountItem"
        Me.CountItem.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Refresh"
        Me.SaveItem.Id = 8
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Refresh"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.SaveItem.SuperTip = SuperToolTip1
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Custom 4"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Custom 4"
        Me.StatusBar.Visible = False
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MenuBarManager
        Me.TopDock.Size = New System.Drawing.Size(971, 47)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 546)
        Me.BottomDock.Manager = Me.MenuBarManager
        Me.BottomDock.Size = New System.Drawing.Size(971, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 47)
        Me.LeftDock.Manager = Me.MenuBarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 499)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(971, 47)
        Me.RightDock.Manager = Me.MenuBarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 499)
        '
        'TreeSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 566)
        Me.Controls.Add(Me.DataTree)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "TreeSelectionForm"
        Me.Text = "TreeSelectionForm"
        CType(Me.DataTree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TreeContextMenu.ResumeLayout(False)
        CType(Me.IconImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataTree As DevExpress.XtraTreeList.TreeList
    Friend WithEvents MenuBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents TopBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents IconImages As DevExpress.Utils.ImageCollection
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TitleItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CheckAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExpandAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollapseAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
End Class
#End Region
