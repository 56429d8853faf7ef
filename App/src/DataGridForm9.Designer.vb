<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGridForm9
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm9))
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
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenu = New DevExpress.XtraBars.Bar()
        Me.ReloadItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusStateItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusModeItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextAddMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextReloadMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSaveMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextTopSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextSelectAllMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextClearSelectionMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextBottomSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextDetailsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenu, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstToggleItem, Me.RefreshItem, Me.FindPanelItem, Me.PrintPreviewItem, Me.ReloadItem, Me.AutoFilterItem, Me.StatusHintItem, Me.SaveItem, Me.PrintItem, Me.AddRowItem})
        Me.BarManager.MainMenu = Me.MainMenu
        Me.BarManager.MaxItemId = 18
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainMenu
        '
        Me.MainMenu.BarName = "Main menu"
        Me.MainMenu.DockCol = 0
        Me.MainMenu.DockRow = 0
        Me.MainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ReloadItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusHintItem)})
        Me.MainMenu.OptionsBar.AllowQuickCustomization = False
        Me.MainMenu.OptionsBar.DrawDragBorder = False
        Me.MainMenu.OptionsBar.MultiLine = True
        Me.MainMenu.OptionsBar.UseWholeRow = True
        Me.MainMenu.Text = "Main menu"
        '
        'ReloadItem
        '
        Me.ReloadItem.Caption = "إلغاء"
        Me.ReloadItem.Glyph = ImageResources.GetBitmap083()
        Me.ReloadItem.Id = 7
        Me.ReloadItem.Name = "ReloadItem"
        Me.ReloadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "العرض الافتراضي"
        Me.FindPanelItem.Glyph = ImageResources.BitmapResource058()
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "حقول التعديل"
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintItem.Id = 12
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusHintItem
        '
        Me.StatusHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusHintItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusHintItem.Id = 9
        Me.StatusHintItem.Name = "StatusHintItem"
        Me.StatusHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusHintItem.SuperTip = SuperToolTip1
        Me.StatusHintItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'AddRowItem
        '
        Me.AddRowItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.AddRowItem.Glyph = ImageResources.GetBitmap303()
        Me.AddRowItem.Id = 14
        Me.AddRowItem.Name = "AddRowItem"
        Me.AddRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "ممكن تعديل حالة حقل بشكل دسته جماعيه"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "اختر الخلايا التى تريد تغير حالتها , ثم اضغط على السهم بجوار العنوان"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddRowItem.SuperTip = SuperToolTip2
        Me.AddRowItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "لمساعده اونلاين"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "اضغط هنا"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "الغاء الكل"
        Me.RefreshItem.Glyph = ImageResources.BitmapResource008()
        Me.RefreshItem.Id = 4
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.RefreshItem.SuperTip = SuperToolTip4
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
        'FirstToggleItem
        '
        Me.FirstToggleItem.Caption = "متعدد التحديد"
        Me.FirstToggleItem.Id = 1
        Me.FirstToggleItem.Name = "FirstToggleItem"
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusCountItem
        '
        Me.StatusCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusCountItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusCountItem.Id = 9
        Me.StatusCountItem.Name = "StatusCountItem"
        Me.StatusCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.StatusCountItem.SuperTip = SuperToolTip5
        Me.StatusCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusStateItem
        '
        Me.StatusStateItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusStateItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusStateItem.Id = 9
        Me.StatusStateItem.Name = "StatusStateItem"
        Me.StatusStateItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.StatusStateItem.SuperTip = SuperToolTip6
        Me.StatusStateItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusModeItem
        '
        Me.StatusModeItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusModeItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusModeItem.Id = 9
        Me.StatusModeItem.Name = "StatusModeItem"
        Me.StatusModeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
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
        Me.StatusModeItem.SuperTip = SuperToolTip7
        Me.StatusModeItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 24)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(525, 469)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextAddMenu, Me.ContextReloadMenu, Me.ContextSaveMenu, Me.ContextTopSeparator, Me.ContextSelectAllMenu, Me.ContextClearSelectionMenu, Me.ContextBottomSeparator, Me.ContextDetailsMenu})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 148)
        '
        'ContextAddMenu
        '
        Me.ContextAddMenu.Image = ImageResources.GetBitmap303()
        Me.ContextAddMenu.Name = "ContextAddMenu"
        Me.ContextAddMenu.Size = New System.Drawing.Size(172, 22)
        Me.ContextAddMenu.Text = CallerVerifier.GetString2(-1144241714)
        '
        'ContextReloadMenu
        '
        Me.ContextReloadMenu.Image = ImageResources.BitmapResource008()
        Me.ContextReloadMenu.Name = "ContextReloadMenu"
        Me.ContextReloadMenu.Size = New System.Drawing.Size(172, 22)
        Me.ContextReloadMenu.Text = "الغاء الكل"
        '
        'ContextSaveMenu
        '
        Me.ContextSaveMenu.Image = ImageResources.LoadBitmap094()
        Me.ContextSaveMenu.Name = "ContextSaveMenu"
        Me.ContextSaveMenu.Size = New System.Drawing.Size(172, 22)
        Me.ContextSaveMenu.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        '
        'ContextTopSeparator
        '
        Me.ContextTopSeparator.Name = "ContextTopSeparator"
        Me.ContextTopSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'ContextSelectAllMenu
        '
        Me.ContextSelectAllMenu.Image = ImageResources.GetBitmap085()
        Me.ContextSelectAllMenu.Name = "ContextSelectAllMenu"
        Me.ContextSelectAllMenu.Size = New System.Drawing.Size(172, 22)
        Me.ContextSelectAllMenu.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ContextClearSelectionMenu
        '
        Me.ContextClearSelectionMenu.Image = ImageResources.GetBitmap091()
        Me.ContextClearSelectionMenu.Name = "ContextClearSelectionMenu"
        Me.ContextClearSelectionMenu.Size = New System.Drawing.Size(172, 22)
        Me.ContextClearSelectionMenu.Text = CallerVerifier.GetString2(-1144057052)
        '
        'ContextBottomSeparator
        '
        Me.ContextBottomSeparator.Name = "ContextBottomSeparator"
        Me.ContextBottomSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'ContextDetailsMenu
        '
        Me.ContextDetailsMenu.Image = ImageResources.GetBitmap410()
        Me.ContextDetailsMenu.Name = "ContextDetailsMenu"
        Me.ContextDetailsMenu.Size = New System.Drawing.Size(172, 22)
        Me.ContextDetailsMenu.Text = CallerVerifier.GetString2(-1144320334)
        '
        'GridView
        '
        Me.GridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Arabic Transparent", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView.ColumnPanelRowHeight = 45
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView"
        Me.GridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView.OptionsSelection.MultiSelect = True
        Me.GridView.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView.OptionsView.EnableAppearanceOddRow = True
        Me.GridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView.OptionsView.RowAutoHeight = True
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'Business_ProductsCategory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 520)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = "Business_ProductsCategory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Business_ContractsCraft"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents FirstToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ReloadItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusStateItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusModeItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextSaveMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextReloadMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextAddMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextSelectAllMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextClearSelectionMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextTopSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextBottomSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextDetailsMenu As System.Windows.Forms.ToolStripMenuItem
End Class
