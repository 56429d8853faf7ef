<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial NotInheritable Class RecordGridForm49
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim helpSuperTip As New DevExpress.Utils.SuperToolTip()
        Dim helpTitle As New DevExpress.Utils.ToolTipTitleItem()
        Dim helpText As New DevExpress.Utils.ToolTipItem()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm49))
        Dim helpSeparator As New DevExpress.Utils.ToolTipSeparatorItem()
        Dim helpFooter As New DevExpress.Utils.ToolTipTitleItem()
        Dim addRowSuperTip As New DevExpress.Utils.SuperToolTip()
        Dim addRowTitle As New DevExpress.Utils.ToolTipTitleItem()
        Dim addRowText As New DevExpress.Utils.ToolTipItem()
        Dim saveSuperTip As New DevExpress.Utils.SuperToolTip()
        Dim saveTitle As New DevExpress.Utils.ToolTipTitleItem()
        Dim saveText As New DevExpress.Utils.ToolTipItem()
        Dim deleteSuperTip As New DevExpress.Utils.SuperToolTip()
        Dim deleteTitle As New DevExpress.Utils.ToolTipTitleItem()
        Dim deleteText As New DevExpress.Utils.ToolTipItem()
        Dim firstHintSuperTip As New DevExpress.Utils.SuperToolTip()
        Dim firstHintTitle As New DevExpress.Utils.ToolTipTitleItem()
        Dim firstHintText As New DevExpress.Utils.ToolTipItem()
        Dim firstHintSeparator As New DevExpress.Utils.ToolTipSeparatorItem()
        Dim firstHintFooter As New DevExpress.Utils.ToolTipTitleItem()
        Dim thirdHintSuperTip As New DevExpress.Utils.SuperToolTip()
        Dim thirdHintTitle As New DevExpress.Utils.ToolTipTitleItem()
        Dim thirdHintText As New DevExpress.Utils.ToolTipItem()
        Dim thirdHintSeparator As New DevExpress.Utils.ToolTipSeparatorItem()
        Dim thirdHintFooter As New DevExpress.Utils.ToolTipTitleItem()
        Dim fourthHintSuperTip As New DevExpress.Utils.SuperToolTip()
        Dim fourthHintTitle As New DevExpress.Utils.ToolTipTitleItem()
        Dim fourthHintText As New DevExpress.Utils.ToolTipItem()
        Dim fourthHintSeparator As New DevExpress.Utils.ToolTipSeparatorItem()
        Dim fourthHintFooter As New DevExpress.Utils.ToolTipTitleItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToggleHeaderItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ThirdHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FourthHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenRecordMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenLinkedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleHeaderItem, Me.DeleteItem, Me.FindPanelItem, Me.PreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.HelpItem, Me.SaveItem, Me.PrintPreviewItem, Me.AddRowItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 19
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Menu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "&Save and Refresh"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "&Find Panel"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "&Filter Row"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Create Delete"
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HelpItem
        '
        Me.HelpItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HelpItem.Glyph = ImageResources.GetBitmap49()
        Me.HelpItem.Id = 9
        Me.HelpItem.Name = "HelpItem"
        Me.HelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        helpTitle.Text = ""
        helpText.LeftIndent = 6
        helpText.Text = resources.GetString("qqg.SuperTip")
        helpFooter.LeftIndent = 6
        helpFooter.Text = "Press F1 for more Help"
        helpSuperTip.Items.Add(helpTitle)
        helpSuperTip.Items.Add(helpText)
        helpSuperTip.Items.Add(helpSeparator)
        helpSuperTip.Items.Add(helpFooter)
        Me.HelpItem.SuperTip = helpSuperTip
        Me.HelpItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status Bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status Bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = "Add New Row"
        Me.AddRowItem.Glyph = ImageResources.GetBitmap303()
        Me.AddRowItem.Id = 14
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        addRowTitle.Text = ""
        addRowText.LeftIndent = 6
        addRowText.Text = ""
        addRowSuperTip.Items.Add(addRowTitle)
        addRowSuperTip.Items.Add(addRowText)
        Me.AddRowItem.SuperTip = addRowSuperTip
        Me.AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Save"
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        saveTitle.Text = ""
        saveText.LeftIndent = 6
        saveText.Text = ""
        saveSuperTip.Items.Add(saveTitle)
        saveSuperTip.Items.Add(saveText)
        Me.SaveItem.SuperTip = saveSuperTip
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Refresh"
        Me.DeleteItem.Glyph = ImageResources.BitmapResource008()
        Me.DeleteItem.Id = 4
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        deleteTitle.Text = ""
        deleteText.LeftIndent = 6
        deleteText.Text = ""
        deleteSuperTip.Items.Add(deleteTitle)
        deleteSuperTip.Items.Add(deleteText)
        Me.DeleteItem.SuperTip = deleteSuperTip
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(525, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 493)
        Me.BottomDock.Size = New System.Drawing.Size(525, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Size = New System.Drawing.Size(0, 469)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(525, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 469)
        '
        'ToggleHeaderItem
        '
        Me.ToggleHeaderItem.Caption = "&Reset Grid"
        Me.ToggleHeaderItem.Id = 1
        Me.ToggleHeaderItem.Name = "ToggleHeaderItem"
        '
        'PreviewItem
        '
        Me.PreviewItem.Caption = "Create Delete"
        Me.PreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PreviewItem.Id = 6
        Me.PreviewItem.Name = "PreviewItem"
        Me.PreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FirstHintItem
        '
        Me.FirstHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FirstHintItem.Glyph = ImageResources.GetBitmap49()
        Me.FirstHintItem.Id = 9
        Me.FirstHintItem.Name = "FirstHintItem"
        Me.FirstHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        firstHintTitle.Text = ""
        firstHintText.Appearance.Image = ImageResources.GetBitmap48()
        firstHintText.Appearance.Options.UseImage = True
        firstHintText.Image = ImageResources.GetBitmap48()
        firstHintText.LeftIndent = 6
        firstHintText.Text = resources.GetString("")
        firstHintFooter.LeftIndent = 6
        firstHintFooter.Text = ""
        firstHintSuperTip.Items.Add(firstHintTitle)
        firstHintSuperTip.Items.Add(firstHintText)
        firstHintSuperTip.Items.Add(firstHintSeparator)
        firstHintSuperTip.Items.Add(firstHintFooter)
        Me.FirstHintItem.SuperTip = firstHintSuperTip
        Me.FirstHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ThirdHintItem
        '
        Me.ThirdHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ThirdHintItem.Glyph = ImageResources.GetBitmap49()
        Me.ThirdHintItem.Id = 9
        Me.ThirdHintItem.Name = "ThirdHintItem"
        Me.ThirdHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        thirdHintTitle.Text = ""
        thirdHintText.Appearance.Image = ImageResources.GetBitmap48()
        thirdHintText.Appearance.Options.UseImage = True
        thirdHintText.Image = ImageResources.GetBitmap48()
        thirdHintText.LeftIndent = 6
        thirdHintText.Text = resources.GetString("")
        thirdHintFooter.LeftIndent = 6
        thirdHintFooter.Text = ""
        thirdHintSuperTip.Items.Add(thirdHintTitle)
        thirdHintSuperTip.Items.Add(thirdHintText)
        thirdHintSuperTip.Items.Add(thirdHintSeparator)
        thirdHintSuperTip.Items.Add(thirdHintFooter)
        Me.ThirdHintItem.SuperTip = thirdHintSuperTip
        Me.ThirdHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'FourthHintItem
        '
        Me.FourthHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FourthHintItem.Glyph = ImageResources.GetBitmap49()
        Me.FourthHintItem.Id = 9
        Me.FourthHintItem.Name = "FourthHintItem"
        Me.FourthHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        fourthHintTitle.Text = ""
        fourthHintText.Appearance.Image = ImageResources.GetBitmap48()
        fourthHintText.Appearance.Options.UseImage = True
        fourthHintText.Image = ImageResources.GetBitmap48()
        fourthHintText.LeftIndent = 6
        fourthHintText.Text = resources.GetString("")
        fourthHintFooter.LeftIndent = 6
        fourthHintFooter.Text = ""
        fourthHintSuperTip.Items.Add(fourthHintTitle)
        fourthHintSuperTip.Items.Add(fourthHintText)
        fourthHintSuperTip.Items.Add(fourthHintSeparator)
        fourthHintSuperTip.Items.Add(fourthHintFooter)
        Me.FourthHintItem.SuperTip = fourthHintSuperTip
        Me.FourthHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGrid
        '
        Me.DataGrid.ContextMenuStrip = Me.GridContextMenu
        Me.DataGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGrid.Location = New System.Drawing.Point(0, 24)
        Me.DataGrid.MainView = Me.MainView
        Me.DataGrid.Name = "DataGrid"
        Me.DataGrid.Size = New System.Drawing.Size(525, 469)
        Me.DataGrid.TabIndex = 4
        Me.DataGrid.UseEmbeddedNavigator = True
        Me.DataGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.FirstMenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.SecondMenuSeparator, Me.OpenRecordMenuItem, Me.OpenLinkedMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(211, 170)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = "AddRowMenuItem"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.AddRowMenuItem.Text = "Add New Row"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.DeleteMenuItem.Text = "Refresh"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SaveMenuItem.Text = "Save"
        '
        'FirstMenuSeparator
        '
        Me.FirstMenuSeparator.Name = "FirstMenuSeparator"
        Me.FirstMenuSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SelectAllMenuItem.Text = "Select All"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ClearSelectionMenuItem.Text = "Un Select"
        '
        'SecondMenuSeparator
        '
        Me.SecondMenuSeparator.Name = "SecondMenuSeparator"
        Me.SecondMenuSeparator.Size = New System.Drawing.Size(207, 6)
        '
        'OpenRecordMenuItem
        '
        Me.OpenRecordMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenRecordMenuItem.Name = "OpenRecordMenuItem"
        Me.OpenRecordMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenRecordMenuItem.Text = "Validate and Refresh"
        '
        'OpenLinkedMenuItem
        '
        Me.OpenLinkedMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenLinkedMenuItem.Name = "OpenLinkedMenuItem"
        Me.OpenLinkedMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.OpenLinkedMenuItem.Text = "Validate and Save"
        '
        'MainView
        '
        Me.MainView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainView.ColumnPanelRowHeight = 45
        Me.MainView.GridControl = Me.DataGrid
        Me.MainView.Name = "MainView"
        Me.MainView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainView.OptionsSelection.MultiSelect = True
        Me.MainView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainView.OptionsView.EnableAppearanceOddRow = True
        Me.MainView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainView.OptionsView.RowAutoHeight = True
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm49
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.DataGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "RecordGridForm49"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maintenance Manager"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToggleHeaderItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FirstHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ThirdHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FourthHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenRecordMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLinkedMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
