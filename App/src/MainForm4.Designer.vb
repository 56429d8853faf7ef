Partial NotInheritable Class MainForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm4))
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.FirstSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.SecondSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.FifthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SixthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SixthCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.GetImageEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.GetThumbnailEditor = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.ThirdBar = New DevExpress.XtraBars.Bar()
        Me.FirstButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FifthCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FirstCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SecondCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FourthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SecondButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SeventhCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FifthBar = New DevExpress.XtraBars.Bar()
        Me.FirstStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SecondStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SeventhButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetToolsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.GetEditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetCopyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetPasteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetUndoItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetRedoItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSearchItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetNewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetOpenItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetPrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetDeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetAddItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetHelpItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetShowPreviewItem = New DevExpress.XtraBars.BarCheckItem()
        Me.FourthBar = New DevExpress.XtraBars.Bar()
        Me.EighthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.NinthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TenthButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.EleventhButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.ThirdCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ComboBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GetImageEditor = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GetEditMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeventhMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.EighthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SecondMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.FourthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FifthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.NinthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EleventhMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwelfthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FourteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FifteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SixteenthMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FifthSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.GetPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetCloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetImportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.FirstMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThirdButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetStatusMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetThumbnailEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GetImageEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu.SuspendLayout()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondBar, Me.ThirdBar, Me.FifthBar, Me.FourthBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ThirdCheckItem, Me.FirstCheckItem, Me.FirstButtonItem, Me.SecondCheckItem, Me.SecondButtonItem, Me.FourthCheckItem, Me.FourthButtonItem, Me.FirstSubItem, Me.FifthCheckItem, Me.SixthCheckItem, Me.SecondSubItem, Me.FifthButtonItem, Me.SixthButtonItem, Me.SeventhCheckItem, Me.FirstStaticItem, Me.SecondStaticItem, Me.SeventhButtonItem, Me.EighthButtonItem, Me.NinthButtonItem, Me.TenthButtonItem, Me.EleventhButtonItem, Me.GetToolsSubItem, Me.GetNewItem, Me.GetOpenItem, Me.GetSaveItem, Me.GetPrintItem, Me.GetExportItem, Me.GetRefreshItem, Me.GetDeleteItem, Me.GetAddItem, Me.GetEditItem, Me.GetCopyItem, Me.GetPasteItem, Me.GetUndoItem, Me.GetRedoItem, Me.GetSearchItem, Me.GetFilterItem, Me.GetHelpItem, Me.GetImageEditItem, Me.GetShowPreviewItem})
        Me.MainBarManager.MainMenu = Me.MainBar
        Me.MainBarManager.MaxItemId = 57
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ComboBoxEditor, Me.GetImageEditor, Me.GetThumbnailEditor})
        Me.MainBarManager.StatusBar = Me.SecondBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Main menu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstSubItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "Main menu"
        '
        'FirstSubItem
        '
        Me.FirstSubItem.Caption = "Tools"
        Me.FirstSubItem.Id = 20
        Me.FirstSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SecondSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SixthCheckItem)})
        Me.FirstSubItem.Name = "FirstSubItem"
        '
        'SecondSubItem
        '
        Me.SecondSubItem.Caption = "View"
        Me.SecondSubItem.Id = 23
        Me.SecondSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FifthButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SixthButtonItem)})
        Me.SecondSubItem.Name = "SecondSubItem"
        '
        'FifthButtonItem
        '
        Me.FifthButtonItem.Caption = "Right Panel"
        Me.FifthButtonItem.Id = 24
        Me.FifthButtonItem.Name = "FifthButtonItem"
        '
        'SixthButtonItem
        '
        Me.SixthButtonItem.Caption = "Status Bar"
        Me.SixthButtonItem.Id = 25
        Me.SixthButtonItem.Name = "SixthButtonItem"
        '
        'SixthCheckItem
        '
        Me.SixthCheckItem.Caption = "Keep Info Panel"
        Me.SixthCheckItem.Checked = True
        Me.SixthCheckItem.Id = 22
        Me.SixthCheckItem.Name = "SixthCheckItem"
        '
        'SecondBar
        '
        Me.SecondBar.BarName = "Status Bar"
        Me.SecondBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.SecondBar.DockCol = 0
        Me.SecondBar.DockRow = 0
        Me.SecondBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.SecondBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetImageEditItem)})
        Me.SecondBar.OptionsBar.AllowQuickCustomization = False
        Me.SecondBar.OptionsBar.DrawDragBorder = False
        Me.SecondBar.OptionsBar.UseWholeRow = True
        Me.SecondBar.Text = "Status Bar"
        '
        'GetImageEditItem
        '
        Me.GetImageEditItem.Edit = Me.GetThumbnailEditor
        Me.GetImageEditItem.EditHeight = 100
        Me.GetImageEditItem.Id = 55
        Me.GetImageEditItem.Name = "GetImageEditItem"
        Me.GetImageEditItem.Width = 120
        '
        'GetThumbnailEditor
        '
        Me.GetThumbnailEditor.Name = "GetThumbnailEditor"
        Me.GetThumbnailEditor.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        '
        'ThirdBar
        '
        Me.ThirdBar.BarName = "Customize"
        Me.ThirdBar.DockCol = 0
        Me.ThirdBar.DockRow = 1
        Me.ThirdBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ThirdBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FifthCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.FirstCheckItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondButtonItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.SeventhCheckItem)})
        Me.ThirdBar.Text = "Customize"
        '
        'FirstButtonItem
        '
        Me.FirstButtonItem.Caption = "Add Item"
        Me.FirstButtonItem.Glyph = ImageResources.GetBitmap083()
        Me.FirstButtonItem.Id = 7
        Me.FirstButtonItem.Name = "FirstButtonItem"
        Me.FirstButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FifthCheckItem
        '
        Me.FifthCheckItem.Caption = "Edit Link"
        Me.FifthCheckItem.Checked = True
        Me.FifthCheckItem.Glyph = ImageResources.GetBitmap021()
        Me.FifthCheckItem.Id = 21
        Me.FifthCheckItem.Name = "FifthCheckItem"
        Me.FifthCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FirstCheckItem
        '
        Me.FirstCheckItem.AllowRightClickInMenu = False
        Me.FirstCheckItem.Caption = "Add Page"
        Me.FirstCheckItem.Glyph = ImageResources.BitmapResource058()
        Me.FirstCheckItem.Id = 5
        Me.FirstCheckItem.Name = "FirstCheckItem"
        Me.FirstCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondCheckItem
        '
        Me.SecondCheckItem.Caption = "Unified List"
        Me.SecondCheckItem.Glyph = ImageResources.BitmapResource068()
        Me.SecondCheckItem.Id = 8
        Me.SecondCheckItem.Name = "SecondCheckItem"
        Me.SecondCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FourthButtonItem
        '
        Me.FourthButtonItem.Caption = "Windows Size"
        Me.FourthButtonItem.Glyph = ImageResources.BitmapResource074()
        Me.FourthButtonItem.Id = 16
        Me.FourthButtonItem.Name = "FourthButtonItem"
        Me.FourthButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FourthCheckItem
        '
        Me.FourthCheckItem.Caption = "Hyperlinks"
        Me.FourthCheckItem.Glyph = ImageResources.BitmapResource032()
        Me.FourthCheckItem.Id = 14
        Me.FourthCheckItem.Name = "FourthCheckItem"
        Me.FourthCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SecondButtonItem
        '
        Me.SecondButtonItem.Caption = "View"
        Me.SecondButtonItem.Glyph = ImageResources.GetBitmap0682()
        Me.SecondButtonItem.Id = 12
        Me.SecondButtonItem.Name = "SecondButtonItem"
        Me.SecondButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SeventhCheckItem
        '
        Me.SeventhCheckItem.Caption = "Dock Panel"
        Me.SeventhCheckItem.Glyph = ImageResources.GetBitmap0702()
        Me.SeventhCheckItem.Id = 26
        Me.SeventhCheckItem.Name = "SeventhCheckItem"
        Me.SeventhCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FifthBar
        '
        Me.FifthBar.BarName = "Rename"
        Me.FifthBar.DockCol = 0
        Me.FifthBar.DockRow = 3
        Me.FifthBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FifthBar.FloatLocation = New System.Drawing.Point(1232, 204)
        Me.FifthBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondStaticItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SeventhButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetToolsSubItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetShowPreviewItem, True)})
        Me.FifthBar.OptionsBar.AllowQuickCustomization = False
        Me.FifthBar.Text = "Rename"
        '
        'FirstStaticItem
        '
        Me.FirstStaticItem.Caption = "Rename Filter"
        Me.FirstStaticItem.Id = 30
        Me.FirstStaticItem.Name = "FirstStaticItem"
        Me.FirstStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SecondStaticItem
        '
        Me.SecondStaticItem.Caption = "RenameBar"
        Me.SecondStaticItem.Id = 31
        Me.SecondStaticItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondStaticItem.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.SecondStaticItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SecondStaticItem.ItemAppearance.Normal.Options.UseForeColor = True
        Me.SecondStaticItem.Name = "SecondStaticItem"
        Me.SecondStaticItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'SeventhButtonItem
        '
        Me.SeventhButtonItem.Caption = "Add Categories"
        Me.SeventhButtonItem.Glyph = ImageResources.GetBitmap1072()
        Me.SeventhButtonItem.Id = 32
        Me.SeventhButtonItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeventhButtonItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SeventhButtonItem.Name = "SeventhButtonItem"
        Me.SeventhButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetToolsSubItem
        '
        Me.GetToolsSubItem.Caption = "Window"
        Me.GetToolsSubItem.Glyph = ImageResources.GetBitmap410()
        Me.GetToolsSubItem.Id = 37
        Me.GetToolsSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetCopyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetPasteItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetUndoItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetRedoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSearchItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetNewItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.GetOpenItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetPrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetRefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetDeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetAddItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetHelpItem, True)})
        Me.GetToolsSubItem.Name = "GetToolsSubItem"
        Me.GetToolsSubItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetEditItem
        '
        Me.GetEditItem.Caption = "Customize Dialog"
        Me.GetEditItem.Glyph = ImageResources.GetBitmap463()
        Me.GetEditItem.Id = 46
        Me.GetEditItem.Name = "GetEditItem"
        Me.GetEditItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetCopyItem
        '
        Me.GetCopyItem.Caption = "Customize List"
        Me.GetCopyItem.Glyph = ImageResources.GetBitmap1072()
        Me.GetCopyItem.Id = 47
        Me.GetCopyItem.Name = "GetCopyItem"
        Me.GetCopyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetPasteItem
        '
        Me.GetPasteItem.Caption = "New Window"
        Me.GetPasteItem.Glyph = ImageResources.BitmapResource024()
        Me.GetPasteItem.Id = 48
        Me.GetPasteItem.Name = "GetPasteItem"
        Me.GetPasteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetUndoItem
        '
        Me.GetUndoItem.Caption = "Hide"
        Me.GetUndoItem.Glyph = ImageResources.GetBitmap133()
        Me.GetUndoItem.Id = 49
        Me.GetUndoItem.Name = "GetUndoItem"
        Me.GetUndoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetRedoItem
        '
        Me.GetRedoItem.Caption = "Show"
        Me.GetRedoItem.Id = 50
        Me.GetRedoItem.Name = "GetRedoItem"
        '
        'GetSearchItem
        '
        Me.GetSearchItem.Caption = "Bother"
        Me.GetSearchItem.Glyph = ImageResources.GetBitmap1123()
        Me.GetSearchItem.Id = 51
        Me.GetSearchItem.Name = "GetSearchItem"
        Me.GetSearchItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetFilterItem
        '
        Me.GetFilterItem.Caption = "Book2"
        Me.GetFilterItem.Id = 52
        Me.GetFilterItem.Name = "GetFilterItem"
        '
        'GetNewItem
        '
        Me.GetNewItem.Caption = "Add Item"
        Me.GetNewItem.Id = 38
        Me.GetNewItem.Name = "GetNewItem"
        '
        'GetOpenItem
        '
        Me.GetOpenItem.Caption = "Edit Item"
        Me.GetOpenItem.Id = 39
        Me.GetOpenItem.Name = "GetOpenItem"
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143133307)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.GetOpenItem.SuperTip = SuperToolTip1
        '
        'GetSaveItem
        '
        Me.GetSaveItem.Caption = "Remove Item"
        Me.GetSaveItem.Id = 40
        Me.GetSaveItem.Name = "GetSaveItem"
        '
        'GetPrintItem
        '
        Me.GetPrintItem.Caption = "Colllapse"
        Me.GetPrintItem.Id = 41
        Me.GetPrintItem.Name = "GetPrintItem"
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1143139973)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.GetPrintItem.SuperTip = SuperToolTip2
        '
        'GetExportItem
        '
        Me.GetExportItem.Caption = "Expand"
        Me.GetExportItem.Id = 42
        Me.GetExportItem.Name = "GetExportItem"
        '
        'GetRefreshItem
        '
        Me.GetRefreshItem.Caption = "Add Categories"
        Me.GetRefreshItem.Id = 43
        Me.GetRefreshItem.Name = "GetRefreshItem"
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143133069)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.GetRefreshItem.SuperTip = SuperToolTip3
        '
        'GetDeleteItem
        '
        Me.GetDeleteItem.Caption = "Edit Link"
        Me.GetDeleteItem.Id = 44
        Me.GetDeleteItem.Name = "GetDeleteItem"
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Add Categories"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.GetDeleteItem.SuperTip = SuperToolTip4
        '
        'GetAddItem
        '
        Me.GetAddItem.Caption = "Remove Categories"
        Me.GetAddItem.Id = 45
        Me.GetAddItem.Name = "GetAddItem"
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Remove Categories"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.GetAddItem.SuperTip = SuperToolTip5
        '
        'GetHelpItem
        '
        Me.GetHelpItem.Caption = "Book1"
        Me.GetHelpItem.Glyph = ImageResources.GetBitmap0142()
        Me.GetHelpItem.Id = 53
        Me.GetHelpItem.Name = "GetHelpItem"
        Me.GetHelpItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GetShowPreviewItem
        '
        Me.GetShowPreviewItem.Caption = "Liệt kê sản phẩm"
        Me.GetShowPreviewItem.Checked = True
        Me.GetShowPreviewItem.Glyph = ImageResources.GetBitmap34()
        Me.GetShowPreviewItem.Id = 56
        Me.GetShowPreviewItem.Name = "GetShowPreviewItem"
        Me.GetShowPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FourthBar
        '
        Me.FourthBar.BarName = "Formatting"
        Me.FourthBar.DockCol = 0
        Me.FourthBar.DockRow = 2
        Me.FourthBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FourthBar.FloatLocation = New System.Drawing.Point(1296, 224)
        Me.FourthBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.EighthButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NinthButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.TenthButtonItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.EleventhButtonItem)})
        Me.FourthBar.Text = "Formatting"
        '
        'EighthButtonItem
        '
        Me.EighthButtonItem.Caption = "Hide"
        Me.EighthButtonItem.Glyph = ImageResources.GetBitmap133()
        Me.EighthButtonItem.Id = 33
        Me.EighthButtonItem.Name = "EighthButtonItem"
        Me.EighthButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NinthButtonItem
        '
        Me.NinthButtonItem.Caption = "Show"
        Me.NinthButtonItem.Glyph = ImageResources.BitmapResource027()
        Me.NinthButtonItem.Id = 34
        Me.NinthButtonItem.Name = "NinthButtonItem"
        Me.NinthButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TenthButtonItem
        '
        Me.TenthButtonItem.Caption = "Bother"
        Me.TenthButtonItem.Glyph = ImageResources.GetBitmap1123()
        Me.TenthButtonItem.Id = 35
        Me.TenthButtonItem.Name = "TenthButtonItem"
        Me.TenthButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EleventhButtonItem
        '
        Me.EleventhButtonItem.Caption = "Book2"
        Me.EleventhButtonItem.Glyph = ImageResources.BitmapResource027()
        Me.EleventhButtonItem.Id = 36
        Me.EleventhButtonItem.Name = "EleventhButtonItem"
        Me.EleventhButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Size = New System.Drawing.Size(940, 125)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 577)
        Me.LeftDockControl.Size = New System.Drawing.Size(940, 105)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.RightDockControl.Location = New System.Drawing.Point(0, 125)
        Me.RightDockControl.Size = New System.Drawing.Size(0, 452)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.BottomDockControl.Location = New System.Drawing.Point(940, 125)
        Me.BottomDockControl.Size = New System.Drawing.Size(0, 452)
        '
        'ThirdCheckItem
        '
        Me.ThirdCheckItem.Caption = "ThirdCheckItem"
        Me.ThirdCheckItem.Id = 1
        Me.ThirdCheckItem.Name = "ThirdCheckItem"
        '
        'ComboBoxEditor
        '
        Me.ComboBoxEditor.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ComboBoxEditor.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditor.Name = "ComboBoxEditor"
        Me.ComboBoxEditor.ValidateOnEnterKey = True
        '
        'GetImageEditor
        '
        Me.GetImageEditor.InitialImage = Nothing
        Me.GetImageEditor.Name = "GetImageEditor"
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetEditMenuItem, Me.SeventhMenuItem, Me.ThirdSeparator, Me.EighthMenuItem, Me.FirstSeparator, Me.SecondMenuItem, Me.ThirdMenuItem, Me.SecondSeparator, Me.FourthMenuItem, Me.FifthMenuItem, Me.FourthSeparator, Me.NinthMenuItem, Me.TenthMenuItem, Me.EleventhMenuItem, Me.TwelfthMenuItem, Me.ThirteenthMenuItem, Me.FourteenthMenuItem, Me.FifteenthMenuItem, Me.SixteenthMenuItem, Me.FifthSeparator, Me.GetPreviewMenuItem, Me.GetStatusMenuItem, Me.GetCloseMenuItem, Me.GetViewMenuItem, Me.GetExportMenuItem, Me.GetImportMenuItem, Me.GetMenuSeparator, Me.FirstMenuItem})
        Me.ContextMenu.Name = "ContextMenu"
        Me.ContextMenu.Size = New System.Drawing.Size(258, 546)
        '
        'GetEditMenuItem
        '
        Me.GetEditMenuItem.Image = ImageResources.GetBitmap473()
        Me.GetEditMenuItem.Name = "GetEditMenuItem"
        Me.GetEditMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GetEditMenuItem.Text = "Customize Dialog"
        '
        'SeventhMenuItem
        '
        Me.SeventhMenuItem.Image = ImageResources.GetBitmap1072()
        Me.SeventhMenuItem.Name = "SeventhMenuItem"
        Me.SeventhMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.SeventhMenuItem.Text = "Customize List"
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = "ThirdSeparator"
        Me.ThirdSeparator.Size = New System.Drawing.Size(254, 6)
        '
        'EighthMenuItem
        '
        Me.EighthMenuItem.Image = ImageResources.BitmapResource024()
        Me.EighthMenuItem.Name = "EighthMenuItem"
        Me.EighthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.EighthMenuItem.Text = "New Window"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(254, 6)
        '
        'SecondMenuItem
        '
        Me.SecondMenuItem.Image = ImageResources.GetBitmap133()
        Me.SecondMenuItem.Name = "SecondMenuItem"
        Me.SecondMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.SecondMenuItem.Text = "Hide"
        '
        'ThirdMenuItem
        '
        Me.ThirdMenuItem.Name = "ThirdMenuItem"
        Me.ThirdMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ThirdMenuItem.Text = "Show"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "SecondSeparator"
        Me.SecondSeparator.Size = New System.Drawing.Size(254, 6)
        '
        'FourthMenuItem
        '
        Me.FourthMenuItem.Image = ImageResources.GetBitmap1123()
        Me.FourthMenuItem.Name = "FourthMenuItem"
        Me.FourthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FourthMenuItem.Text = "Bother"
        '
        'FifthMenuItem
        '
        Me.FifthMenuItem.Name = "FifthMenuItem"
        Me.FifthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FifthMenuItem.Text = "Book2"
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = "FourthSeparator"
        Me.FourthSeparator.Size = New System.Drawing.Size(254, 6)
        '
        'NinthMenuItem
        '
        Me.NinthMenuItem.Name = "NinthMenuItem"
        Me.NinthMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.NinthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.NinthMenuItem.Text = "Add Item"
        '
        'TenthMenuItem
        '
        Me.TenthMenuItem.Name = "TenthMenuItem"
        Me.TenthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.TenthMenuItem.Text = "Edit Item"
        Me.TenthMenuItem.ToolTipText = CallerVerifier.GetString2(-1143133307)
        '
        'EleventhMenuItem
        '
        Me.EleventhMenuItem.Name = "EleventhMenuItem"
        Me.EleventhMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.EleventhMenuItem.Text = "Remove Item"
        '
        'TwelfthMenuItem
        '
        Me.TwelfthMenuItem.Name = "TwelfthMenuItem"
        Me.TwelfthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.TwelfthMenuItem.Text = "Colllapse"
        Me.TwelfthMenuItem.ToolTipText = CallerVerifier.GetString2(-1143139973)
        '
        'ThirteenthMenuItem
        '
        Me.ThirteenthMenuItem.Name = "ThirteenthMenuItem"
        Me.ThirteenthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.ThirteenthMenuItem.Text = "Expand"
        '
        'FourteenthMenuItem
        '
        Me.FourteenthMenuItem.Name = "FourteenthMenuItem"
        Me.FourteenthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FourteenthMenuItem.Text = "Add Categories"
        Me.FourteenthMenuItem.ToolTipText = CallerVerifier.GetString2(-1143133069)
        '
        'FifteenthMenuItem
        '
        Me.FifteenthMenuItem.Name = "FifteenthMenuItem"
        Me.FifteenthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FifteenthMenuItem.Text = "Edit Link"
        Me.FifteenthMenuItem.ToolTipText = "Add Categories"
        '
        'SixteenthMenuItem
        '
        Me.SixteenthMenuItem.Name = "SixteenthMenuItem"
        Me.SixteenthMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.SixteenthMenuItem.Text = "Remove Categories"
        Me.SixteenthMenuItem.ToolTipText = "Remove Categories"
        '
        'FifthSeparator
        '
        Me.FifthSeparator.Name = "FifthSeparator"
        Me.FifthSeparator.Size = New System.Drawing.Size(254, 6)
        '
        'GetPreviewMenuItem
        '
        Me.GetPreviewMenuItem.Image = ImageResources.GetBitmap005()
        Me.GetPreviewMenuItem.Name = "GetPreviewMenuItem"
        Me.GetPreviewMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GetPreviewMenuItem.Text = CallerVerifier.GetString2(-1144022008)
        '
        'GetCloseMenuItem
        '
        Me.GetCloseMenuItem.Image = ImageResources.GetBitmap410()
        Me.GetCloseMenuItem.Name = "GetCloseMenuItem"
        Me.GetCloseMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GetCloseMenuItem.Text = CallerVerifier.GetString2(-1144320334)
        '
        'GetViewMenuItem
        '
        Me.GetViewMenuItem.Image = ImageResources.GetBitmap34()
        Me.GetViewMenuItem.Name = "GetViewMenuItem"
        Me.GetViewMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.GetViewMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GetViewMenuItem.Text = CallerVerifier.GetString2(-1143132491)
        '
        'GetExportMenuItem
        '
        Me.GetExportMenuItem.Image = ImageResources.GetBitmap1214()
        Me.GetExportMenuItem.Name = "GetExportMenuItem"
        Me.GetExportMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GetExportMenuItem.Text = CallerVerifier.GetString2(-1143133665)
        '
        'GetImportMenuItem
        '
        Me.GetImportMenuItem.Image = ImageResources.GetBitmap922()
        Me.GetImportMenuItem.Name = "GetImportMenuItem"
        Me.GetImportMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GetImportMenuItem.Text = CallerVerifier.GetString2(-1143133246)
        '
        'GetMenuSeparator
        '
        Me.GetMenuSeparator.Name = "GetMenuSeparator"
        Me.GetMenuSeparator.Size = New System.Drawing.Size(254, 6)
        '
        'FirstMenuItem
        '
        Me.FirstMenuItem.Image = ImageResources.GetBitmap0142()
        Me.FirstMenuItem.Name = "FirstMenuItem"
        Me.FirstMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.FirstMenuItem.Text = "Book1"
        '
        'ThirdButtonItem
        '
        Me.ThirdButtonItem.Caption = "Add Item"
        Me.ThirdButtonItem.Glyph = ImageResources.GetBitmap083()
        Me.ThirdButtonItem.Id = 7
        Me.ThirdButtonItem.Name = "ThirdButtonItem"
        Me.ThirdButtonItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.ContextMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(0, 125)
        Me.MainGrid.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "MainGrid"
        Me.MainGrid.Size = New System.Drawing.Size(940, 452)
        Me.MainGrid.TabIndex = 10
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 40
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.MainGridView.IndicatorWidth = 45
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowIncrementalSearch = True
        Me.MainGridView.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.MainGridView.OptionsCustomization.AllowRowSizing = True
        Me.MainGridView.OptionsFind.AlwaysVisible = True
        Me.MainGridView.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.MainGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.MainGridView.OptionsView.ColumnAutoWidth = False
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowAutoFilterRow = True
        Me.MainGridView.OptionsView.ShowFooter = True
        '
        'GetStatusMenuItem
        '
        Me.GetStatusMenuItem.Image = ImageResources.GetBitmap34()
        Me.GetStatusMenuItem.Name = "GetStatusMenuItem"
        Me.GetStatusMenuItem.Size = New System.Drawing.Size(257, 22)
        Me.GetStatusMenuItem.Text = CallerVerifier.GetString2(-1144021266)
        '
        'MainForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 682)
        Me.Controls.Add(Me.MainGrid)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "MainForm4"
        Me.Text = "Sản phẩm trong file"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetThumbnailEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GetImageEditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu.ResumeLayout(False)
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents FirstSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SecondSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents FifthButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SixthButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SixthCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondBar As DevExpress.XtraBars.Bar
    Friend WithEvents GetImageEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents GetThumbnailEditor As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents ThirdBar As DevExpress.XtraBars.Bar
    Friend WithEvents FirstButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FifthCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FirstCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FourthButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FourthCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SecondButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SeventhCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FifthBar As DevExpress.XtraBars.Bar
    Friend WithEvents FirstStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SecondStaticItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SeventhButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetToolsSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents GetEditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetCopyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetPasteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetUndoItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetRedoItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetSearchItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetFilterItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetNewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetOpenItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetSaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetPrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetRefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetDeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetAddItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetHelpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetShowPreviewItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FourthBar As DevExpress.XtraBars.Bar
    Friend WithEvents EighthButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NinthButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TenthButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EleventhButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ThirdCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ComboBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GetImageEditor As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend Shadows WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EighthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SecondMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FourthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NinthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EleventhMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TwelfthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FourteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SixteenthMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FifthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetImportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FirstMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThirdButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GetStatusMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
