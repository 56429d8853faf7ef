Partial Class MainGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainGridForm))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.FileMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ViewMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ViewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AboutItem = New DevExpress.XtraBars.BarButtonItem()
        Me.LockCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.OpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FilterEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.FilterComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ClearItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SearchEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.SearchTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GetBarButton6 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarEdit1 = New DevExpress.XtraBars.BarEditItem()
        Me.GetProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.ThirdBar = New DevExpress.XtraBars.Bar()
        Me.EditMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ZoomItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FitItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ResetItem = New DevExpress.XtraBars.BarButtonItem()
        Me.UndoItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RedoItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NoteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.GetBarButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FooterCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowGridCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.ShowFooterCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ToggleFilterCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExtraCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.PreviewCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.ToggleCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.GetComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.CopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SixthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NinthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.RecentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReplaceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeventhMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FifthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EighthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetSplitContainer1.Panel1.SuspendLayout()
        CType(Me.GetSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetSplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.SecondBar, Me.ThirdBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToggleCheck, Me.ShowGridCheck, Me.OpenItem, Me.SaveItem, Me.ShowFooterCheck, Me.StatusItem, Me.ExportItem, Me.ToggleFilterCheck, Me.PrintItem, Me.FilterEditItem, Me.ClearItem, Me.FileMenu, Me.FooterCheck, Me.LockCheck, Me.ViewMenu, Me.ViewItem, Me.AboutItem, Me.ExtraCheck, Me.PreviewCheck, Me.EditMenu, Me.UndoItem, Me.RedoItem, Me.SearchEditItem, Me.ZoomItem, Me.FitItem, Me.ResetItem, Me.NoteItem, Me.GetBarButton2, Me.GetBarSubItem1, Me.GetBarButton3, Me.GetBarButton4, Me.GetBarButton5, Me.GetBarButton6, Me.GetBarEdit1})
        Me.MainBarManager.MainMenu = Me.TopBar
        Me.MainBarManager.MaxItemId = 50
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.FilterComboBox, Me.SearchTextEdit, Me.GetComboBox1, Me.GetProgressBar1})
        Me.MainBarManager.StatusBar = Me.SecondBar
        '
        'TopBar
        '
        Me.TopBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.TopBar.DockCol = 0
        Me.TopBar.DockRow = 0
        Me.TopBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FileMenu)})
        Me.TopBar.OptionsBar.AllowQuickCustomization = False
        Me.TopBar.OptionsBar.DrawDragBorder = False
        Me.TopBar.OptionsBar.MultiLine = True
        Me.TopBar.OptionsBar.UseWholeRow = True
        Me.TopBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'FileMenu
        '
        Me.FileMenu.Caption = CallerVerifier.GetString2(-1144000099)
        Me.FileMenu.Id = 20
        Me.FileMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.LockCheck)})
        Me.FileMenu.Name = CallerVerifier.GetString2(-1144292434)
        '
        'ViewMenu
        '
        Me.ViewMenu.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ViewMenu.Id = 23
        Me.ViewMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ViewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AboutItem)})
        Me.ViewMenu.Name = CallerVerifier.GetString2(-1144292478)
        '
        'ViewItem
        '
        Me.ViewItem.Caption = CallerVerifier.GetString2(-1144292458)
        Me.ViewItem.Id = 24
        Me.ViewItem.Name = CallerVerifier.GetString2(-1144292515)
        '
        'AboutItem
        '
        Me.AboutItem.Caption = CallerVerifier.GetString2(-1144292550)
        Me.AboutItem.Id = 25
        Me.AboutItem.Name = CallerVerifier.GetString2(-1144292125)
        '
        'LockCheck
        '
        Me.LockCheck.BindableChecked = True
        Me.LockCheck.Caption = CallerVerifier.GetString2(-1144292152)
        Me.LockCheck.Checked = True
        Me.LockCheck.Id = 22
        Me.LockCheck.Name = CallerVerifier.GetString2(-1144292191)
        '
        'SecondBar
        '
        Me.SecondBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.SecondBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SecondBar.DockCol = 0
        Me.SecondBar.DockRow = 0
        Me.SecondBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SecondBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FilterEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ClearItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SearchEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton6), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarEdit1, True)})
        Me.SecondBar.OptionsBar.AllowQuickCustomization = False
        Me.SecondBar.OptionsBar.DrawDragBorder = False
        Me.SecondBar.OptionsBar.UseWholeRow = True
        Me.SecondBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Id = 9
        Me.StatusItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'OpenItem
        '
        Me.OpenItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.OpenItem.Id = 6
        Me.OpenItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.OpenItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.OpenItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterEditItem
        '
        Me.FilterEditItem.Caption = CallerVerifier.GetString2(-1144319879)
        Me.FilterEditItem.Edit = Me.FilterComboBox
        Me.FilterEditItem.EditWidth = 170
        Me.FilterEditItem.Id = 17
        Me.FilterEditItem.Name = CallerVerifier.GetString2(-1144319921)
        '
        'FilterComboBox
        '
        Me.FilterComboBox.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.FilterComboBox.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterComboBox.Name = CallerVerifier.GetString2(-1144291671)
        Me.FilterComboBox.ValidateOnEnterKey = True
        '
        'ClearItem
        '
        Me.ClearItem.Caption = CallerVerifier.GetString2(-1144059873)
        Me.ClearItem.Id = 18
        Me.ClearItem.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.ClearItem.Name = CallerVerifier.GetString2(-1144319917)
        Me.ClearItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SearchEditItem
        '
        Me.SearchEditItem.Caption = CallerVerifier.GetString2(-1142657353)
        Me.SearchEditItem.Edit = Me.SearchTextEdit
        Me.SearchEditItem.EditValue = CallerVerifier.GetString2(-1144099316)
        Me.SearchEditItem.Id = 31
        Me.SearchEditItem.Name = CallerVerifier.GetString2(-1142657426)
        Me.SearchEditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Appearance.Options.UseTextOptions = True
        Me.SearchTextEdit.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SearchTextEdit.AutoHeight = False
        Me.SearchTextEdit.Name = CallerVerifier.GetString2(-1144309671)
        Me.SearchTextEdit.NullValuePrompt = CallerVerifier.GetString2(-1142674865)
        '
        'GetBarButton6
        '
        Me.GetBarButton6.Caption = CallerVerifier.GetString2(-1144678332)
        Me.GetBarButton6.Id = 48
        Me.GetBarButton6.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.GetBarButton6.Name = CallerVerifier.GetString2(-1144022118)
        Me.GetBarButton6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetBarEdit1
        '
        Me.GetBarEdit1.Caption = CallerVerifier.GetString2(-1144302750)
        Me.GetBarEdit1.Edit = Me.GetProgressBar1
        Me.GetBarEdit1.EditWidth = 150
        Me.GetBarEdit1.Id = 49
        Me.GetBarEdit1.Name = CallerVerifier.GetString2(-1144302901)
        Me.GetBarEdit1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'GetProgressBar1
        '
        Me.GetProgressBar1.Name = CallerVerifier.GetString2(-1144302885)
        Me.GetProgressBar1.ShowTitle = True
        Me.GetProgressBar1.Step = 1
        '
        'ThirdBar
        '
        Me.ThirdBar.BarName = CallerVerifier.GetString2(-1144292212)
        Me.ThirdBar.DockCol = 0
        Me.ThirdBar.DockRow = 1
        Me.ThirdBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ThirdBar.FloatLocation = New System.Drawing.Point(869, 150)
        Me.ThirdBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EditMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FooterCheck, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowGridCheck, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ShowFooterCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleFilterCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExtraCheck), New DevExpress.XtraBars.LinkPersistInfo(Me.PreviewCheck)})
        Me.ThirdBar.Text = CallerVerifier.GetString2(-1144292212)
        '
        'EditMenu
        '
        Me.EditMenu.Caption = CallerVerifier.GetString2(-1144333300)
        Me.EditMenu.Id = 28
        Me.EditMenu.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.EditMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ZoomItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FitItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ResetItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UndoItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RedoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NoteItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarSubItem1, True)})
        Me.EditMenu.Name = CallerVerifier.GetString2(-1144023530)
        Me.EditMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ZoomItem
        '
        Me.ZoomItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.ZoomItem.Id = 32
        Me.ZoomItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.ZoomItem.Name = CallerVerifier.GetString2(-1144023365)
        Me.ZoomItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FitItem
        '
        Me.FitItem.Caption = CallerVerifier.GetString2(-1144022772)
        Me.FitItem.Id = 33
        Me.FitItem.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.FitItem.Name = CallerVerifier.GetString2(-1144023296)
        Me.FitItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ResetItem
        '
        Me.ResetItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.ResetItem.Id = 34
        Me.ResetItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.ResetItem.Name = CallerVerifier.GetString2(-1144022996)
        Me.ResetItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'UndoItem
        '
        Me.UndoItem.Caption = CallerVerifier.GetString2(-1142674898)
        Me.UndoItem.Id = 29
        Me.UndoItem.ImageOptions.Image = ImageResources.ExtraBitmap3()
        Me.UndoItem.Name = CallerVerifier.GetString2(-1144022548)
        Me.UndoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RedoItem
        '
        Me.RedoItem.Caption = CallerVerifier.GetString2(-1142674927)
        Me.RedoItem.Id = 30
        Me.RedoItem.ImageOptions.Image = ImageResources.LoadBitmap027()
        Me.RedoItem.Name = CallerVerifier.GetString2(-1144023410)
        Me.RedoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NoteItem
        '
        Me.NoteItem.Caption = CallerVerifier.GetString2(-1144897649)
        Me.NoteItem.Id = 35
        Me.NoteItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.NoteItem.Name = CallerVerifier.GetString2(-1144022347)
        Me.NoteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetBarButton2
        '
        Me.GetBarButton2.Caption = CallerVerifier.GetString2(-1142674494)
        Me.GetBarButton2.Id = 36
        Me.GetBarButton2.ImageOptions.Image = ImageResources.ExtraBitmap1()
        Me.GetBarButton2.Name = CallerVerifier.GetString2(-1144022848)
        Me.GetBarButton2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetBarSubItem1
        '
        Me.GetBarSubItem1.Caption = CallerVerifier.GetString2(-1144023352)
        Me.GetBarSubItem1.Id = 37
        Me.GetBarSubItem1.ImageOptions.Image = ImageResources.LoadBitmap059()
        Me.GetBarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton3), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton4, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton5)})
        Me.GetBarSubItem1.Name = CallerVerifier.GetString2(-1144023339)
        Me.GetBarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetBarButton3
        '
        Me.GetBarButton3.Caption = CallerVerifier.GetString2(-1142674523)
        Me.GetBarButton3.Id = 38
        Me.GetBarButton3.ImageOptions.Image = ImageResources.LoadBitmap050()
        Me.GetBarButton3.Name = CallerVerifier.GetString2(-1144022488)
        Me.GetBarButton3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetBarButton4
        '
        Me.GetBarButton4.Caption = CallerVerifier.GetString2(-1142674590)
        Me.GetBarButton4.Id = 39
        Me.GetBarButton4.ImageOptions.Image = ImageResources.LoadBitmap029()
        Me.GetBarButton4.Name = CallerVerifier.GetString2(-1144022040)
        Me.GetBarButton4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetBarButton5
        '
        Me.GetBarButton5.Caption = CallerVerifier.GetString2(-1142674679)
        Me.GetBarButton5.Id = 40
        Me.GetBarButton5.ImageOptions.Image = ImageResources.LoadBitmap033()
        Me.GetBarButton5.Name = CallerVerifier.GetString2(-1144022057)
        Me.GetBarButton5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SaveItem
        '
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.SaveItem.Id = 7
        Me.SaveItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.SaveItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewCheck
        '
        Me.FooterCheck.BindableChecked = True
        Me.FooterCheck.Caption = CallerVerifier.GetString2(-1144292194)
        Me.FooterCheck.Checked = True
        Me.FooterCheck.Id = 21
        Me.FooterCheck.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.FooterCheck.Name = CallerVerifier.GetString2(-1144292253)
        Me.FooterCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowGridCheck
        '
        Me.ShowGridCheck.AllowRightClickInMenu = False
        Me.ShowGridCheck.Caption = CallerVerifier.GetString2(-1144202466)
        Me.ShowGridCheck.Id = 5
        Me.ShowGridCheck.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.ShowGridCheck.Name = CallerVerifier.GetString2(-1144202011)
        Me.ShowGridCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ShowFooterCheck
        '
        Me.ShowFooterCheck.Caption = CallerVerifier.GetString2(-1144202038)
        Me.ShowFooterCheck.Id = 8
        Me.ShowFooterCheck.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.ShowFooterCheck.Name = CallerVerifier.GetString2(-1144202017)
        Me.ShowFooterCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144292277)
        Me.PrintItem.Id = 16
        Me.PrintItem.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144292258)
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToggleFilterCheck
        '
        Me.ToggleFilterCheck.Caption = CallerVerifier.GetString2(-1144233559)
        Me.ToggleFilterCheck.Id = 14
        Me.ToggleFilterCheck.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.ToggleFilterCheck.Name = CallerVerifier.GetString2(-1144292316)
        Me.ToggleFilterCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExportItem
        '
        Me.ExportItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.ExportItem.Id = 12
        Me.ExportItem.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.ExportItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ExtraCheck
        '
        Me.ExtraCheck.Caption = CallerVerifier.GetString2(-1144292330)
        Me.ExtraCheck.Id = 26
        Me.ExtraCheck.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.ExtraCheck.Name = CallerVerifier.GetString2(-1144291889)
        Me.ExtraCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PreviewCheck
        '
        Me.PreviewCheck.Caption = CallerVerifier.GetString2(-1143579198)
        Me.PreviewCheck.Id = 27
        Me.PreviewCheck.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.PreviewCheck.Name = CallerVerifier.GetString2(-1143579223)
        Me.PreviewCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopDock.Size = New System.Drawing.Size(1176, 66)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftDock.Location = New System.Drawing.Point(0, 698)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftDock.Size = New System.Drawing.Size(1176, 32)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.RightDock.Location = New System.Drawing.Point(0, 66)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightDock.Size = New System.Drawing.Size(0, 632)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BottomDock.Location = New System.Drawing.Point(1176, 66)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomDock.Size = New System.Drawing.Size(0, 632)
        '
        'ToggleCheck
        '
        Me.ToggleCheck.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ToggleCheck.Id = 1
        Me.ToggleCheck.Name = CallerVerifier.GetString2(-1144201694)
        '
        'GetComboBox1
        '
        Me.GetComboBox1.AutoHeight = False
        Me.GetComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GetComboBox1.Name = CallerVerifier.GetString2(-1142992998)
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.RowContextMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGrid.Location = New System.Drawing.Point(0, 0)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.MainGrid.Size = New System.Drawing.Size(1176, 632)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'RowContextMenu
        '
        Me.RowContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.PasteMenuItem, Me.DeleteMenuItem, Me.GetSeparator2, Me.GetMenuItem21, Me.ContextSeparator, Me.GetMenuItem12, Me.FindSeparator, Me.ExitMenuItem, Me.GetMenuItem6, Me.MenuItem38, Me.ToolsSeparator, Me.SettingsMenuItem, Me.MenuItem39, Me.ExitSeparator, Me.RecentMenuItem, Me.GetMenuItem1, Me.SeventhMenuItem, Me.Separator1, Me.MenuItem2, Me.MenuItem3, Me.GetSeparator3, Me.GetMenuItem36, Me.GetMenuItem28, Me.GetMenuItem4, Me.MenuItem5, Me.GetMenuItem7, Me.GetMenuItem8, Me.FifthMenuItem, Me.EighthMenuItem})
        Me.RowContextMenu.Name = CallerVerifier.GetString2(-1144310238)
        Me.RowContextMenu.Size = New System.Drawing.Size(364, 672)
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = ImageResources.GetBitmap303()
        Me.CopyMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.CopyMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.CopyMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.BitmapResource024()
        Me.PasteMenuItem.Name = CallerVerifier.GetString2(-1144914424)
        Me.PasteMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.PasteMenuItem.Text = CallerVerifier.GetString2(-1144022772)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.DeleteMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'GetSeparator2
        '
        Me.GetSeparator2.Name = CallerVerifier.GetString2(-1142655101)
        Me.GetSeparator2.Size = New System.Drawing.Size(360, 6)
        '
        'GetMenuItem21
        '
        Me.GetMenuItem21.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetMenuItem22, Me.MenuItem23, Me.Separator6, Me.MenuItem24, Me.GetMenuItem25, Me.GetSeparator7, Me.GetMenuItem26, Me.GetMenuItem27, Me.GetSeparator9, Me.GetMenuItem31, Me.GetMenuItem33})
        Me.GetMenuItem21.Image = ImageResources.BitmapResource024()
        Me.GetMenuItem21.Name = CallerVerifier.GetString2(-1142674218)
        Me.GetMenuItem21.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem21.Text = CallerVerifier.GetString2(-1143344673)
        '
        'GetMenuItem22
        '
        Me.GetMenuItem22.Image = ImageResources.GetBitmap1123()
        Me.GetMenuItem22.Name = CallerVerifier.GetString2(-1142674281)
        Me.GetMenuItem22.Size = New System.Drawing.Size(312, 26)
        Me.GetMenuItem22.Text = CallerVerifier.GetString2(-1142674350)
        '
        'MenuItem23
        '
        Me.MenuItem23.Image = ImageResources.ExtraBitmap3()
        Me.MenuItem23.Name = CallerVerifier.GetString2(-1142674369)
        Me.MenuItem23.Size = New System.Drawing.Size(312, 26)
        Me.MenuItem23.Text = CallerVerifier.GetString2(-1142673924)
        '
        'Separator6
        '
        Me.Separator6.Name = CallerVerifier.GetString2(-1142653283)
        Me.Separator6.Size = New System.Drawing.Size(309, 6)
        '
        'MenuItem24
        '
        Me.MenuItem24.Image = ImageResources.BitmapResource036()
        Me.MenuItem24.Name = CallerVerifier.GetString2(-1142666740)
        Me.MenuItem24.Size = New System.Drawing.Size(312, 26)
        Me.MenuItem24.Text = CallerVerifier.GetString2(-1142666283)
        '
        'GetMenuItem25
        '
        Me.GetMenuItem25.Image = ImageResources.ExtraBitmap3()
        Me.GetMenuItem25.Name = CallerVerifier.GetString2(-1142666340)
        Me.GetMenuItem25.Size = New System.Drawing.Size(312, 26)
        Me.GetMenuItem25.Text = CallerVerifier.GetString2(-1142666439)
        '
        'GetSeparator7
        '
        Me.GetSeparator7.Name = CallerVerifier.GetString2(-1142653626)
        Me.GetSeparator7.Size = New System.Drawing.Size(309, 6)
        '
        'GetMenuItem26
        '
        Me.GetMenuItem26.Image = ImageResources.LoadBitmap027()
        Me.GetMenuItem26.Name = CallerVerifier.GetString2(-1142673967)
        Me.GetMenuItem26.Size = New System.Drawing.Size(312, 26)
        Me.GetMenuItem26.Text = CallerVerifier.GetString2(-1142674927)
        '
        'GetMenuItem27
        '
        Me.GetMenuItem27.Image = ImageResources.ExtraBitmap3()
        Me.GetMenuItem27.Name = CallerVerifier.GetString2(-1142674022)
        Me.GetMenuItem27.Size = New System.Drawing.Size(312, 26)
        Me.GetMenuItem27.Text = CallerVerifier.GetString2(-1142674898)
        '
        'GetSeparator9
        '
        Me.GetSeparator9.Name = CallerVerifier.GetString2(-1142654569)
        Me.GetSeparator9.Size = New System.Drawing.Size(309, 6)
        '
        'GetMenuItem31
        '
        Me.GetMenuItem31.Image = ImageResources.LoadBitmap033()
        Me.GetMenuItem31.Name = CallerVerifier.GetString2(-1142674105)
        Me.GetMenuItem31.Size = New System.Drawing.Size(312, 26)
        Me.GetMenuItem31.Text = CallerVerifier.GetString2(-1142673684)
        '
        'GetMenuItem33
        '
        Me.GetMenuItem33.Image = ImageResources.LoadBitmap043()
        Me.GetMenuItem33.Name = CallerVerifier.GetString2(-1142673747)
        Me.GetMenuItem33.Size = New System.Drawing.Size(312, 26)
        Me.GetMenuItem33.Text = CallerVerifier.GetString2(-1142673808)
        '
        'ContextSeparator
        '
        Me.ContextSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.ContextSeparator.Size = New System.Drawing.Size(360, 6)
        '
        'GetMenuItem12
        '
        Me.GetMenuItem12.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TenthMenuItem, Me.MenuItem11, Me.SeparatorMenuItem, Me.GetMenuItem20, Me.GetMenuItem16, Me.MenuItem14, Me.GetSeparator4, Me.MenuItem17, Me.GetMenuItem13, Me.GetMenuItem15, Me.GetSeparator5, Me.GetMenuItem18, Me.GetMenuItem19, Me.GetSeparator8, Me.MenuItem29, Me.SixthMenuItem, Me.GetMenuItem30, Me.GetMenuItem32, Me.NinthMenuItem})
        Me.GetMenuItem12.Image = ImageResources.GetBitmap610()
        Me.GetMenuItem12.Name = CallerVerifier.GetString2(-1142654719)
        Me.GetMenuItem12.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem12.Text = CallerVerifier.GetString2(-1142654272)
        '
        'TenthMenuItem
        '
        Me.TenthMenuItem.Image = ImageResources.ExtraBitmap2()
        Me.TenthMenuItem.Name = CallerVerifier.GetString2(-1142673863)
        Me.TenthMenuItem.Size = New System.Drawing.Size(417, 26)
        Me.TenthMenuItem.Text = CallerVerifier.GetString2(-1144700483)
        '
        'MenuItem11
        '
        Me.MenuItem11.Image = ImageResources.GetBitmap47()
        Me.MenuItem11.Name = CallerVerifier.GetString2(-1142673412)
        Me.MenuItem11.Size = New System.Drawing.Size(417, 26)
        Me.MenuItem11.Text = CallerVerifier.GetString2(-1144058563)
        '
        'SeparatorMenuItem
        '
        Me.SeparatorMenuItem.Name = CallerVerifier.GetString2(-1142656580)
        Me.SeparatorMenuItem.Size = New System.Drawing.Size(414, 6)
        '
        'GetMenuItem20
        '
        Me.GetMenuItem20.Image = ImageResources.GetBitmap005()
        Me.GetMenuItem20.Name = CallerVerifier.GetString2(-1142673523)
        Me.GetMenuItem20.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem20.Text = CallerVerifier.GetString2(-1143691137)
        '
        'GetMenuItem16
        '
        Me.GetMenuItem16.Image = ImageResources.LoadBitmap120()
        Me.GetMenuItem16.Name = CallerVerifier.GetString2(-1142673618)
        Me.GetMenuItem16.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem16.Text = CallerVerifier.GetString2(-1142673163)
        '
        'MenuItem14
        '
        Me.MenuItem14.Image = ImageResources.LoadBitmap120()
        Me.MenuItem14.Name = CallerVerifier.GetString2(-1142673226)
        Me.MenuItem14.Size = New System.Drawing.Size(417, 26)
        Me.MenuItem14.Text = CallerVerifier.GetString2(-1142673291)
        '
        'GetSeparator4
        '
        Me.GetSeparator4.Name = CallerVerifier.GetString2(-1142654661)
        Me.GetSeparator4.Size = New System.Drawing.Size(414, 6)
        '
        'MenuItem17
        '
        Me.MenuItem17.Image = ImageResources.LoadBitmap120()
        Me.MenuItem17.Name = CallerVerifier.GetString2(-1142673362)
        Me.MenuItem17.Size = New System.Drawing.Size(417, 26)
        Me.MenuItem17.Text = CallerVerifier.GetString2(-1142672953)
        '
        'GetMenuItem13
        '
        Me.GetMenuItem13.Image = ImageResources.LoadBitmap120()
        Me.GetMenuItem13.Name = CallerVerifier.GetString2(-1142666589)
        Me.GetMenuItem13.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem13.Text = CallerVerifier.GetString2(-1142654352)
        '
        'GetMenuItem15
        '
        Me.GetMenuItem15.Image = ImageResources.GetBitmap005()
        Me.GetMenuItem15.Name = CallerVerifier.GetString2(-1142673006)
        Me.GetMenuItem15.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem15.Text = CallerVerifier.GetString2(-1142673091)
        '
        'GetSeparator5
        '
        Me.GetSeparator5.Name = CallerVerifier.GetString2(-1142657492)
        Me.GetSeparator5.Size = New System.Drawing.Size(414, 6)
        '
        'GetMenuItem18
        '
        Me.GetMenuItem18.Image = ImageResources.LoadBitmap027()
        Me.GetMenuItem18.Name = CallerVerifier.GetString2(-1142672680)
        Me.GetMenuItem18.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem18.Text = CallerVerifier.GetString2(-1142672775)
        '
        'GetMenuItem19
        '
        Me.GetMenuItem19.Image = ImageResources.LoadBitmap027()
        Me.GetMenuItem19.Name = CallerVerifier.GetString2(-1142672834)
        Me.GetMenuItem19.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem19.Text = CallerVerifier.GetString2(-1142672447)
        '
        'GetSeparator8
        '
        Me.GetSeparator8.Name = CallerVerifier.GetString2(-1142653942)
        Me.GetSeparator8.Size = New System.Drawing.Size(414, 6)
        '
        'MenuItem29
        '
        Me.MenuItem29.Image = ImageResources.GetBitmap1111()
        Me.MenuItem29.Name = CallerVerifier.GetString2(-1142672504)
        Me.MenuItem29.Size = New System.Drawing.Size(417, 26)
        Me.MenuItem29.Text = CallerVerifier.GetString2(-1142672561)
        '
        'SixthMenuItem
        '
        Me.SixthMenuItem.Image = ImageResources.LoadBitmap073()
        Me.SixthMenuItem.Name = CallerVerifier.GetString2(-1142672594)
        Me.SixthMenuItem.Size = New System.Drawing.Size(417, 26)
        Me.SixthMenuItem.Text = CallerVerifier.GetString2(-1142672147)
        '
        'GetMenuItem30
        '
        Me.GetMenuItem30.Image = ImageResources.GetBitmap610()
        Me.GetMenuItem30.Name = CallerVerifier.GetString2(-1142672166)
        Me.GetMenuItem30.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem30.Text = CallerVerifier.GetString2(-1142672283)
        '
        'GetMenuItem32
        '
        Me.GetMenuItem32.Image = ImageResources.BitmapResource008()
        Me.GetMenuItem32.Name = CallerVerifier.GetString2(-1142672328)
        Me.GetMenuItem32.Size = New System.Drawing.Size(417, 26)
        Me.GetMenuItem32.Text = CallerVerifier.GetString2(-1142671927)
        '
        'NinthMenuItem
        '
        Me.NinthMenuItem.Image = ImageResources.BitmapResource110()
        Me.NinthMenuItem.Name = CallerVerifier.GetString2(-1142671974)
        Me.NinthMenuItem.Size = New System.Drawing.Size(417, 26)
        Me.NinthMenuItem.Text = CallerVerifier.GetString2(-1144206873)
        '
        'FindSeparator
        '
        Me.FindSeparator.Name = CallerVerifier.GetString2(-1144056839)
        Me.FindSeparator.Size = New System.Drawing.Size(360, 6)
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = ImageResources.GetBitmap410()
        Me.ExitMenuItem.Name = CallerVerifier.GetString2(-1144677001)
        Me.ExitMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.ExitMenuItem.Text = CallerVerifier.GetString2(-1142672063)
        '
        'GetMenuItem6
        '
        Me.GetMenuItem6.Image = ImageResources.ExtraBitmap2()
        Me.GetMenuItem6.Name = CallerVerifier.GetString2(-1142658802)
        Me.GetMenuItem6.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem6.Text = CallerVerifier.GetString2(-1142672076)
        Me.GetMenuItem6.Visible = False
        '
        'MenuItem38
        '
        Me.MenuItem38.Image = ImageResources.BitmapResource087()
        Me.MenuItem38.Name = CallerVerifier.GetString2(-1142671647)
        Me.MenuItem38.Size = New System.Drawing.Size(363, 26)
        Me.MenuItem38.Text = CallerVerifier.GetString2(-1144849797)
        '
        'ToolsSeparator
        '
        Me.ToolsSeparator.Name = CallerVerifier.GetString2(-1144911977)
        Me.ToolsSeparator.Size = New System.Drawing.Size(360, 6)
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Image = ImageResources.ExtraBitmap4()
        Me.SettingsMenuItem.Name = CallerVerifier.GetString2(-1142671732)
        Me.SettingsMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.SettingsMenuItem.Text = CallerVerifier.GetString2(-1142674494)
        '
        'MenuItem39
        '
        Me.MenuItem39.Image = ImageResources.GetBitmap923()
        Me.MenuItem39.Name = CallerVerifier.GetString2(-1142671803)
        Me.MenuItem39.Size = New System.Drawing.Size(363, 26)
        Me.MenuItem39.Text = CallerVerifier.GetString2(-1142671390)
        '
        'ExitSeparator
        '
        Me.ExitSeparator.Name = CallerVerifier.GetString2(-1144911755)
        Me.ExitSeparator.Size = New System.Drawing.Size(360, 6)
        '
        'RecentMenuItem
        '
        Me.RecentMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindMenuItem, Me.ReplaceSeparator, Me.GetMenuItem34, Me.GetMenuItem35, Me.GetSeparator10, Me.SelectAllMenuItem, Me.ReplaceMenuItem})
        Me.RecentMenuItem.Image = ImageResources.LoadBitmap062()
        Me.RecentMenuItem.Name = CallerVerifier.GetString2(-1142654165)
        Me.RecentMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.RecentMenuItem.Text = CallerVerifier.GetString2(-1144023352)
        '
        'FindMenuItem
        '
        Me.FindMenuItem.Image = ImageResources.LoadBitmap046()
        Me.FindMenuItem.Name = CallerVerifier.GetString2(-1142671441)
        Me.FindMenuItem.Size = New System.Drawing.Size(499, 26)
        Me.FindMenuItem.Text = CallerVerifier.GetString2(-1142671508)
        '
        'ReplaceSeparator
        '
        Me.ReplaceSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.ReplaceSeparator.Size = New System.Drawing.Size(496, 6)
        '
        'GetMenuItem34
        '
        Me.GetMenuItem34.Image = ImageResources.LoadBitmap058()
        Me.GetMenuItem34.Name = CallerVerifier.GetString2(-1142671579)
        Me.GetMenuItem34.Size = New System.Drawing.Size(499, 26)
        Me.GetMenuItem34.Text = CallerVerifier.GetString2(-1142671196)
        '
        'GetMenuItem35
        '
        Me.GetMenuItem35.Image = ImageResources.GetBitmap1182()
        Me.GetMenuItem35.Name = CallerVerifier.GetString2(-1142671267)
        Me.GetMenuItem35.Size = New System.Drawing.Size(499, 26)
        Me.GetMenuItem35.Text = CallerVerifier.GetString2(-1142670890)
        '
        'GetSeparator10
        '
        Me.GetSeparator10.Name = CallerVerifier.GetString2(-1142656910)
        Me.GetSeparator10.Size = New System.Drawing.Size(496, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.LoadBitmap029()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1142671035)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(499, 26)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1142674590)
        '
        'ReplaceMenuItem
        '
        Me.ReplaceMenuItem.Image = ImageResources.LoadBitmap033()
        Me.ReplaceMenuItem.Name = CallerVerifier.GetString2(-1142670624)
        Me.ReplaceMenuItem.Size = New System.Drawing.Size(499, 26)
        Me.ReplaceMenuItem.Text = CallerVerifier.GetString2(-1142674679)
        '
        'GetMenuItem1
        '
        Me.GetMenuItem1.Image = ImageResources.GetBitmap99()
        Me.GetMenuItem1.Name = CallerVerifier.GetString2(-1142670719)
        Me.GetMenuItem1.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem1.Text = CallerVerifier.GetString2(-1142670764)
        '
        'SeventhMenuItem
        '
        Me.SeventhMenuItem.Image = ImageResources.GetBitmap1052()
        Me.SeventhMenuItem.Name = CallerVerifier.GetString2(-1142670341)
        Me.SeventhMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.SeventhMenuItem.Text = CallerVerifier.GetString2(-1142670408)
        '
        'Separator1
        '
        Me.Separator1.Name = CallerVerifier.GetString2(-1143139760)
        Me.Separator1.Size = New System.Drawing.Size(360, 6)
        '
        'MenuItem2
        '
        Me.MenuItem2.Image = ImageResources.GetBitmap085()
        Me.MenuItem2.Name = CallerVerifier.GetString2(-1144056889)
        Me.MenuItem2.Size = New System.Drawing.Size(363, 26)
        Me.MenuItem2.Text = CallerVerifier.GetString2(-1144056960)
        '
        'MenuItem3
        '
        Me.MenuItem3.Image = ImageResources.GetBitmap091()
        Me.MenuItem3.Name = CallerVerifier.GetString2(-1144056991)
        Me.MenuItem3.Size = New System.Drawing.Size(363, 26)
        Me.MenuItem3.Text = CallerVerifier.GetString2(-1144057052)
        '
        'GetSeparator3
        '
        Me.GetSeparator3.Name = CallerVerifier.GetString2(-1142654820)
        Me.GetSeparator3.Size = New System.Drawing.Size(360, 6)
        '
        'GetMenuItem36
        '
        Me.GetMenuItem36.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetMenuItem37, Me.SecondMenuItem, Me.FourthMenuItem})
        Me.GetMenuItem36.Image = ImageResources.GetBitmap14()
        Me.GetMenuItem36.Name = CallerVerifier.GetString2(-1142670435)
        Me.GetMenuItem36.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem36.Text = CallerVerifier.GetString2(-1143543208)
        '
        'GetMenuItem37
        '
        Me.GetMenuItem37.Image = ImageResources.GetBitmap613()
        Me.GetMenuItem37.Name = CallerVerifier.GetString2(-1142670502)
        Me.GetMenuItem37.Size = New System.Drawing.Size(224, 26)
        Me.GetMenuItem37.Text = CallerVerifier.GetString2(-1144329603)
        '
        'SecondMenuItem
        '
        Me.SecondMenuItem.Image = ImageResources.GetBitmap603()
        Me.SecondMenuItem.Name = CallerVerifier.GetString2(-1142670589)
        Me.SecondMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.SecondMenuItem.Text = CallerVerifier.GetString2(-1144329586)
        '
        'FourthMenuItem
        '
        Me.FourthMenuItem.Image = ImageResources.GetBitmap292()
        Me.FourthMenuItem.Name = CallerVerifier.GetString2(-1142670132)
        Me.FourthMenuItem.Size = New System.Drawing.Size(224, 26)
        Me.FourthMenuItem.Text = CallerVerifier.GetString2(-1142670177)
        '
        'GetMenuItem28
        '
        Me.GetMenuItem28.Image = ImageResources.GetBitmap1232()
        Me.GetMenuItem28.Name = CallerVerifier.GetString2(-1143174846)
        Me.GetMenuItem28.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem28.Text = CallerVerifier.GetString2(-1143128798)
        '
        'GetMenuItem4
        '
        Me.GetMenuItem4.Image = ImageResources.GetBitmap1164()
        Me.GetMenuItem4.Name = CallerVerifier.GetString2(-1142670262)
        Me.GetMenuItem4.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem4.Text = CallerVerifier.GetString2(-1142670323)
        '
        'MenuItem5
        '
        Me.MenuItem5.Image = ImageResources.BitmapResource024()
        Me.MenuItem5.Name = CallerVerifier.GetString2(-1142669836)
        Me.MenuItem5.Size = New System.Drawing.Size(363, 26)
        Me.MenuItem5.Text = CallerVerifier.GetString2(-1142669969)
        '
        'GetMenuItem7
        '
        Me.GetMenuItem7.Image = ImageResources.GetBitmap0992()
        Me.GetMenuItem7.Name = CallerVerifier.GetString2(-1144678353)
        Me.GetMenuItem7.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem7.Text = CallerVerifier.GetString2(-1144024558)
        '
        'GetMenuItem8
        '
        Me.GetMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetMenuItem9, Me.GetMenuItem10})
        Me.GetMenuItem8.Image = ImageResources.GetBitmap613()
        Me.GetMenuItem8.Name = CallerVerifier.GetString2(-1142670048)
        Me.GetMenuItem8.Size = New System.Drawing.Size(363, 26)
        Me.GetMenuItem8.Text = CallerVerifier.GetString2(-1143652257)
        '
        'GetMenuItem9
        '
        Me.GetMenuItem9.Image = ImageResources.ExtraBitmap5()
        Me.GetMenuItem9.Name = CallerVerifier.GetString2(-1142669591)
        Me.GetMenuItem9.Size = New System.Drawing.Size(331, 26)
        Me.GetMenuItem9.Text = CallerVerifier.GetString2(-1142669686)
        '
        'GetMenuItem10
        '
        Me.GetMenuItem10.Name = CallerVerifier.GetString2(-1142669745)
        Me.GetMenuItem10.Size = New System.Drawing.Size(331, 26)
        Me.GetMenuItem10.Text = CallerVerifier.GetString2(-1142669820)
        Me.GetMenuItem10.Visible = False
        '
        'FifthMenuItem
        '
        Me.FifthMenuItem.Image = ImageResources.LoadBitmap085()
        Me.FifthMenuItem.Name = CallerVerifier.GetString2(-1142669327)
        Me.FifthMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.FifthMenuItem.Text = CallerVerifier.GetString2(-1143594894)
        '
        'EighthMenuItem
        '
        Me.EighthMenuItem.Image = ImageResources.BitmapResource053()
        Me.EighthMenuItem.Name = CallerVerifier.GetString2(-1142669438)
        Me.EighthMenuItem.Size = New System.Drawing.Size(363, 26)
        Me.EighthMenuItem.Text = CallerVerifier.GetString2(-1142097189)
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MainGridView.ColumnPanelRowHeight = 49
        Me.MainGridView.DetailHeight = 431
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.IndicatorWidth = 64
        Me.MainGridView.Name = CallerVerifier.GetString2(-1144057057)
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.Editable = False
        Me.MainGridView.OptionsBehavior.ReadOnly = True
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.MainGridView.OptionsMenu.EnableGroupRowMenu = True
        Me.MainGridView.OptionsMenu.ShowConditionalFormattingItem = True
        Me.MainGridView.OptionsMenu.ShowFooterItem = True
        Me.MainGridView.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144024000)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetSplitContainer1
        '
        Me.GetSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetSplitContainer1.Grid = Me.MainGrid
        Me.GetSplitContainer1.Location = New System.Drawing.Point(0, 66)
        Me.GetSplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GetSplitContainer1.Name = CallerVerifier.GetString2(-1144058826)
        '
        'GetSplitContainer1.Panel1
        '
        Me.GetSplitContainer1.Panel1.Controls.Add(Me.MainGrid)
        Me.GetSplitContainer1.Size = New System.Drawing.Size(1176, 632)
        Me.GetSplitContainer1.TabIndex = 9
        '
        'MainGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1176, 730)
        Me.Controls.Add(Me.GetSplitContainer1)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1142669451)), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = CallerVerifier.GetString2(-1142669535)
        Me.Text = CallerVerifier.GetString2(-1143681872)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetSplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.GetSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetSplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
