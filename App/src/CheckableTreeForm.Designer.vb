<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckableTreeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckableTreeForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Tr_Sel = New DevExpress.XtraTreeList.TreeList()
        Me.GridMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TopSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UncheckAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BottomSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpandMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollapseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Icons = New DevExpress.Utils.ImageCollection(Me.components)
        Me.MenuManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ToolsBar = New DevExpress.XtraBars.Bar()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UncheckAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CountLabel = New DevExpress.XtraBars.BarStaticItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        CType(Me.Tr_Sel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridMenu.SuspendLayout()
        CType(Me.Icons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MenuManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tr_Sel
        '
        Me.Tr_Sel.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.Tr_Sel.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.Tr_Sel.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.Tr_Sel.ColumnPanelRowHeight = 35
        Me.Tr_Sel.ContextMenuStrip = Me.GridMenu
        Me.Tr_Sel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tr_Sel.Location = New System.Drawing.Point(0, 47)
        Me.Tr_Sel.Name = "Tr_Sel"
        Me.Tr_Sel.OptionsBehavior.Editable = False
        Me.Tr_Sel.OptionsView.AutoWidth = False
        Me.Tr_Sel.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.Tr_Sel.OptionsView.EnableAppearanceEvenRow = True
        Me.Tr_Sel.OptionsView.EnableAppearanceOddRow = True
        Me.Tr_Sel.OptionsView.ShowAutoFilterRow = True
        Me.Tr_Sel.OptionsView.TreeLineStyle = CType(23, DevExpress.XtraTreeList.LineStyle)
        Me.Tr_Sel.SelectImageList = Me.Icons
        Me.Tr_Sel.Size = New System.Drawing.Size(952, 499)
        Me.Tr_Sel.TabIndex = 0
        Me.Tr_Sel.TreeLevelWidth = 30
        '
        'GridMenu
        '
        Me.GridMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveMenuItem, Me.TopSeparator, Me.CheckAllMenuItem, Me.UncheckAllMenuItem, Me.BottomSeparator, Me.ExpandMenuItem, Me.CollapseMenuItem})
        Me.GridMenu.Name = "GridMenu"
        Me.GridMenu.Size = New System.Drawing.Size(173, 126)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.GetBitmap42()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = "Lancer importation"
        '
        'TopSeparator
        '
        Me.TopSeparator.Name = "TopSeparator"
        Me.TopSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'CheckAllMenuItem
        '
        Me.CheckAllMenuItem.Image = ImageResources.GetBitmap1123()
        Me.CheckAllMenuItem.Name = "CheckAllMenuItem"
        Me.CheckAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.CheckAllMenuItem.Text = "Choisir tout"
        '
        'UncheckAllMenuItem
        '
        Me.UncheckAllMenuItem.Image = ImageResources.BitmapResource026()
        Me.UncheckAllMenuItem.Name = "UncheckAllMenuItem"
        Me.UncheckAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.UncheckAllMenuItem.Text = "Décocher tout"
        '
        'BottomSeparator
        '
        Me.BottomSeparator.Name = "BottomSeparator"
        Me.BottomSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'ExpandMenuItem
        '
        Me.ExpandMenuItem.Name = "ExpandMenuItem"
        Me.ExpandMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ExpandMenuItem.Text = "Tout Développer"
        '
        'CollapseMenuItem
        '
        Me.CollapseMenuItem.Name = "CollapseMenuItem"
        Me.CollapseMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.CollapseMenuItem.Text = "Tout réduire"
        '
        'Icons
        '
        Me.Icons.ImageStream = CType(resources.GetObject("Icons.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.Icons.InsertImage(ImageResources.BitmapResource087(), "BitmapResource087", GetType(ImageResources), 0)
        Me.Icons.Images.SetKeyName(0, "BitmapResource087")
        Me.Icons.InsertImage(ImageResources.LoadBitmap072(), "LoadBitmap072", GetType(ImageResources), 1)
        Me.Icons.Images.SetKeyName(1, "LoadBitmap072")
        '
        'MenuManager
        '
        Me.MenuManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolsBar, Me.MainMenuBar, Me.StatusBar})
        Me.MenuManager.DockControls.Add(Me.TopDock)
        Me.MenuManager.DockControls.Add(Me.BottomDock)
        Me.MenuManager.DockControls.Add(Me.LeftDock)
        Me.MenuManager.DockControls.Add(Me.RightDock)
        Me.MenuManager.Form = Me
        Me.MenuManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ViewMenu, Me.ExpandItem, Me.CollapseItem, Me.CheckAllItem, Me.UncheckAllItem, Me.InfoItem, Me.CountLabel, Me.SaveItem})
        Me.MenuManager.MainMenu = Me.MainMenuBar
        Me.MenuManager.MaxItemId = 10
        Me.MenuManager.StatusBar = Me.StatusBar
        '
        'ToolsBar
        '
        Me.ToolsBar.BarName = "Outils"
        Me.ToolsBar.DockCol = 0
        Me.ToolsBar.DockRow = 1
        Me.ToolsBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolsBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CountLabel), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem)})
        Me.ToolsBar.Text = "Outils"
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = "Sélection"
        Me.ViewMenu.Id = 1
        Me.ViewMenu.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CheckAllItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.UncheckAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseItem)})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CheckAllItem
        '
        Me.CheckAllItem.Caption = "Choisir tout"
        Me.CheckAllItem.Id = 4
        Me.CheckAllItem.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.CheckAllItem.Name = "CheckAllItem"
        Me.CheckAllItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UncheckAllItem
        '
        Me.UncheckAllItem.Caption = "Décocher tout"
        Me.UncheckAllItem.Id = 5
        Me.UncheckAllItem.ImageOptions.Image = ImageResources.BitmapResource027()
        Me.UncheckAllItem.Name = "UncheckAllItem"
        '
        'ExpandItem
        '
        Me.ExpandItem.Caption = "Tout Développer"
        Me.ExpandItem.Id = 2
        Me.ExpandItem.Name = "ExpandItem"
        '
        'CollapseItem
        '
        Me.CollapseItem.Caption = "Tout réduire"
        Me.CollapseItem.Id = 3
        Me.CollapseItem.Name = "CollapseItem"
        '
        'InfoItem
        '
        Me.InfoItem.Caption = "Processus en cours : "
        Me.InfoItem.Id = 6
        Me.InfoItem.Name = "InfoItem"
        '
        'CountLabel
        '
        Me.CountLabel.Caption = "0"
        Me.CountLabel.Id = 7
        Me.CountLabel.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountLabel.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.CountLabel.ItemAppearance.Normal.Options.UseFont = True
        Me.CountLabel.ItemAppearance.Normal.Options.UseForeColor = True
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Lancer importation"
        Me.SaveItem.Id = 8
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Importation"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        Me.SaveItem.SuperTip = SuperToolTip1
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Menu principal"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Menu principal"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Barre d'état"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Barre d'état"
        Me.StatusBar.Visible = False
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MenuManager
        Me.TopDock.Size = New System.Drawing.Size(952, 47)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 546)
        Me.BottomDock.Manager = Me.MenuManager
        Me.BottomDock.Size = New System.Drawing.Size(952, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 47)
        Me.LeftDock.Manager = Me.MenuManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 499)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(952, 47)
        Me.RightDock.Manager = Me.MenuManager
        Me.RightDock.Size = New System.Drawing.Size(0, 499)
        '
        'CheckableTreeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 566)
        Me.Controls.Add(Me.Tr_Sel)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "CheckableTreeForm"
        Me.Text = "CheckableTreeForm"
        CType(Me.Tr_Sel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridMenu.ResumeLayout(False)
        CType(Me.Icons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MenuManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tr_Sel As DevExpress.XtraTreeList.TreeList
    Friend WithEvents MenuManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolsBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents Icons As DevExpress.Utils.ImageCollection
    Friend WithEvents ViewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExpandItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UncheckAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents InfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UncheckAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BottomSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExpandMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollapseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopSeparator As System.Windows.Forms.ToolStripSeparator
End Class
