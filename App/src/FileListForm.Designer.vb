<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FileListForm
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
        Me.FileGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ConfirmMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenExplorerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Bars = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.PathItem = New DevExpress.XtraBars.BarStaticItem()
        Me.OpenExplorerButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ConfirmButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ViewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        CType(Me.FileView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bars, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FileGrid
        '
        Me.FileGrid.ContextMenuStrip = Me.RowContextMenu
        Me.FileGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FileGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.FileGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.FileGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.FileGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.FileGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FileGrid.Location = New System.Drawing.Point(0, 53)
        Me.FileGrid.MainView = Me.FileView
        Me.FileGrid.Name = "GridControl1"
        Me.FileGrid.Size = New System.Drawing.Size(579, 340)
        Me.FileGrid.TabIndex = 5
        Me.FileGrid.UseEmbeddedNavigator = True
        Me.FileGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FileView})
        '
        'RowContextMenu
        '
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfirmMenuItem, Me.DeleteMenuItem, Me.OpenExplorerMenuItem, Me.ViewMenuItem})
        Me.RowContextMenu.Name = "ContextMenuStrip1"
        Me.RowContextMenu.Size = New System.Drawing.Size(244, 92)
        '
        'ConfirmMenuItem
        '
        Me.ConfirmMenuItem.Image = ImageResources.GetBitmap1123()
        Me.ConfirmMenuItem.Name = "BukkaToolStripMenuItem"
        Me.ConfirmMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ConfirmMenuItem.Text = "Bukka Lokasi"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "SalinLokasiToolStripMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.DeleteMenuItem.Text = "Salin Lokasi"
        '
        'OpenExplorerMenuItem
        '
        Me.OpenExplorerMenuItem.Image = ImageResources.BitmapResource083()
        Me.OpenExplorerMenuItem.Name = "SatukanDirektoriToolStripMenuItem"
        Me.OpenExplorerMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.OpenExplorerMenuItem.Text = "Satukan Direktori"
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Image = ImageResources.BitmapResource024()
        Me.ViewMenuItem.Name = "HapusDirektoriToolStripMenuItem"
        Me.ViewMenuItem.Size = New System.Drawing.Size(243, 22)
        Me.ViewMenuItem.Text = "Hapus Direktori"
        '
        'FileView
        '
        Me.FileView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FileView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FileView.ColumnPanelRowHeight = 40
        Me.FileView.GridControl = Me.FileGrid
        Me.FileView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.FileView.IndicatorWidth = 20
        Me.FileView.Name = "GridView1"
        Me.FileView.OptionsBehavior.AllowIncrementalSearch = True
        Me.FileView.OptionsBehavior.Editable = False
        Me.FileView.OptionsBehavior.ReadOnly = True
        Me.FileView.OptionsCustomization.AllowGroup = False
        Me.FileView.OptionsCustomization.AllowRowSizing = True
        Me.FileView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.FileView.OptionsView.ColumnAutoWidth = False
        Me.FileView.OptionsView.EnableAppearanceEvenRow = True
        Me.FileView.OptionsView.EnableAppearanceOddRow = True
        Me.FileView.OptionsView.RowAutoHeight = True
        Me.FileView.OptionsView.ShowGroupPanel = False
        '
        'Bars
        '
        Me.Bars.AllowCustomization = False
        Me.Bars.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolBar, Me.MenuBar, Me.StatusBar})
        Me.Bars.DockControls.Add(Me.TopDock)
        Me.Bars.DockControls.Add(Me.BottomDock)
        Me.Bars.DockControls.Add(Me.LeftDock)
        Me.Bars.DockControls.Add(Me.RightDock)
        Me.Bars.Form = Me
        Me.Bars.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ConfirmButton, Me.DeleteButton, Me.PathItem, Me.OpenExplorerButton, Me.ViewButton})
        Me.Bars.MainMenu = Me.MenuBar
        Me.Bars.MaxItemId = 5
        Me.Bars.StatusBar = Me.StatusBar
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Tools"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.PathItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenExplorerButton)})
        Me.ToolBar.Text = "Tools"
        '
        'PathItem
        '
        Me.PathItem.Caption = "Label"
        Me.PathItem.Id = 2
        Me.PathItem.ImageOptions.Image = ImageResources.GetBitmap0732()
        Me.PathItem.Name = "BarStaticItem1"
        Me.PathItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenExplorerButton
        '
        Me.OpenExplorerButton.Caption = "Satukan Direktori"
        Me.OpenExplorerButton.Id = 3
        Me.OpenExplorerButton.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.OpenExplorerButton.Name = "BarButtonItem2"
        Me.OpenExplorerButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ConfirmButton), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewButton, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Caption = "Bukka Lokasi"
        Me.ConfirmButton.Id = 0
        Me.ConfirmButton.ImageOptions.Image = ImageResources.GetBitmap1123()
        Me.ConfirmButton.Name = "BarButtonItem1"
        Me.ConfirmButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DeleteButton
        '
        Me.DeleteButton.Caption = "Salin Lokasi"
        Me.DeleteButton.Id = 1
        Me.DeleteButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteButton.Name = "BarButtonItem3"
        Me.DeleteButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewButton
        '
        Me.ViewButton.Caption = "Hapus Direktori"
        Me.ViewButton.Id = 4
        Me.ViewButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ViewButton.Name = "BarButtonItem4"
        Me.ViewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.Bars
        Me.TopDock.Size = New System.Drawing.Size(579, 53)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 393)
        Me.BottomDock.Manager = Me.Bars
        Me.BottomDock.Size = New System.Drawing.Size(579, 26)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 53)
        Me.LeftDock.Manager = Me.Bars
        Me.LeftDock.Size = New System.Drawing.Size(0, 340)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(579, 53)
        Me.RightDock.Manager = Me.Bars
        Me.RightDock.Size = New System.Drawing.Size(0, 340)
        '
        'FileListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(579, 419)
        Me.Controls.Add(Me.FileGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FileListForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pengaturan Lokasi Situs (Mode Khusus)"
        Me.TopMost = True
        CType(Me.FileGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        CType(Me.FileView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bars, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FileGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents FileView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RowContextMenu As ContextMenuStrip
    Friend WithEvents ConfirmMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents Bars As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents ConfirmButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OpenExplorerMenuItem As ToolStripMenuItem
    Friend WithEvents PathItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents OpenExplorerButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewMenuItem As ToolStripMenuItem
    Friend WithEvents ViewButton As DevExpress.XtraBars.BarButtonItem
End Class
