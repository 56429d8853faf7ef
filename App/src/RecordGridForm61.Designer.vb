<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class RecordGridForm61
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm61))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarMainMenu = New DevExpress.XtraBars.Bar()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainHelpStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStatus = New DevExpress.XtraBars.Bar()
        Me.NewRowButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteRowsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.HelpStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.HelpStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.RecordsGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenRecordsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditFirstTextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditSecondTextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMainMenu, Me.BarStatus})
        Me.BarManager1.DockControls.Add(Me.BarDockControlTop)
        Me.BarManager1.DockControls.Add(Me.BarDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.BarDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.BarDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem1, Me.DeleteRowsButton, Me.FindPanelCheckItem, Me.PrintButton, Me.RefreshButton, Me.AutoFilterCheckItem, Me.MainHelpStaticItem, Me.SaveButton, Me.PreviewButton, Me.NewRowButton, Me.HelpBarButton})
        Me.BarManager1.MainMenu = Me.BarMainMenu
        Me.BarManager1.MaxItemId = 16
        Me.BarManager1.StatusBar = Me.BarStatus
        '
        'BarMainMenu
        '
        Me.BarMainMenu.BarName = "Main menu"
        Me.BarMainMenu.DockCol = 0
        Me.BarMainMenu.DockRow = 0
        Me.BarMainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarMainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.MainHelpStaticItem)})
        Me.BarMainMenu.OptionsBar.AllowQuickCustomization = False
        Me.BarMainMenu.OptionsBar.DrawDragBorder = False
        Me.BarMainMenu.OptionsBar.MultiLine = True
        Me.BarMainMenu.OptionsBar.UseWholeRow = True
        Me.BarMainMenu.Text = "Main menu"
        '
        'RefreshButton
        '
        Me.RefreshButton.Caption = "Πληκτρολογήστε για αναζήτηση.."
        Me.RefreshButton.Id = 7
        Me.RefreshButton.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshButton.Name = "BarButtonItem4"
        Me.RefreshButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelCheckItem
        '
        Me.FindPanelCheckItem.AllowRightClickInMenu = False
        Me.FindPanelCheckItem.Caption = "Φίλτρα"
        Me.FindPanelCheckItem.Id = 5
        Me.FindPanelCheckItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelCheckItem.Name = "BarButtonItem2"
        Me.FindPanelCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterCheckItem
        '
        Me.AutoFilterCheckItem.Caption = "Αναζήτηση"
        Me.AutoFilterCheckItem.Id = 8
        Me.AutoFilterCheckItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterCheckItem.Name = "BarButtonItem6"
        Me.AutoFilterCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PreviewButton
        '
        Me.PreviewButton.Caption = "Προεπισκόπηση"
        Me.PreviewButton.Id = 12
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Name = "BarButtonItem9"
        Me.PreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MainHelpStaticItem
        '
        Me.MainHelpStaticItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.MainHelpStaticItem.Id = 9
        Me.MainHelpStaticItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.MainHelpStaticItem.Name = "BarStaticItem4"
        Me.MainHelpStaticItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Βοηθεια (F1)"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "<b>Βοηθεια (F1)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.MainHelpStaticItem.SuperTip = SuperToolTip1
        '
        'BarStatus
        '
        Me.BarStatus.BarName = "Status bar"
        Me.BarStatus.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BarStatus.DockCol = 0
        Me.BarStatus.DockRow = 0
        Me.BarStatus.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarStatus.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.NewRowButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteRowsButton), New DevExpress.XtraBars.LinkPersistInfo(Me.HelpBarButton, True)})
        Me.BarStatus.OptionsBar.AllowQuickCustomization = False
        Me.BarStatus.OptionsBar.DrawDragBorder = False
        Me.BarStatus.OptionsBar.UseWholeRow = True
        Me.BarStatus.Text = "Status bar"
        '
        'NewRowButton
        '
        Me.NewRowButton.Caption = "Διαγραφή"
        Me.NewRowButton.Id = 14
        Me.NewRowButton.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.NewRowButton.Name = "BarButtonItem11"
        Me.NewRowButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Διαγραφή"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Συντόμευση πληκτρολογίου: F5"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.NewRowButton.SuperTip = SuperToolTip2
        '
        'SaveButton
        '
        Me.SaveButton.Caption = "Εξαγωγή"
        Me.SaveButton.Id = 11
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Name = "BarButtonItem8"
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Εξαγωγή"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Συντόμευση πληκτρολογίου: F6"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveButton.SuperTip = SuperToolTip3
        '
        'PrintButton
        '
        Me.PrintButton.Caption = "Διαμόρφωση"
        Me.PrintButton.Id = 4
        Me.PrintButton.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.PrintButton.Name = "BarButtonItem3"
        Me.PrintButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Διαμόρφωση"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Προεπισκόπηση εκτύπωσης της λίστας"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.PrintButton.SuperTip = SuperToolTip4
        '
        'HelpBarButton
        '
        Me.HelpBarButton.Caption = "Βοήθεια"
        Me.HelpBarButton.Id = 15
        Me.HelpBarButton.ImageOptions.Image = ImageResources.GetBitmap0992()
        Me.HelpBarButton.Name = "BarButtonItem12"
        Me.HelpBarButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControlTop
        '
        Me.BarDockControlTop.CausesValidation = False
        Me.BarDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControlTop.Manager = Me.BarManager1
        Me.BarDockControlTop.Size = New System.Drawing.Size(907, 24)
        '
        'BarDockControlBottom
        '
        Me.BarDockControlBottom.CausesValidation = False
        Me.BarDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControlBottom.Location = New System.Drawing.Point(0, 500)
        Me.BarDockControlBottom.Manager = Me.BarManager1
        Me.BarDockControlBottom.Size = New System.Drawing.Size(907, 26)
        '
        'BarDockControlLeft
        '
        Me.BarDockControlLeft.CausesValidation = False
        Me.BarDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.BarDockControlLeft.Manager = Me.BarManager1
        Me.BarDockControlLeft.Size = New System.Drawing.Size(0, 476)
        '
        'BarDockControlRight
        '
        Me.BarDockControlRight.CausesValidation = False
        Me.BarDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControlRight.Location = New System.Drawing.Point(907, 24)
        Me.BarDockControlRight.Manager = Me.BarManager1
        Me.BarDockControlRight.Size = New System.Drawing.Size(0, 476)
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "BarCheckItem1"
        Me.BarCheckItem1.Id = 1
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'DeleteRowsButton
        '
        Me.DeleteRowsButton.Caption = "Προεπισκόπηση"
        Me.DeleteRowsButton.Id = 6
        Me.DeleteRowsButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.DeleteRowsButton.Name = "BarButtonItem1"
        Me.DeleteRowsButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HelpStaticItem1
        '
        Me.HelpStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HelpStaticItem1.Id = 9
        Me.HelpStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HelpStaticItem1.Name = "BarStaticItem2"
        Me.HelpStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Βοηθεια (F1)"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "<b>Βοηθεια (F1)"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.HelpStaticItem1.SuperTip = SuperToolTip5
        '
        'HelpStaticItem2
        '
        Me.HelpStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HelpStaticItem2.Id = 9
        Me.HelpStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HelpStaticItem2.Name = "BarStaticItem1"
        Me.HelpStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Βοηθεια (F1)"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "<b>Βοηθεια (F1)"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.HelpStaticItem2.SuperTip = SuperToolTip6
        '
        'HelpStaticItem3
        '
        Me.HelpStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HelpStaticItem3.Id = 9
        Me.HelpStaticItem3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HelpStaticItem3.Name = "BarStaticItem5"
        Me.HelpStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Βοηθεια (F1)"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "<b>Βοηθεια (F1)"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.HelpStaticItem3.SuperTip = SuperToolTip7
        '
        'RecordsGrid
        '
        Me.RecordsGrid.ContextMenuStrip = Me.GridContextMenu
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordsGrid.Location = New System.Drawing.Point(0, 24)
        Me.RecordsGrid.MainView = Me.RecordsView
        Me.RecordsGrid.Name = "GridControl1"
        Me.RecordsGrid.Size = New System.Drawing.Size(907, 476)
        Me.RecordsGrid.TabIndex = 4
        Me.RecordsGrid.UseEmbeddedNavigator = True
        Me.RecordsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewRowMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.MenuSeparator1, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.MenuSeparator2, Me.OpenRecordsMenuItem, Me.MenuSeparator3, Me.EditFirstTextMenuItem, Me.EditSecondTextMenuItem, Me.MenuSeparator4, Me.HelpMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(209, 226)
        '
        'NewRowMenuItem
        '
        Me.NewRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.NewRowMenuItem.Name = "ToolStripMenuItem3"
        Me.NewRowMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.NewRowMenuItem.Text = "Διαγραφή"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "ToolStripMenuItem2"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.DeleteMenuItem.Text = "Διαμόρφωση"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "ToolStripMenuItem1"
        Me.SaveMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SaveMenuItem.Text = "Εξαγωγή"
        '
        'MenuSeparator1
        '
        Me.MenuSeparator1.Name = "ToolStripSeparator8"
        Me.MenuSeparator1.Size = New System.Drawing.Size(205, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "ToolStripMenuItem10"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.SelectAllMenuItem.Text = "Αποστολή"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ToolStripMenuItem4"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ClearSelectionMenuItem.Text = "Αυτόματο Φίλτρο"
        '
        'MenuSeparator2
        '
        Me.MenuSeparator2.Name = "ToolStripSeparator7"
        Me.MenuSeparator2.Size = New System.Drawing.Size(205, 6)
        '
        'OpenRecordsMenuItem
        '
        Me.OpenRecordsMenuItem.Image = ImageResources.GetBitmap410()
        Me.OpenRecordsMenuItem.Name = "ToolStripMenuItem7"
        Me.OpenRecordsMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.OpenRecordsMenuItem.Text = "Διαγραφή"
        '
        'MenuSeparator3
        '
        Me.MenuSeparator3.Name = "ToolStripSeparator6"
        Me.MenuSeparator3.Size = New System.Drawing.Size(205, 6)
        '
        'EditFirstTextMenuItem
        '
        Me.EditFirstTextMenuItem.Image = ImageResources.GetBitmap1165()
        Me.EditFirstTextMenuItem.Name = "ToolStripMenuItem5"
        Me.EditFirstTextMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.EditFirstTextMenuItem.Text = "Αναζήτηση"
        '
        'EditSecondTextMenuItem
        '
        Me.EditSecondTextMenuItem.Image = ImageResources.GetBitmap003()
        Me.EditSecondTextMenuItem.Name = "ToolStripMenuItem6"
        Me.EditSecondTextMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.EditSecondTextMenuItem.Text = "Εξαγωγή"
        '
        'MenuSeparator4
        '
        Me.MenuSeparator4.Name = "ToolStripSeparator9"
        Me.MenuSeparator4.Size = New System.Drawing.Size(205, 6)
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Image = ImageResources.GetBitmap0992()
        Me.HelpMenuItem.Name = "ToolStripMenuItem11"
        Me.HelpMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.HelpMenuItem.Text = "Βοήθεια"
        '
        'RecordsView
        '
        Me.RecordsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RecordsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.RecordsView.ColumnPanelRowHeight = 60
        Me.RecordsView.GridControl = Me.RecordsGrid
        Me.RecordsView.Name = "GridView1"
        Me.RecordsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordsView.OptionsSelection.MultiSelect = True
        Me.RecordsView.OptionsView.ColumnAutoWidth = False
        Me.RecordsView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordsView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordsView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.RecordsView.OptionsView.RowAutoHeight = True
        Me.RecordsView.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm61
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(907, 526)
        Me.Controls.Add(Me.RecordsGrid)
        Me.Controls.Add(Me.BarDockControlLeft)
        Me.Controls.Add(Me.BarDockControlRight)
        Me.Controls.Add(Me.BarDockControlBottom)
        Me.Controls.Add(Me.BarDockControlTop)
        Me.Name = "FiliDiadromon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Λίστα Φίλτρων ανά Διαδρομή Τιμολόγησης"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents BarMainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents BarStatus As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteRowsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents HelpStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MainHelpStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HelpStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RecordsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewRowButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenRecordsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditFirstTextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSecondTextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpBarButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
