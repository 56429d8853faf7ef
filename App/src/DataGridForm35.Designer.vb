<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm35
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm35))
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
        Me.ReloadButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBarContainer = New DevExpress.XtraBars.Bar()
        Me.DetailsButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.OptionsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintMenuButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FilterHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DataGridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.AutoFilterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.DetailsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBarContainer})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.OptionsCheckItem, Me.ClearButton, Me.FindPanelItem, Me.PrintMenuButton, Me.ReloadButton, Me.AutoFilterItem, Me.HintItem, Me.SaveButton, Me.PrintPreviewButton, Me.DetailsButton})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 19
        Me.MainBarManager.StatusBar = Me.StatusBarContainer
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewButton), New DevExpress.XtraBars.LinkPersistInfo(Me.HintItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'ReloadButton
        '
        Me.ReloadButton.Caption = CallerVerifier.GetString2(-1144202452)
        Me.ReloadButton.Glyph = ImageResources.GetBitmap083()
        Me.ReloadButton.Id = 7
        Me.ReloadButton.Name = CallerVerifier.GetString2(-1144202443)
        Me.ReloadButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewButton
        '
        Me.PrintPreviewButton.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewButton.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewButton.Id = 12
        Me.PrintPreviewButton.Name = CallerVerifier.GetString2(-1144202101)
        Me.PrintPreviewButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HintItem
        '
        Me.HintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HintItem.Glyph = ImageResources.GetBitmap49()
        Me.HintItem.Id = 9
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
        Me.HintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBarContainer
        '
        Me.StatusBarContainer.BarName = CallerVerifier.GetString2(-1144024158)
        Me.StatusBarContainer.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBarContainer.DockCol = 0
        Me.StatusBarContainer.DockRow = 0
        Me.StatusBarContainer.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBarContainer.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearButton)})
        Me.StatusBarContainer.OptionsBar.AllowQuickCustomization = False
        Me.StatusBarContainer.OptionsBar.DrawDragBorder = False
        Me.StatusBarContainer.OptionsBar.UseWholeRow = True
        Me.StatusBarContainer.Text = CallerVerifier.GetString2(-1144024158)
        '
        'DetailsButton
        '
        Me.DetailsButton.Caption = CallerVerifier.GetString2(-1144241714)
        Me.DetailsButton.Glyph = ImageResources.GetBitmap303()
        Me.DetailsButton.Id = 14
        Me.DetailsButton.Name = CallerVerifier.GetString2(-1144201892)
        Me.DetailsButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.DetailsButton.SuperTip = SuperToolTip2
        Me.DetailsButton.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SaveButton
        '
        Me.SaveButton.Caption = CallerVerifier.GetString2(-1144025067)
        Me.SaveButton.Glyph = ImageResources.LoadBitmap094()
        Me.SaveButton.Id = 11
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144205561)
        Me.SaveButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveButton.SuperTip = SuperToolTip3
        '
        'ClearButton
        '
        Me.ClearButton.Caption = CallerVerifier.GetString2(-1144024499)
        Me.ClearButton.Glyph = ImageResources.BitmapResource008()
        Me.ClearButton.Id = 4
        Me.ClearButton.Name = CallerVerifier.GetString2(-1144201544)
        Me.ClearButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.ClearButton.SuperTip = SuperToolTip4
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Size = New System.Drawing.Size(525, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 493)
        Me.BottomDockControl.Size = New System.Drawing.Size(525, 27)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 469)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(525, 24)
        Me.RightDockControl.Size = New System.Drawing.Size(0, 469)
        '
        'OptionsCheckItem
        '
        Me.OptionsCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.OptionsCheckItem.Id = 1
        Me.OptionsCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'PrintMenuButton
        '
        Me.PrintMenuButton.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintMenuButton.Glyph = ImageResources.LoadBitmap049()
        Me.PrintMenuButton.Id = 6
        Me.PrintMenuButton.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintMenuButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RowCountItem
        '
        Me.RowCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RowCountItem.Glyph = ImageResources.GetBitmap49()
        Me.RowCountItem.Id = 9
        Me.RowCountItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.RowCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.RowCountItem.SuperTip = SuperToolTip5
        Me.RowCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'FilterHintItem
        '
        Me.FilterHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FilterHintItem.Glyph = ImageResources.GetBitmap49()
        Me.FilterHintItem.Id = 9
        Me.FilterHintItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.FilterHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.FilterHintItem.SuperTip = SuperToolTip6
        Me.FilterHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusTextItem
        '
        Me.StatusTextItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusTextItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusTextItem.Id = 9
        Me.StatusTextItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.StatusTextItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.StatusTextItem.SuperTip = SuperToolTip7
        Me.StatusTextItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'DataGridControl
        '
        Me.DataGridControl.ContextMenuStrip = Me.GridContextMenu
        Me.DataGridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DataGridControl.Location = New System.Drawing.Point(0, 24)
        Me.DataGridControl.MainView = Me.MainGridView
        Me.DataGridControl.Name = CallerVerifier.GetString2(-1144058852)
        Me.DataGridControl.Size = New System.Drawing.Size(525, 469)
        Me.DataGridControl.TabIndex = 4
        Me.DataGridControl.UseEmbeddedNavigator = True
        Me.DataGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindMenuItem, Me.PrintMenuItem, Me.SaveRowMenuItem, Me.FirstSeparator, Me.AutoFilterMenuItem, Me.ReloadMenuItem, Me.MenuSeparator, Me.DetailsMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 148)
        '
        'FindMenuItem
        '
        Me.FindMenuItem.Image = ImageResources.GetBitmap303()
        Me.FindMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.FindMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FindMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = ImageResources.BitmapResource008()
        Me.PrintMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.PrintMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.PrintMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'SaveRowMenuItem
        '
        Me.SaveRowMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveRowMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.SaveRowMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SaveRowMenuItem.Text = CallerVerifier.GetString2(-1144025067)
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.FirstSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'AutoFilterMenuItem
        '
        Me.AutoFilterMenuItem.Image = ImageResources.GetBitmap085()
        Me.AutoFilterMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.AutoFilterMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AutoFilterMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ReloadMenuItem
        '
        Me.ReloadMenuItem.Image = ImageResources.GetBitmap091()
        Me.ReloadMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ReloadMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ReloadMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.MenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'DetailsMenuItem
        '
        Me.DetailsMenuItem.Image = ImageResources.GetBitmap410()
        Me.DetailsMenuItem.Name = CallerVerifier.GetString2(-1144661036)
        Me.DetailsMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DetailsMenuItem.Text = CallerVerifier.GetString2(-1144897649)
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 45
        Me.MainGridView.GridControl = Me.DataGridControl
        Me.MainGridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'DataGridForm35
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.DataGridControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = CallerVerifier.GetString2(-1144854576)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144854600)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBarContainer As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents OptionsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ClearButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintMenuButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FilterHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusTextItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DataGridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoFilterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DetailsButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
