<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm29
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm29))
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
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.MainStatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.CheckedOptionItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusNoteItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.MainStatusBar})
        Me.MainBarManager.DockControls.Add(Me.barDockControlTop)
        Me.MainBarManager.DockControls.Add(Me.barDockControlBottom)
        Me.MainBarManager.DockControls.Add(Me.barDockControlLeft)
        Me.MainBarManager.DockControls.Add(Me.barDockControlRight)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.CheckedOptionItem, Me.DeleteRowsItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterItem, Me.HintItem, Me.SaveItem, Me.PrintItem, Me.AddRowItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 15
        Me.MainBarManager.StatusBar = Me.MainStatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HintItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadItem.Id = 7
        Me.ReloadItem.ImageOptions.Image = CType(ImageResources.GetBitmap083(), System.Drawing.Image)
        Me.ReloadItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = CType(ImageResources.BitmapResource058(), System.Drawing.Image)
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = CType(ImageResources.BitmapResource068(), System.Drawing.Image)
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintItem.Id = 12
        Me.PrintItem.ImageOptions.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144202101)
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintItem
        '
        Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItem.Id = 9
        Me.HintItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.HintItem.Name = CallerVerifier.GetString2(-1144202083)
        Me.HintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.HintItem.SuperTip = SuperToolTip1
        '
        'MainStatusBar
        '
        Me.MainStatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.MainStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.MainStatusBar.DockCol = 0
        Me.MainStatusBar.DockRow = 0
        Me.MainStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.MainStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteRowsItem)})
        Me.MainStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.MainStatusBar.OptionsBar.DrawDragBorder = False
        Me.MainStatusBar.OptionsBar.UseWholeRow = True
        Me.MainStatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.AddRowItem.Id = 14
        Me.AddRowItem.ImageOptions.Image = CType(ImageResources.GetBitmap303(), System.Drawing.Image)
        Me.AddRowItem.Name = CallerVerifier.GetString2(-1144201892)
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.SaveItem.Name = CallerVerifier.GetString2(-1144205561)
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteRowsItem
        '
        Me.DeleteRowsItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.DeleteRowsItem.Id = 4
        Me.DeleteRowsItem.ImageOptions.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.DeleteRowsItem.Name = CallerVerifier.GetString2(-1144201544)
        Me.DeleteRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteRowsItem.SuperTip = SuperToolTip4
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.MainBarManager
        Me.barDockControlTop.Size = New System.Drawing.Size(462, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 494)
        Me.barDockControlBottom.Manager = Me.MainBarManager
        Me.barDockControlBottom.Size = New System.Drawing.Size(462, 26)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.MainBarManager
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 470)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(462, 24)
        Me.barDockControlRight.Manager = Me.MainBarManager
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 470)
        '
        'CheckedOptionItem
        '
        Me.CheckedOptionItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.CheckedOptionItem.Id = 1
        Me.CheckedOptionItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.ImageOptions.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusInfoItem
        '
        Me.StatusInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusInfoItem.Id = 9
        Me.StatusInfoItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.StatusInfoItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.StatusInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.StatusInfoItem.SuperTip = SuperToolTip5
        '
        'StatusNoteItem
        '
        Me.StatusNoteItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusNoteItem.Id = 9
        Me.StatusNoteItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.StatusNoteItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.StatusNoteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.StatusNoteItem.SuperTip = SuperToolTip6
        '
        'StatusHintItem
        '
        Me.StatusHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusHintItem.Id = 9
        Me.StatusHintItem.ImageOptions.Image = CType(ImageResources.GetBitmap49(), System.Drawing.Image)
        Me.StatusHintItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.StatusHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = CType(ImageResources.GetBitmap48(), System.Drawing.Image)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.StatusHintItem.SuperTip = SuperToolTip7
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 24)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = CallerVerifier.GetString2(-1144058852)
        Me.GridControl.Size = New System.Drawing.Size(462, 470)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'AddMenuItem
        '
        Me.AddMenuItem.Image = CType(ImageResources.GetBitmap303(), System.Drawing.Image)
        Me.AddMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.AddMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = CType(ImageResources.BitmapResource008(), System.Drawing.Image)
        Me.DeleteMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DeleteMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.SaveMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.SaveMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveMenuItem.Text = CallerVerifier.GetString2(-1144025067)
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.MenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = CType(ImageResources.GetBitmap085(), System.Drawing.Image)
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = CType(ImageResources.GetBitmap091(), System.Drawing.Image)
        Me.ClearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ClearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 45
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm29
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143083831)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143083859)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143083854)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents CheckedOptionItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusNoteItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
End Class
